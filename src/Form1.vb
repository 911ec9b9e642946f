''' <summary>
''' A bearing-and-range drill: own position and a target position are drawn at random as a bearing
''' and distance from a common centre point ("bullseye"), and the user must work out the bearing and
''' distance from own position to the target. Generiere picks the two positions, Berechnung derives
''' the correct answer and the Cartesian coordinates x1,y1,x2,y2 in shared fields, cmdTest_Click
''' grades the typed answer against those fields, and ZeichneGrafik plots them. Berechnung must run
''' after Generiere and before grading or drawing, otherwise stale coordinates and answers are used.
''' Hits and misses accumulate in richtig/falsch through the r/f properties and are shown by
''' Ausgabe.
''' </summary>
Public Class Form1
    Public x1 As Single
    Public x2 As Single
    Public y1 As Single
    Public y2 As Single
    Public YourBearing As Double
    Public YourDistance As Double
    Public TargetBearing As Double
    Public TargetDistance As Double
    Public InputBearing As Double
    Public InputDistance As Double
    Public InputBearingMax As Double
    Public InputBearingMin As Double
    Public InputDistanceMax As Double
    Public InputDistanceMin As Double
    Public richtig As Int32
    Public falsch As Int32
    Public DistanceToTarget As Double
    Public BearingToTarget As Double

    Private Sub txtEingabeBearing_Enter(sender As Object, e As EventArgs) Handles txtEingabeBearing.Enter, txtEingabeBearing.Click
        txtEingabeBearing.SelectAll()
    End Sub

    Private Sub txtEingabeDistance_Enter(sender As Object, e As EventArgs) Handles txtEingabeDistance.Enter, txtEingabeDistance.Click
        txtEingabeDistance.SelectAll()
    End Sub

    Private Sub txtEingabeBearing_KeyUp(sender As Object, e As KeyEventArgs) Handles txtEingabeBearing.KeyUp
        If e.KeyCode = Keys.Enter And txtEingabeBearing.Text <> "" Then
            txtEingabeDistance.Focus()
        End If
    End Sub
    Private Sub txtEingabeDistance_KeyUp(sender As Object, e As KeyEventArgs) Handles txtEingabeDistance.KeyUp
        If e.KeyCode = Keys.Enter And txtEingabeDistance.Text <> "" Then
            ' Enter in the distance box grades at once, then moves focus to the new-task button so
            ' the next Enter starts another round.
            cmdTest_Click(sender, e)
            cmdBerechnen.Focus()
        End If
    End Sub

    Private Sub cbEasy_Click(sender As Object, e As EventArgs) Handles cbEasy.Click
        ' Checking widens the form to 620 px and unchecking shrinks it to 244 px; Berechnung then
        ' reruns, which clears both inputs and the result box.
        Me.Size = New Size(IIf(cbEasy.Checked, 620, 244), 415)
        Call Berechnung(sender, e)
    End Sub

    Private Sub gbGrafik_Paint(sender As Object, e As PaintEventArgs) Handles gbGrafik.Paint
        ' The event's Graphics belongs to the paint cycle, so it is not disposed here, unlike in
        ' cmdBerechnen_Click.
        Dim g As Graphics = e.Graphics()
        Call ZeichneGrafik(g)

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        r = 0
        f = 0
        Randomize()
        Generiere()
        Berechnung(sender, e)
        Ausgabe()
    End Sub
    Private Sub Generiere()
        ' Rnd() is in [0,1), so bearings come out as multiples of 10 from 0 to 360 and distances
        ' as multiples of 10 from 0 to 100.
        YourBearing = Math.Round(Rnd() * 36) * 10
        YourDistance = Math.Round(Rnd() * 10) * 10
        TargetBearing = Math.Round(Rnd() * 36) * 10
        TargetDistance = Math.Round(Rnd() * 10) * 10
        ' Identical positions are redrawn only once, so a repeat is still possible.
        If YourBearing = TargetBearing And YourDistance = TargetDistance Then

            YourBearing = Math.Round(Rnd() * 36) * 10
            YourDistance = Math.Round(Rnd() * 10) * 10
            TargetBearing = Math.Round(Rnd() * 36) * 10
            TargetDistance = Math.Round(Rnd() * 10) * 10
        End If
        ' Both 0 and 360 can be drawn; mapping 0 to 360 keeps north as 360 throughout.
        If YourBearing = 0 Then YourBearing = 360
        If TargetBearing = 0 Then TargetBearing = 360

        txtYourBearing.Text = "   " & YourBearing & "° | " & YourDistance & " nm"
        txtTPBearing.Text = "   " & TargetBearing & "° | " & TargetDistance & " nm"

        ' Distance 0 is the only value below 10, so this marks a position exactly on the centre.
        If YourDistance < 10 Then txtYourBearing.Text = " over bullseye"
        If TargetDistance < 10 Then txtTPBearing.Text = " over bullseye"

    End Sub
    Private Sub cmdBerechnen_Click(sender As Object, e As EventArgs) Handles cmdBerechnen.Click
        ' A Graphics from CreateGraphics draws immediately but is not kept by the control, so it
        ' must be disposed here.
        Dim g As Graphics = gbGrafik.CreateGraphics()
        Call Generiere()
        Call Berechnung(sender, e)
        Call ZeichneGrafik(g)
        g.Dispose()

    End Sub

    Private Sub Berechnung(sender As Object, e As EventArgs)
        txtErgebnis.Text = ""
        txtErgebnis.BackColor = SystemColors.Control
        txtEingabeDistance.Text = ""
        txtEingabeBearing.Text = ""
        Try
            ' Law of cosines on the two polar positions, rounded to the nearest 10; e.g. 30 nm and
            ' 40 nm at bearings 90° apart give sqrt(900+1600)=50.
            DistanceToTarget = Math.Round(
               Math.Sqrt(
               (TargetDistance ^ 2) +
               (YourDistance ^ 2) -
               (2 * YourDistance * TargetDistance * Math.Cos(Math.PI / 180 * (TargetBearing - YourBearing)))) / 10) * 10
        Catch Ex As Exception
        End Try
        ' Compass convention: sine gives east (x), cosine gives north (y), so bearing 90 at 30 nm
        ' yields x1=30, y1≈0.
        y1 = Math.Cos(Math.PI / 180 * YourBearing) * YourDistance
        x1 = Math.Sin(Math.PI / 180 * YourBearing) * YourDistance

        y2 = Math.Cos(Math.PI / 180 * TargetBearing) * TargetDistance
        x2 = Math.Sin(Math.PI / 180 * TargetBearing) * TargetDistance

        Me.Visible = True

        Dim dx As Double
        Dim dy As Double
        Dim theta As Double
        Dim phi As Double
        Dim phi2 As Double


        dx = x1 - x2
        dy = y1 - y2
        ' theta is the math angle of the vector from target back to own position; the following
        ' steps turn it into a compass bearing, equivalent to 270° minus theta in degrees.
        theta = Math.Atan2(dy, dx)

        'Bearing to Target
        phi = 360 - (theta * (180 / Math.PI))
        ' phi ends in (0,360]; e.g. theta=180° gives phi=180.
        phi = IIf(phi > 360, phi - 360, phi)

        ' Continuing that example, 180+270=450 wraps to 90, correct for a target due east of an
        ' own position at the centre.
        phi2 = phi + 270
        phi2 = IIf(phi2 > 360, phi2 - 360, phi2)
        ' Rounded to the nearest 10°, with 0 shown as 360 to match Generiere.
        BearingToTarget = Math.Round(0.1 * phi2) * 10
        If BearingToTarget = 0 Then BearingToTarget = 360
        txtBearingToTarget.Text = "   " & BearingToTarget & "°"

        ' Window of ±20° wrapped into the compass range; e.g. 10 gives Min 350 and Max 30.
        InputBearingMax = BearingToTarget + 20
        InputBearingMin = BearingToTarget - 20
        If InputBearingMin < 0 Then InputBearingMin += 360
        If InputBearingMax > 360 Then InputBearingMax -= 360

        InputDistanceMax = DistanceToTarget + 20
        InputDistanceMin = DistanceToTarget - 20
        ' Distance cannot be negative, so the lower bound is clamped at 0.
        If InputDistanceMin < 0 Then InputDistanceMin = 0

        ' cmdTest_Click compares against these copies of the correct answer.
        InputBearing = BearingToTarget
        InputDistance = DistanceToTarget

        txtEingabeBearing.Select()


    End Sub
    Public Property r As Int32
        Get
            Return richtig
        End Get
        Set(value As Int32)
            richtig = value
        End Set
    End Property
    Public Property f As Int32
        Get
            Return falsch
        End Get
        Set(value As Int32)
            falsch = value
        End Set
    End Property

    Private Sub Ausgabe()
        lRF.Text = "Your Rate: " & r & "/" & f
    End Sub

    Private Sub cmdTest_Click(sender As Object, e As EventArgs) Handles cmdTest.Click
        txtErgebnis.BackColor = SystemColors.Control
        Dim Test As Double
        Try
            ' An unreadable bearing stops grading here, so neither counter changes.
            Test = Convert.ToDouble(txtEingabeBearing.Text)
        Catch ex As Exception
            txtErgebnis.Text = "wrong input"
            cmdBerechnen.Select()
            Exit Sub
        End Try
        Try
            ' A difference of 340 or more counts as within 20° across north; e.g. answer 360 and
            ' input 10 differ by 350. An unreadable distance throws and falls to the catch below.
            If ((Math.Abs(Test - InputBearing) <= 20 Or Math.Abs(Test - InputBearing) >= 340) And
               Math.Abs(Convert.ToDouble(txtEingabeDistance.Text) - DistanceToTarget) <= 20) Then
                txtErgebnis.Text = " Good! " & BearingToTarget & " ±20° | " & DistanceToTarget & " ±20 nm"
                txtErgebnis.BackColor = Color.Green
                r += 1
            Else
                txtErgebnis.Text = " Wrong! " & BearingToTarget & " ±20° | " & DistanceToTarget & " ±20 nm"
                txtErgebnis.BackColor = Color.Red
                f += 1
            End If
        Catch Ex As Exception
            ' Reached only for a bad distance entry; counters stay unchanged.
            txtErgebnis.Text = "   check your input!"
        End Try
        cmdBerechnen.Select()
        Ausgabe()

    End Sub

    ''' <summary>
    ''' Maps model coordinates to pixels with y flipped, since screen y grows downward; the line
    ''' runs from (xa,ya) to (xb,yb) and the optional dot sits at (xb,yb).
    ''' </summary>
    Private Sub Zeichne(g As Graphics, neuzeichnen As Boolean, PunktZeichnen As Boolean, Liniezeichnen As Boolean, xa As Single, ya As Single, xb As Single, yb As Single, kcolor As Color)

        Dim KennzeichnerPen As New Pen(kcolor)
        Dim KreisPen As New Pen(Color.Gray)
        Dim Wandfarbe As New SolidBrush(kcolor)

        Dim skalierfaktor As Single = 1.5
        Dim Ursprung_x As Single = 186
        Dim Ursprung_y As Single = 190
        Dim Groesse As Single = 1.0


        gbGrafik.Visible = True
        Dim rec As Rectangle

        If neuzeichnen = True Then
            g.Clear(Me.BackColor)
            ' With scale 1.5 the circle has radius 150 px, which matches the maximum distance of
            ' 100.
            rec.X = -skalierfaktor * 100 + Ursprung_x
            rec.Y = Ursprung_y - skalierfaktor * 100
            rec.Height = 200 * skalierfaktor
            rec.Width = 200 * skalierfaktor
            g.DrawEllipse(KreisPen, rec)
        End If


        If Liniezeichnen = True Then g.DrawLine(KennzeichnerPen, skalierfaktor * xa + Ursprung_x, Ursprung_y - skalierfaktor * ya, skalierfaktor * xb + Ursprung_x, Ursprung_y - skalierfaktor * yb)

        ' A 6×6 px box centred on the end point.
        rec.X = skalierfaktor * xb + Ursprung_x - 3 * Groesse
        rec.Y = Ursprung_y - skalierfaktor * yb - 3 * Groesse
        rec.Height = 6 * Groesse
        rec.Width = 6 * Groesse

        If PunktZeichnen = True Then
            KennzeichnerPen.Width = 2.0
            g.DrawEllipse(KennzeichnerPen, rec)
            g.FillEllipse(Wandfarbe, rec)
        End If
        KennzeichnerPen.Dispose()
        KreisPen.Dispose()
        Wandfarbe.Dispose()

    End Sub


    Public Sub ZeichneGrafik(g As Graphics)

        ' Only this first call clears, so the axes must be drawn before anything else.
        Zeichne(g, True, False, True, 0, -100, 0, 100, Color.Black)
        Zeichne(g, False, False, True, -100, 0, 100, 0, Color.Black)

        ' Green line from own position to target, with a dot at the target.
        Zeichne(g, False, True, True, x1, y1, x2, y2, Color.Green)

        ' Dots only: blue for own position, red for the target.
        Zeichne(g, False, True, False, 0, 0, x1, y1, Color.DodgerBlue)
        Zeichne(g, False, True, False, 0, 0, x2, y2, Color.IndianRed)


    End Sub
End Class
