Partial Class ContinuousTest
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents mumeanprev As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents mumeannonprev As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents sdlowernonprev As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents sduppernonprev As System.Windows.Forms.TextBox
    Friend WithEvents sdupperprev As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TopLabel As System.Windows.Forms.Label
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents sdlowerprev As System.Windows.Forms.TextBox
    Friend WithEvents lblPreviousContinuousTests As System.Windows.Forms.Label
    Friend WithEvents ROC As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents K0 As System.Windows.Forms.TextBox
    Friend WithEvents K1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Kmodeby As System.Windows.Forms.RadioButton
    Friend WithEvents Kmodelen As System.Windows.Forms.RadioButton
    Friend WithEvents Klen As System.Windows.Forms.TextBox
    Friend WithEvents DoNotPlotROC As System.Windows.Forms.CheckBox
    Friend WithEvents WhichPrevious As System.Windows.Forms.ListBox
    Friend WithEvents KBY As System.Windows.Forms.TextBox
    Friend WithEvents TauSigma As System.Windows.Forms.Button
    Friend WithEvents muscaleprev As System.Windows.Forms.TextBox
    Friend WithEvents muscalenonprev As System.Windows.Forms.TextBox
    Friend WithEvents lblprec0 As System.Windows.Forms.Label
    Friend WithEvents lblprec1 As System.Windows.Forms.Label
    Friend WithEvents lblprec0sym As System.Windows.Forms.Label
    Friend WithEvents lblprec1sym As System.Windows.Forms.Label
    Friend WithEvents TestLabel As System.Windows.Forms.TextBox
    Friend WithEvents lblTestLabel As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TopLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.mumeanprev = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.mumeannonprev = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.muscaleprev = New System.Windows.Forms.TextBox
        Me.muscalenonprev = New System.Windows.Forms.TextBox
        Me.lblprec0 = New System.Windows.Forms.Label
        Me.lblprec1 = New System.Windows.Forms.Label
        Me.lblprec0sym = New System.Windows.Forms.Label
        Me.lblprec1sym = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TauSigma = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.sdlowernonprev = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.sduppernonprev = New System.Windows.Forms.TextBox
        Me.sdlowerprev = New System.Windows.Forms.TextBox
        Me.sdupperprev = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.NextButton = New System.Windows.Forms.Button
        Me.lblPreviousContinuousTests = New System.Windows.Forms.Label
        Me.WhichPrevious = New System.Windows.Forms.ListBox
        Me.ROC = New System.Windows.Forms.GroupBox
        Me.DoNotPlotROC = New System.Windows.Forms.CheckBox
        Me.Klen = New System.Windows.Forms.TextBox
        Me.KBY = New System.Windows.Forms.TextBox
        Me.Kmodelen = New System.Windows.Forms.RadioButton
        Me.Kmodeby = New System.Windows.Forms.RadioButton
        Me.K1 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.K0 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TestLabel = New System.Windows.Forms.TextBox
        Me.lblTestLabel = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ROC.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopLabel
        '
        Me.TopLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopLabel.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.TopLabel.Location = New System.Drawing.Point(16, 32)
        Me.TopLabel.Name = "TopLabel"
        Me.TopLabel.Size = New System.Drawing.Size(536, 32)
        Me.TopLabel.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 48)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Prior information on continuous test score mean will be modelized as normal distr" & _
            "ibutions. Please enter parameters for:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(248, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Diseased group"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Gold
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(248, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Non Diseased group"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mumeanprev
        '
        Me.mumeanprev.Location = New System.Drawing.Point(248, 64)
        Me.mumeanprev.Name = "mumeanprev"
        Me.mumeanprev.Size = New System.Drawing.Size(88, 20)
        Me.mumeanprev.TabIndex = 1
        Me.mumeanprev.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(248, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "mean"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.Location = New System.Drawing.Point(328, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "m"
        '
        'mumeannonprev
        '
        Me.mumeannonprev.Location = New System.Drawing.Point(248, 128)
        Me.mumeannonprev.Name = "mumeannonprev"
        Me.mumeannonprev.Size = New System.Drawing.Size(88, 20)
        Me.mumeannonprev.TabIndex = 3
        Me.mumeannonprev.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(248, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "mean"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label8.Location = New System.Drawing.Point(328, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "m"
        '
        'muscaleprev
        '
        Me.muscaleprev.Location = New System.Drawing.Point(384, 64)
        Me.muscaleprev.Name = "muscaleprev"
        Me.muscaleprev.Size = New System.Drawing.Size(88, 20)
        Me.muscaleprev.TabIndex = 2
        Me.muscaleprev.Text = ""
        '
        'muscalenonprev
        '
        Me.muscalenonprev.Location = New System.Drawing.Point(384, 128)
        Me.muscalenonprev.Name = "muscalenonprev"
        Me.muscalenonprev.Size = New System.Drawing.Size(88, 20)
        Me.muscalenonprev.TabIndex = 4
        Me.muscalenonprev.Text = ""
        '
        'lblprec0
        '
        Me.lblprec0.Location = New System.Drawing.Point(384, 112)
        Me.lblprec0.Name = "lblprec0"
        Me.lblprec0.Size = New System.Drawing.Size(56, 16)
        Me.lblprec0.TabIndex = 12
        Me.lblprec0.Text = "precision"
        '
        'lblprec1
        '
        Me.lblprec1.Location = New System.Drawing.Point(384, 48)
        Me.lblprec1.Name = "lblprec1"
        Me.lblprec1.Size = New System.Drawing.Size(56, 16)
        Me.lblprec1.TabIndex = 13
        Me.lblprec1.Text = "precision"
        '
        'lblprec0sym
        '
        Me.lblprec0sym.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblprec0sym.Location = New System.Drawing.Point(464, 112)
        Me.lblprec0sym.Name = "lblprec0sym"
        Me.lblprec0sym.Size = New System.Drawing.Size(8, 16)
        Me.lblprec0sym.TabIndex = 14
        Me.lblprec0sym.Text = "t"
        '
        'lblprec1sym
        '
        Me.lblprec1sym.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblprec1sym.Location = New System.Drawing.Point(464, 48)
        Me.lblprec1sym.Name = "lblprec1sym"
        Me.lblprec1sym.Size = New System.Drawing.Size(8, 16)
        Me.lblprec1sym.TabIndex = 15
        Me.lblprec1sym.Text = "t"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TauSigma)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.mumeannonprev)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblprec1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblprec0)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.muscalenonprev)
        Me.GroupBox1.Controls.Add(Me.mumeanprev)
        Me.GroupBox1.Controls.Add(Me.muscaleprev)
        Me.GroupBox1.Controls.Add(Me.lblprec1sym)
        Me.GroupBox1.Controls.Add(Me.lblprec0sym)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 168)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Prior mean"
        '
        'TauSigma
        '
        Me.TauSigma.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TauSigma.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TauSigma.Location = New System.Drawing.Point(480, 24)
        Me.TauSigma.Name = "TauSigma"
        Me.TauSigma.Size = New System.Drawing.Size(48, 128)
        Me.TauSigma.TabIndex = 5
        Me.TauSigma.TabStop = False
        Me.TauSigma.Text = "t <-> s"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.sdlowernonprev)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.sduppernonprev)
        Me.GroupBox2.Controls.Add(Me.sdlowerprev)
        Me.GroupBox2.Controls.Add(Me.sdupperprev)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 256)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 168)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Prior s.d."
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(384, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 16)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "upper limit"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(384, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "upper limit"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(248, 112)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 16)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "lower limit"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label13.Location = New System.Drawing.Point(248, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(224, 16)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Diseased group"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sdlowernonprev
        '
        Me.sdlowernonprev.Location = New System.Drawing.Point(248, 128)
        Me.sdlowernonprev.Name = "sdlowernonprev"
        Me.sdlowernonprev.Size = New System.Drawing.Size(88, 20)
        Me.sdlowernonprev.TabIndex = 3
        Me.sdlowernonprev.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(248, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "lower limit"
        '
        'sduppernonprev
        '
        Me.sduppernonprev.Location = New System.Drawing.Point(384, 128)
        Me.sduppernonprev.Name = "sduppernonprev"
        Me.sduppernonprev.Size = New System.Drawing.Size(88, 20)
        Me.sduppernonprev.TabIndex = 4
        Me.sduppernonprev.Text = ""
        '
        'sdlowerprev
        '
        Me.sdlowerprev.Location = New System.Drawing.Point(248, 64)
        Me.sdlowerprev.Name = "sdlowerprev"
        Me.sdlowerprev.Size = New System.Drawing.Size(88, 20)
        Me.sdlowerprev.TabIndex = 1
        Me.sdlowerprev.Text = ""
        '
        'sdupperprev
        '
        Me.sdupperprev.Location = New System.Drawing.Point(384, 64)
        Me.sdupperprev.Name = "sdupperprev"
        Me.sdupperprev.Size = New System.Drawing.Size(88, 20)
        Me.sdupperprev.TabIndex = 2
        Me.sdupperprev.Text = ""
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(216, 48)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Prior information on continuous test score s.d. will be modelized as uniform dist" & _
            "ributions. Please enter s.d.'s limits for:"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Gold
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(248, 88)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(224, 16)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Non Diseased group"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.SystemColors.Desktop
        Me.NextButton.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.NextButton.Location = New System.Drawing.Point(264, 568)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(288, 48)
        Me.NextButton.TabIndex = 5
        '
        'lblPreviousContinuousTests
        '
        Me.lblPreviousContinuousTests.Location = New System.Drawing.Point(264, 464)
        Me.lblPreviousContinuousTests.Name = "lblPreviousContinuousTests"
        Me.lblPreviousContinuousTests.Size = New System.Drawing.Size(288, 16)
        Me.lblPreviousContinuousTests.TabIndex = 20
        Me.lblPreviousContinuousTests.Text = "Continuous tests previously used:"
        Me.lblPreviousContinuousTests.Visible = False
        '
        'WhichPrevious
        '
        Me.WhichPrevious.Location = New System.Drawing.Point(264, 480)
        Me.WhichPrevious.Name = "WhichPrevious"
        Me.WhichPrevious.Size = New System.Drawing.Size(288, 82)
        Me.WhichPrevious.TabIndex = 5
        Me.WhichPrevious.TabStop = False
        Me.WhichPrevious.Visible = False
        '
        'ROC
        '
        Me.ROC.Controls.Add(Me.DoNotPlotROC)
        Me.ROC.Controls.Add(Me.Klen)
        Me.ROC.Controls.Add(Me.KBY)
        Me.ROC.Controls.Add(Me.Kmodelen)
        Me.ROC.Controls.Add(Me.Kmodeby)
        Me.ROC.Controls.Add(Me.K1)
        Me.ROC.Controls.Add(Me.Label18)
        Me.ROC.Controls.Add(Me.K0)
        Me.ROC.Controls.Add(Me.Label1)
        Me.ROC.Location = New System.Drawing.Point(16, 464)
        Me.ROC.Name = "ROC"
        Me.ROC.Size = New System.Drawing.Size(232, 152)
        Me.ROC.TabIndex = 4
        Me.ROC.TabStop = False
        Me.ROC.Text = "ROC curve grid points"
        '
        'DoNotPlotROC
        '
        Me.DoNotPlotROC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoNotPlotROC.Location = New System.Drawing.Point(24, 120)
        Me.DoNotPlotROC.Name = "DoNotPlotROC"
        Me.DoNotPlotROC.Size = New System.Drawing.Size(184, 24)
        Me.DoNotPlotROC.TabIndex = 7
        Me.DoNotPlotROC.Text = "Do not compute/plot ROC curve"
        '
        'Klen
        '
        Me.Klen.BackColor = System.Drawing.SystemColors.Menu
        Me.Klen.Enabled = False
        Me.Klen.Location = New System.Drawing.Point(104, 88)
        Me.Klen.Name = "Klen"
        Me.Klen.Size = New System.Drawing.Size(56, 20)
        Me.Klen.TabIndex = 6
        Me.Klen.Text = ""
        '
        'KBY
        '
        Me.KBY.Location = New System.Drawing.Point(104, 64)
        Me.KBY.Name = "KBY"
        Me.KBY.Size = New System.Drawing.Size(56, 20)
        Me.KBY.TabIndex = 4
        Me.KBY.Text = ""
        '
        'Kmodelen
        '
        Me.Kmodelen.Location = New System.Drawing.Point(24, 88)
        Me.Kmodelen.Name = "Kmodelen"
        Me.Kmodelen.Size = New System.Drawing.Size(80, 16)
        Me.Kmodelen.TabIndex = 5
        Me.Kmodelen.TabStop = True
        Me.Kmodelen.Text = "# of points:"
        '
        'Kmodeby
        '
        Me.Kmodeby.Checked = True
        Me.Kmodeby.Location = New System.Drawing.Point(24, 64)
        Me.Kmodeby.Name = "Kmodeby"
        Me.Kmodeby.Size = New System.Drawing.Size(40, 16)
        Me.Kmodeby.TabIndex = 3
        Me.Kmodeby.TabStop = True
        Me.Kmodeby.Text = "by:"
        '
        'K1
        '
        Me.K1.Location = New System.Drawing.Point(136, 32)
        Me.K1.Name = "K1"
        Me.K1.Size = New System.Drawing.Size(56, 20)
        Me.K1.TabIndex = 2
        Me.K1.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(112, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 16)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "to"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'K0
        '
        Me.K0.Location = New System.Drawing.Point(48, 32)
        Me.K0.Name = "K0"
        Me.K0.Size = New System.Drawing.Size(56, 20)
        Me.K0.TabIndex = 1
        Me.K0.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "From"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TestLabel
        '
        Me.TestLabel.Location = New System.Drawing.Point(136, 432)
        Me.TestLabel.Name = "TestLabel"
        Me.TestLabel.Size = New System.Drawing.Size(416, 20)
        Me.TestLabel.TabIndex = 23
        Me.TestLabel.Text = ""
        '
        'lblTestLabel
        '
        Me.lblTestLabel.Location = New System.Drawing.Point(16, 432)
        Me.lblTestLabel.Name = "lblTestLabel"
        Me.lblTestLabel.Size = New System.Drawing.Size(112, 24)
        Me.lblTestLabel.TabIndex = 24
        Me.lblTestLabel.Text = "Test label (optional)"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2})
        Me.MenuItem1.Text = "Help"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Me.MenuItem2.Text = "View Instructions (.pdf)"
        '
        'ContinuousTest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(568, 637)
        Me.Controls.Add(Me.ROC)
        Me.Controls.Add(Me.lblPreviousContinuousTests)
        Me.Controls.Add(Me.WhichPrevious)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TopLabel)
        Me.Controls.Add(Me.TestLabel)
        Me.Controls.Add(Me.lblTestLabel)
        Me.Menu = Me.MainMenu1
        Me.Name = "ContinuousTest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prior Information on Continuous Test"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ROC.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
