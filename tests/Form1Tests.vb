Imports System.Reflection

' Drives Form1 as the program shows it, through its controls' own events.
Public Class Form1Tests

    ''' <summary>
    ''' Showing the form raises its Load event and creates its window handle, so the start positions
    ''' are filled in, focus can move and the group box can be drawn to a bitmap; every test builds
    ''' its form here.
    ''' </summary>
    Private Shared Function Shown() As Form1
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    ' Raises a control's protected On... method, as a click or a key would.
    Private Shared Sub Raise(c As Control, name As String, e As EventArgs)
        ' The lookup is on Control, but Invoke still calls any override on the real control type,
        ' so the form's handlers run just as they would for a real click or key.
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    ' Sets both positions and works the answer out through the easy box, as a player's click does.
    Private Shared Sub Place(f As Form1, yourBearing As Double, yourDistance As Double, targetBearing As Double, targetDistance As Double)
        f.YourBearing = yourBearing
        f.YourDistance = yourDistance
        f.TargetBearing = targetBearing
        f.TargetDistance = targetDistance
        Raise(f.cbEasy, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Types a guess into both input boxes and presses the test button the way a user would; the
    ''' answer must already be set, which is usually done by Place.
    ''' </summary>
    Private Shared Sub Check(f As Form1, bearing As String, distance As String)
        f.txtEingabeBearing.Text = bearing
        f.txtEingabeDistance.Text = distance
        f.cmdTest.PerformClick()
    End Sub

    ''' <summary>
    ''' Checks that bearings are multiples of 10 from 10 to 360 and distances are multiples of 10
    ''' from 0 to 100, and that the box shows " over bullseye" for distance 0 instead of a bearing.
    ''' </summary>
    Private Shared Sub AssertPosition(bearing As Double, distance As Double, shown As TextBox)
        Assert.InRange(bearing, 10, 360)
        Assert.Equal(0, bearing Mod 10)
        Assert.InRange(distance, 0, 100)
        Assert.Equal(0, distance Mod 10)
        Assert.Equal(If(distance = 0, " over bullseye", "   " & bearing & "° | " & distance & " nm"), shown.Text)
    End Sub

    <Fact>
    Public Sub StartFillsBothPositionsAndTheRate()
        Using f = Shown()
            AssertPosition(f.YourBearing, f.YourDistance, f.txtYourBearing)
            AssertPosition(f.TargetBearing, f.TargetDistance, f.txtTPBearing)
            Assert.Equal("Your Rate: 0/0", f.lRF.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GenerateGivesNewPositionsAndClearsTheInputs()
        Using f = Shown()
            Dim distances As New HashSet(Of Double)
            Dim bearings As New HashSet(Of Double)
            ' 300 draws make it very likely that each edge value (0 and 100 nm, 360°) turns up at
            ' least once if the generator can produce it.
            For i = 1 To 300
                f.txtEingabeBearing.Text = "1"
                f.txtErgebnis.Text = "x"
                f.cmdBerechnen.PerformClick()
                AssertPosition(f.YourBearing, f.YourDistance, f.txtYourBearing)
                AssertPosition(f.TargetBearing, f.TargetDistance, f.txtTPBearing)
                Assert.Equal("", f.txtEingabeBearing.Text)
                Assert.Equal("", f.txtErgebnis.Text)
                distances.Add(f.YourDistance)
                bearings.Add(f.TargetBearing)
            Next
            Assert.Contains(0.0, distances)
            Assert.Contains(100.0, distances)
            Assert.Contains(360.0, bearings)
        End Using
    End Sub

    <Fact>
    Public Sub AnswerFollowsTheCodesExamples()
        Using f = Shown()
            ' These bearings are 90° apart, so 30 and 40 nm form a 3-4-5 right triangle and the
            ' answer is 50.
            Place(f, 90, 30, 180, 40)
            Assert.Equal(50, f.DistanceToTarget)
            ' East 50 to north 50 gives 315° and about 70.7 nm, which show as 320 and 70 after
            ' rounding to tens.
            Place(f, 90, 50, 360, 50)
            Assert.Equal(320, f.BearingToTarget)
            Assert.Equal("   320°", f.txtBearingToTarget.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnswerJustEastOfNorthIsShownAs360AndItsDistanceUsesTheAngle()
        Using f = Shown()
            ' From 100 nm south to 30 nm at 10°, the true bearing is about 2°, which rounds to 0
            ' and is shown as 360; the distance is about 129.6, shown as 130.
            Place(f, 180, 100, 10, 30)
            Assert.Equal(360, f.BearingToTarget)
            Assert.Equal(130, f.DistanceToTarget)
        End Using
    End Sub

    <Fact>
    Public Sub CheckGradesTheGuessAndKeepsTheRate()
        Using f = Shown()
            Place(f, 90, 50, 360, 50)
            ' 330 is 10° off 320 and 60 is 10 nm off 70, so both are inside ±20; 280 is 40° off,
            ' so the next guess is graded Wrong, and the rate then counts one of each.
            Check(f, "330", "60")
            Assert.Equal(" Good! 320 ±20° | 70 ±20 nm", f.txtErgebnis.Text)
            Assert.Equal(Color.Green, f.txtErgebnis.BackColor)
            Check(f, "280", "70")
            Assert.Equal(" Wrong! 320 ±20° | 70 ±20 nm", f.txtErgebnis.Text)
            Assert.Equal(Color.Red, f.txtErgebnis.BackColor)
            Assert.Equal("Your Rate: 1/1", f.lRF.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckAcrossNorthOnDistanceAndOnBadInput()
        Using f = Shown()
            Place(f, 180, 50, 360, 50)
            ' 10° is only 10° from 360 across north, so it is graded Good; 75 is 25 nm from 100,
            ' which is outside the tolerance; the empty distance gives the input message and
            ' leaves the rate unchanged.
            Check(f, "10", "100")
            Assert.StartsWith(" Good! 360", f.txtErgebnis.Text)
            Check(f, "360", "75")
            Assert.StartsWith(" Wrong!", f.txtErgebnis.Text)
            Check(f, "360", "")
            Assert.Equal("   check your input!", f.txtErgebnis.Text)
            Assert.Equal("Your Rate: 1/1", f.lRF.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KeyboardMovesOnChecksAndSelects()
        Using f = Shown()
            Place(f, 90, 50, 360, 50)
            ' Enter on an empty box keeps focus there; once the box has text, Enter moves on, and
            ' Enter in the distance box grades the guess and hands focus to the generate button.
            Raise(f.txtEingabeBearing, "OnKeyUp", New KeyEventArgs(Keys.Enter))
            Assert.Same(f.txtEingabeBearing, f.ActiveControl)
            f.txtEingabeBearing.Text = "320"
            Raise(f.txtEingabeBearing, "OnKeyUp", New KeyEventArgs(Keys.Enter))
            Assert.Same(f.txtEingabeDistance, f.ActiveControl)
            Raise(f.txtEingabeDistance, "OnKeyUp", New KeyEventArgs(Keys.Enter))
            Assert.Equal("Your Rate: 0/0", f.lRF.Text)
            f.txtEingabeDistance.Text = "70"
            Raise(f.txtEingabeDistance, "OnKeyUp", New KeyEventArgs(Keys.Enter))
            Assert.Equal("Your Rate: 1/0", f.lRF.Text)
            Assert.Same(f.cmdBerechnen, f.ActiveControl)
            ' Entering or clicking an input box selects all of its text: 3 characters of "320" and
            ' 2 of "70".
            Raise(f.txtEingabeBearing, "OnEnter", EventArgs.Empty)
            Assert.Equal(3, f.txtEingabeBearing.SelectionLength)
            Raise(f.txtEingabeDistance, "OnClick", EventArgs.Empty)
            Assert.Equal(2, f.txtEingabeDistance.SelectionLength)
        End Using
    End Sub

    <Fact>
    Public Sub EasyHidesAndShowsThePlotAndWorksTheAnswerOut()
        Using f = Shown()
            f.txtEingabeBearing.Text = "1"
            Place(f, 90, 30, 180, 40)
            ' The click inside Place changes the box to unchecked, which narrows the form to 244
            ' and clears the input; a second click widens it back to 620.
            Assert.False(f.cbEasy.Checked)
            Assert.Equal(244, f.Width)
            Assert.Equal("", f.txtEingabeBearing.Text)
            Assert.Equal(50, f.DistanceToTarget)
            Raise(f.cbEasy, "OnClick", EventArgs.Empty)
            Assert.Equal(620, f.Width)
        End Using
    End Sub

    <Fact>
    Public Sub PlotShowsRingAxesBothPositionsAndTheLine()
        Using f = Shown()
            Place(f, 90, 50, 360, 50)
            Dim plot As New Bitmap(f.gbGrafik.Width, f.gbGrafik.Height)
            f.gbGrafik.DrawToBitmap(plot, New Rectangle(Point.Empty, plot.Size))
            Dim near = Function(x As Integer, y As Integer, c As Color)
                           For dx = -1 To 1
                               For dy = -1 To 1
                                   If plot.GetPixel(x + dx, y + dy).ToArgb() = c.ToArgb() Then Return True
                               Next
                           Next
                           Return False
                       End Function
            ' The pixels fit a centre at (186,190) and 1.5 px per nm: your point is 75 px east,
            ' the target is 75 px north, the line's midpoint lies between them, the axis runs
            ' below the centre, and the gray ring is the 100 nm circle at 45°.
            Assert.True(near(261, 190, Color.DodgerBlue))
            Assert.True(near(186, 115, Color.IndianRed))
            Assert.True(near(224, 153, Color.Green))
            Assert.True(near(186, 300, Color.Black))
            Assert.True(near(292, 84, Color.Gray))
        End Using
    End Sub
End Class
