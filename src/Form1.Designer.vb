<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.lblEinführung = New System.Windows.Forms.Label()
        Me.lblYourPosit = New System.Windows.Forms.Label()
        Me.lblTargetPosit = New System.Windows.Forms.Label()
        Me.lblBearingToTarget = New System.Windows.Forms.Label()
        Me.lblDistanceToTarget = New System.Windows.Forms.Label()
        Me.txtBearingToTarget = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtTPBearing = New System.Windows.Forms.TextBox()
        Me.txtYourBearing = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtEingabeDistance = New System.Windows.Forms.TextBox()
        Me.txtEingabeBearing = New System.Windows.Forms.TextBox()
        Me.cmdBerechnen = New System.Windows.Forms.Button()
        Me.txtErgebnis = New System.Windows.Forms.TextBox()
        Me.cmdTest = New System.Windows.Forms.Button()
        Me.cbEasy = New System.Windows.Forms.CheckBox()
        Me.lRF = New System.Windows.Forms.Label()
        Me.gbGrafik = New System.Windows.Forms.GroupBox()
        Me.lW = New System.Windows.Forms.Label()
        Me.lS = New System.Windows.Forms.Label()
        Me.lE = New System.Windows.Forms.Label()
        Me.lN = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbGrafik.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEinführung
        '
        Me.lblEinführung.AutoSize = True
        Me.lblEinführung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEinführung.Location = New System.Drawing.Point(12, 9)
        Me.lblEinführung.Name = "lblEinführung"
        Me.lblEinführung.Size = New System.Drawing.Size(209, 52)
        Me.lblEinführung.TabIndex = 0
        Me.lblEinführung.Text = "Description:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This tool generates two coordinates. Enter " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your"& _
    " estimate bearing and distance to the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "target. This tool will c"& _
    "heck your answer. "
        '
        'lblYourPosit
        '
        Me.lblYourPosit.AutoSize = True
        Me.lblYourPosit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYourPosit.Location = New System.Drawing.Point(14, 17)
        Me.lblYourPosit.Name = "lblYourPosit"
        Me.lblYourPosit.Size = New System.Drawing.Size(72, 16)
        Me.lblYourPosit.TabIndex = 1
        Me.lblYourPosit.Text = "Your Posit:"
        '
        'lblTargetPosit
        '
        Me.lblTargetPosit.AutoSize = True
        Me.lblTargetPosit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTargetPosit.Location = New System.Drawing.Point(8, 43)
        Me.lblTargetPosit.Name = "lblTargetPosit"
        Me.lblTargetPosit.Size = New System.Drawing.Size(84, 16)
        Me.lblTargetPosit.TabIndex = 2
        Me.lblTargetPosit.Text = "Target Posit:"
        '
        'lblBearingToTarget
        '
        Me.lblBearingToTarget.AutoSize = True
        Me.lblBearingToTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBearingToTarget.Location = New System.Drawing.Point(19, 19)
        Me.lblBearingToTarget.Name = "lblBearingToTarget"
        Me.lblBearingToTarget.Size = New System.Drawing.Size(73, 16)
        Me.lblBearingToTarget.TabIndex = 2
        Me.lblBearingToTarget.Text = "Bearing [°]:"
        '
        'lblDistanceToTarget
        '
        Me.lblDistanceToTarget.AutoSize = True
        Me.lblDistanceToTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistanceToTarget.Location = New System.Drawing.Point(-1, 49)
        Me.lblDistanceToTarget.Name = "lblDistanceToTarget"
        Me.lblDistanceToTarget.Size = New System.Drawing.Size(93, 16)
        Me.lblDistanceToTarget.TabIndex = 2
        Me.lblDistanceToTarget.Text = "Distance [nm]:"
        '
        'txtBearingToTarget
        '
        Me.txtBearingToTarget.BackColor = System.Drawing.SystemColors.Control
        Me.txtBearingToTarget.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBearingToTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBearingToTarget.ForeColor = System.Drawing.SystemColors.Control
        Me.txtBearingToTarget.Location = New System.Drawing.Point(608, 352)
        Me.txtBearingToTarget.Name = "txtBearingToTarget"
        Me.txtBearingToTarget.Size = New System.Drawing.Size(98, 15)
        Me.txtBearingToTarget.TabIndex = 2
        Me.txtBearingToTarget.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTargetPosit)
        Me.GroupBox1.Controls.Add(Me.txtTPBearing)
        Me.GroupBox1.Controls.Add(Me.lblYourPosit)
        Me.GroupBox1.Controls.Add(Me.txtYourBearing)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 141)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(196, 72)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Posit"
        '
        'txtTPBearing
        '
        Me.txtTPBearing.BackColor = System.Drawing.Color.IndianRed
        Me.txtTPBearing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTPBearing.Location = New System.Drawing.Point(92, 41)
        Me.txtTPBearing.Name = "txtTPBearing"
        Me.txtTPBearing.Size = New System.Drawing.Size(98, 22)
        Me.txtTPBearing.TabIndex = 6
        Me.txtTPBearing.TabStop = False
        '
        'txtYourBearing
        '
        Me.txtYourBearing.BackColor = System.Drawing.Color.DodgerBlue
        Me.txtYourBearing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYourBearing.Location = New System.Drawing.Point(92, 14)
        Me.txtYourBearing.Name = "txtYourBearing"
        Me.txtYourBearing.Size = New System.Drawing.Size(98, 22)
        Me.txtYourBearing.TabIndex = 6
        Me.txtYourBearing.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblDistanceToTarget)
        Me.GroupBox2.Controls.Add(Me.txtEingabeDistance)
        Me.GroupBox2.Controls.Add(Me.lblBearingToTarget)
        Me.GroupBox2.Controls.Add(Me.txtEingabeBearing)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 216)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(196, 76)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Input to target"
        '
        'txtEingabeDistance
        '
        Me.txtEingabeDistance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEingabeDistance.Location = New System.Drawing.Point(92, 47)
        Me.txtEingabeDistance.Name = "txtEingabeDistance"
        Me.txtEingabeDistance.Size = New System.Drawing.Size(98, 22)
        Me.txtEingabeDistance.TabIndex = 3
        '
        'txtEingabeBearing
        '
        Me.txtEingabeBearing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEingabeBearing.Location = New System.Drawing.Point(92, 18)
        Me.txtEingabeBearing.Name = "txtEingabeBearing"
        Me.txtEingabeBearing.Size = New System.Drawing.Size(98, 22)
        Me.txtEingabeBearing.TabIndex = 2
        '
        'cmdBerechnen
        '
        Me.cmdBerechnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBerechnen.Location = New System.Drawing.Point(12, 92)
        Me.cmdBerechnen.Name = "cmdBerechnen"
        Me.cmdBerechnen.Size = New System.Drawing.Size(196, 46)
        Me.cmdBerechnen.TabIndex = 1
        Me.cmdBerechnen.Text = "&GENERATE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cmdBerechnen.UseVisualStyleBackColor = True
        '
        'txtErgebnis
        '
        Me.txtErgebnis.BackColor = System.Drawing.SystemColors.Control
        Me.txtErgebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErgebnis.Location = New System.Drawing.Point(11, 345)
        Me.txtErgebnis.Name = "txtErgebnis"
        Me.txtErgebnis.Size = New System.Drawing.Size(197, 22)
        Me.txtErgebnis.TabIndex = 7
        Me.txtErgebnis.TabStop = False
        '
        'cmdTest
        '
        Me.cmdTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTest.Location = New System.Drawing.Point(11, 298)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(197, 40)
        Me.cmdTest.TabIndex = 44
        Me.cmdTest.Text = "&CHECK"
        Me.cmdTest.UseVisualStyleBackColor = True
        '
        'cbEasy
        '
        Me.cbEasy.AutoSize = True
        Me.cbEasy.Checked = True
        Me.cbEasy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbEasy.Location = New System.Drawing.Point(33, 69)
        Me.cbEasy.Name = "cbEasy"
        Me.cbEasy.Size = New System.Drawing.Size(48, 17)
        Me.cbEasy.TabIndex = 53
        Me.cbEasy.TabStop = False
        Me.cbEasy.Text = "&easy"
        Me.cbEasy.UseVisualStyleBackColor = True
        '
        'lRF
        '
        Me.lRF.AutoSize = True
        Me.lRF.Location = New System.Drawing.Point(107, 70)
        Me.lRF.Name = "lRF"
        Me.lRF.Size = New System.Drawing.Size(78, 13)
        Me.lRF.TabIndex = 60
        Me.lRF.Text = "Your Rate: 0/0"
        '
        'gbGrafik
        '
        Me.gbGrafik.Controls.Add(Me.lW)
        Me.gbGrafik.Controls.Add(Me.lS)
        Me.gbGrafik.Controls.Add(Me.lE)
        Me.gbGrafik.Controls.Add(Me.lN)
        Me.gbGrafik.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbGrafik.ForeColor = System.Drawing.SystemColors.WindowText
        Me.gbGrafik.Location = New System.Drawing.Point(232, -3)
        Me.gbGrafik.Name = "gbGrafik"
        Me.gbGrafik.Size = New System.Drawing.Size(371, 377)
        Me.gbGrafik.TabIndex = 61
        Me.gbGrafik.TabStop = False
        '
        'lW
        '
        Me.lW.AutoSize = True
        Me.lW.BackColor = System.Drawing.Color.Transparent
        Me.lW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lW.Location = New System.Drawing.Point(15, 183)
        Me.lW.Name = "lW"
        Me.lW.Size = New System.Drawing.Size(21, 16)
        Me.lW.TabIndex = 58
        Me.lW.Text = "W"
        '
        'lS
        '
        Me.lS.AutoSize = True
        Me.lS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lS.Location = New System.Drawing.Point(179, 343)
        Me.lS.Name = "lS"
        Me.lS.Size = New System.Drawing.Size(17, 16)
        Me.lS.TabIndex = 59
        Me.lS.Text = "S"
        '
        'lE
        '
        Me.lE.AutoSize = True
        Me.lE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lE.Location = New System.Drawing.Point(339, 184)
        Me.lE.Name = "lE"
        Me.lE.Size = New System.Drawing.Size(17, 16)
        Me.lE.TabIndex = 60
        Me.lE.Text = "E"
        '
        'lN
        '
        Me.lN.AutoSize = True
        Me.lN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lN.Location = New System.Drawing.Point(179, 23)
        Me.lN.Name = "lN"
        Me.lN.Size = New System.Drawing.Size(18, 16)
        Me.lN.TabIndex = 61
        Me.lN.Text = "N"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 376)
        Me.Controls.Add(Me.gbGrafik)
        Me.Controls.Add(Me.lRF)
        Me.Controls.Add(Me.cbEasy)
        Me.Controls.Add(Me.txtBearingToTarget)
        Me.Controls.Add(Me.cmdTest)
        Me.Controls.Add(Me.txtErgebnis)
        Me.Controls.Add(Me.cmdBerechnen)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblEinführung)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "vXYZ-01 | Bullseye-Training by Example Pilot"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbGrafik.ResumeLayout(False)
        Me.gbGrafik.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEinführung As Label
    Friend WithEvents lblYourPosit As Label
    Friend WithEvents lblTargetPosit As Label
    Friend WithEvents lblBearingToTarget As Label
    Friend WithEvents lblDistanceToTarget As Label
    Friend WithEvents txtBearingToTarget As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmdBerechnen As Button
    Friend WithEvents txtYourBearing As TextBox
    Friend WithEvents txtTPBearing As TextBox
    Friend WithEvents txtErgebnis As TextBox
    Friend WithEvents txtEingabeBearing As TextBox
    Friend WithEvents cmdTest As Button
    Friend WithEvents txtEingabeDistance As TextBox
    Friend WithEvents cbEasy As CheckBox
    Friend WithEvents lRF As Label
    Friend WithEvents gbGrafik As GroupBox
    Friend WithEvents lW As Label
    Friend WithEvents lS As Label
    Friend WithEvents lE As Label
    Friend WithEvents lN As Label
End Class
