<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReviewParms
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ChangeTest1 As System.Windows.Forms.Button
    Friend WithEvents lblSens1 As System.Windows.Forms.Label
    Friend WithEvents lblSpec1 As System.Windows.Forms.Label
    Friend WithEvents lbl0Test2 As System.Windows.Forms.Label
    Friend WithEvents lblTTest2 As System.Windows.Forms.Label
    Friend WithEvents ChangeTest2 As System.Windows.Forms.Button
    Friend WithEvents lblSens2 As System.Windows.Forms.Label
    Friend WithEvents lblSpec2 As System.Windows.Forms.Label
    Friend WithEvents VSens1 As System.Windows.Forms.Label
    Friend WithEvents VSpec1 As System.Windows.Forms.Label
    Friend WithEvents VSens2 As System.Windows.Forms.Label
    Friend WithEvents VSpec2 As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChangeTech As System.Windows.Forms.Button
    Friend WithEvents lblSens1Beta As System.Windows.Forms.Label
    Friend WithEvents lblSpec1Beta As System.Windows.Forms.Label
    Friend WithEvents lblSens2Beta As System.Windows.Forms.Label
    Friend WithEvents lblSpec2Beta As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblTPrev As System.Windows.Forms.Label
    Friend WithEvents VPrev As System.Windows.Forms.Label
    Friend WithEvents lbl0Test1 As System.Windows.Forms.Label
    Friend WithEvents ChangePrev As System.Windows.Forms.Button
    Friend WithEvents lbl0Prev As System.Windows.Forms.Label
    Friend WithEvents lblTTest1 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents prev0 As System.Windows.Forms.Label
    Friend WithEvents s10 As System.Windows.Forms.Label
    Friend WithEvents c10 As System.Windows.Forms.Label
    Friend WithEvents s20 As System.Windows.Forms.Label
    Friend WithEvents c20 As System.Windows.Forms.Label
    Friend WithEvents chain1 As System.Windows.Forms.Label
    Friend WithEvents chain2 As System.Windows.Forms.Label
    Friend WithEvents chain3 As System.Windows.Forms.Label
    Friend WithEvents chain4 As System.Windows.Forms.Label
    Friend WithEvents chain5 As System.Windows.Forms.Label
    Friend WithEvents InitialValues As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents p0ch1 As System.Windows.Forms.Label
    Friend WithEvents p0ch2 As System.Windows.Forms.Label
    Friend WithEvents p0ch4 As System.Windows.Forms.Label
    Friend WithEvents p0ch3 As System.Windows.Forms.Label
    Friend WithEvents p0ch5 As System.Windows.Forms.Label
    Friend WithEvents s10ch1 As System.Windows.Forms.Label
    Friend WithEvents s10ch2 As System.Windows.Forms.Label
    Friend WithEvents s10ch3 As System.Windows.Forms.Label
    Friend WithEvents s10ch4 As System.Windows.Forms.Label
    Friend WithEvents s10ch5 As System.Windows.Forms.Label
    Friend WithEvents c10ch1 As System.Windows.Forms.Label
    Friend WithEvents c10ch2 As System.Windows.Forms.Label
    Friend WithEvents c10ch3 As System.Windows.Forms.Label
    Friend WithEvents c10ch4 As System.Windows.Forms.Label
    Friend WithEvents c10ch5 As System.Windows.Forms.Label
    Friend WithEvents s20ch1 As System.Windows.Forms.Label
    Friend WithEvents s20ch2 As System.Windows.Forms.Label
    Friend WithEvents s20ch3 As System.Windows.Forms.Label
    Friend WithEvents s20ch4 As System.Windows.Forms.Label
    Friend WithEvents s20ch5 As System.Windows.Forms.Label
    Friend WithEvents c20ch1 As System.Windows.Forms.Label
    Friend WithEvents c20ch2 As System.Windows.Forms.Label
    Friend WithEvents c20ch3 As System.Windows.Forms.Label
    Friend WithEvents c20ch4 As System.Windows.Forms.Label
    Friend WithEvents c20ch5 As System.Windows.Forms.Label
    Friend WithEvents ChangeCh1 As System.Windows.Forms.Button
    Friend WithEvents ChangeCh2 As System.Windows.Forms.Button
    Friend WithEvents ChangeCh3 As System.Windows.Forms.Button
    Friend WithEvents ChangeCh4 As System.Windows.Forms.Button
    Friend WithEvents ChangeCh5 As System.Windows.Forms.Button
    Friend WithEvents lblGibbs As System.Windows.Forms.Label
    Friend WithEvents ChangeInitsSrc As System.Windows.Forms.Button
    Friend WithEvents TechnicalSettings As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblCont As System.Windows.Forms.Label
    Friend WithEvents RGeneratedInits As System.Windows.Forms.GroupBox
    Friend WithEvents IO As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents InputDataFile As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents UseRInstead As System.Windows.Forms.Button
    Friend WithEvents OutputFileLocation As System.Windows.Forms.Label
    Friend WithEvents nonprevsd0ch5 As System.Windows.Forms.Label
    Friend WithEvents nonprevsd0ch4 As System.Windows.Forms.Label
    Friend WithEvents nonprevsd0ch3 As System.Windows.Forms.Label
    Friend WithEvents nonprevsd0ch2 As System.Windows.Forms.Label
    Friend WithEvents nonprevsd0ch1 As System.Windows.Forms.Label
    Friend WithEvents prevsd0ch5 As System.Windows.Forms.Label
    Friend WithEvents prevsd0ch4 As System.Windows.Forms.Label
    Friend WithEvents prevsd0ch3 As System.Windows.Forms.Label
    Friend WithEvents prevsd0ch2 As System.Windows.Forms.Label
    Friend WithEvents prevsd0ch1 As System.Windows.Forms.Label
    Friend WithEvents nonprevmean0ch5 As System.Windows.Forms.Label
    Friend WithEvents nonprevmean0ch4 As System.Windows.Forms.Label
    Friend WithEvents nonprevmean0ch3 As System.Windows.Forms.Label
    Friend WithEvents nonprevmean0ch2 As System.Windows.Forms.Label
    Friend WithEvents nonprevmean0ch1 As System.Windows.Forms.Label
    Friend WithEvents prevmean0ch5 As System.Windows.Forms.Label
    Friend WithEvents prevmean0ch3 As System.Windows.Forms.Label
    Friend WithEvents prevmean0ch4 As System.Windows.Forms.Label
    Friend WithEvents prevmean0ch2 As System.Windows.Forms.Label
    Friend WithEvents prevmean0ch1 As System.Windows.Forms.Label
    Friend WithEvents VPrevSD As System.Windows.Forms.Label
    Friend WithEvents VPrevMean As System.Windows.Forms.Label
    Friend WithEvents VNonPrevSD As System.Windows.Forms.Label
    Friend WithEvents VNonPrevMean As System.Windows.Forms.Label
    Friend WithEvents ROC As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ChangeCont As System.Windows.Forms.Button
    Friend WithEvents ChangeOut As System.Windows.Forms.Button
    Friend WithEvents lblROC As System.Windows.Forms.Label
    Friend WithEvents ChangeROC As System.Windows.Forms.Button
    Friend WithEvents LargerValues As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents lblMonitoredIndivProbs As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ChangeTest1 = New System.Windows.Forms.Button
        Me.lblSens1 = New System.Windows.Forms.Label
        Me.lblSpec1 = New System.Windows.Forms.Label
        Me.lbl0Test2 = New System.Windows.Forms.Label
        Me.lblTTest2 = New System.Windows.Forms.Label
        Me.ChangeTest2 = New System.Windows.Forms.Button
        Me.lblSens2 = New System.Windows.Forms.Label
        Me.lblSpec2 = New System.Windows.Forms.Label
        Me.VSens1 = New System.Windows.Forms.Label
        Me.VSpec1 = New System.Windows.Forms.Label
        Me.VSens2 = New System.Windows.Forms.Label
        Me.VSpec2 = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TechnicalSettings = New System.Windows.Forms.GroupBox
        Me.lblMonitoredIndivProbs = New System.Windows.Forms.Label
        Me.ChangeTech = New System.Windows.Forms.Button
        Me.lblGibbs = New System.Windows.Forms.Label
        Me.lblSens1Beta = New System.Windows.Forms.Label
        Me.lblSpec1Beta = New System.Windows.Forms.Label
        Me.lblSens2Beta = New System.Windows.Forms.Label
        Me.lblSpec2Beta = New System.Windows.Forms.Label
        Me.lblTPrev = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.VPrev = New System.Windows.Forms.Label
        Me.lbl0Test1 = New System.Windows.Forms.Label
        Me.ChangePrev = New System.Windows.Forms.Button
        Me.lbl0Prev = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblTTest1 = New System.Windows.Forms.Label
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.InitialValues = New System.Windows.Forms.GroupBox
        Me.nonprevsd0ch5 = New System.Windows.Forms.Label
        Me.nonprevsd0ch4 = New System.Windows.Forms.Label
        Me.nonprevsd0ch3 = New System.Windows.Forms.Label
        Me.nonprevsd0ch2 = New System.Windows.Forms.Label
        Me.nonprevsd0ch1 = New System.Windows.Forms.Label
        Me.prevsd0ch5 = New System.Windows.Forms.Label
        Me.prevsd0ch4 = New System.Windows.Forms.Label
        Me.prevsd0ch3 = New System.Windows.Forms.Label
        Me.prevsd0ch2 = New System.Windows.Forms.Label
        Me.prevsd0ch1 = New System.Windows.Forms.Label
        Me.nonprevmean0ch5 = New System.Windows.Forms.Label
        Me.nonprevmean0ch4 = New System.Windows.Forms.Label
        Me.nonprevmean0ch3 = New System.Windows.Forms.Label
        Me.nonprevmean0ch2 = New System.Windows.Forms.Label
        Me.nonprevmean0ch1 = New System.Windows.Forms.Label
        Me.prevmean0ch5 = New System.Windows.Forms.Label
        Me.prevmean0ch3 = New System.Windows.Forms.Label
        Me.prevmean0ch4 = New System.Windows.Forms.Label
        Me.prevmean0ch2 = New System.Windows.Forms.Label
        Me.prevmean0ch1 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.UseRInstead = New System.Windows.Forms.Button
        Me.ChangeCh5 = New System.Windows.Forms.Button
        Me.ChangeCh4 = New System.Windows.Forms.Button
        Me.ChangeCh3 = New System.Windows.Forms.Button
        Me.ChangeCh2 = New System.Windows.Forms.Button
        Me.ChangeCh1 = New System.Windows.Forms.Button
        Me.c20ch5 = New System.Windows.Forms.Label
        Me.c20ch4 = New System.Windows.Forms.Label
        Me.c20ch3 = New System.Windows.Forms.Label
        Me.c20ch2 = New System.Windows.Forms.Label
        Me.c20ch1 = New System.Windows.Forms.Label
        Me.s20ch5 = New System.Windows.Forms.Label
        Me.s20ch4 = New System.Windows.Forms.Label
        Me.s20ch3 = New System.Windows.Forms.Label
        Me.s20ch2 = New System.Windows.Forms.Label
        Me.s20ch1 = New System.Windows.Forms.Label
        Me.c10ch5 = New System.Windows.Forms.Label
        Me.c10ch4 = New System.Windows.Forms.Label
        Me.c10ch3 = New System.Windows.Forms.Label
        Me.c10ch2 = New System.Windows.Forms.Label
        Me.c10ch1 = New System.Windows.Forms.Label
        Me.s10ch5 = New System.Windows.Forms.Label
        Me.s10ch4 = New System.Windows.Forms.Label
        Me.s10ch3 = New System.Windows.Forms.Label
        Me.s10ch2 = New System.Windows.Forms.Label
        Me.s10ch1 = New System.Windows.Forms.Label
        Me.p0ch5 = New System.Windows.Forms.Label
        Me.p0ch3 = New System.Windows.Forms.Label
        Me.p0ch4 = New System.Windows.Forms.Label
        Me.p0ch2 = New System.Windows.Forms.Label
        Me.p0ch1 = New System.Windows.Forms.Label
        Me.chain5 = New System.Windows.Forms.Label
        Me.chain4 = New System.Windows.Forms.Label
        Me.chain3 = New System.Windows.Forms.Label
        Me.chain2 = New System.Windows.Forms.Label
        Me.chain1 = New System.Windows.Forms.Label
        Me.c20 = New System.Windows.Forms.Label
        Me.s20 = New System.Windows.Forms.Label
        Me.c10 = New System.Windows.Forms.Label
        Me.s10 = New System.Windows.Forms.Label
        Me.prev0 = New System.Windows.Forms.Label
        Me.ChangeInitsSrc = New System.Windows.Forms.Button
        Me.RGeneratedInits = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.VPrevSD = New System.Windows.Forms.Label
        Me.VPrevMean = New System.Windows.Forms.Label
        Me.ChangeCont = New System.Windows.Forms.Button
        Me.lblCont = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.VNonPrevSD = New System.Windows.Forms.Label
        Me.VNonPrevMean = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.IO = New System.Windows.Forms.GroupBox
        Me.OutputFileLocation = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.InputDataFile = New System.Windows.Forms.LinkLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.ChangeOut = New System.Windows.Forms.Button
        Me.ROC = New System.Windows.Forms.GroupBox
        Me.lblROC = New System.Windows.Forms.Label
        Me.ChangeROC = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LargerValues = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.TechnicalSettings.SuspendLayout()
        Me.InitialValues.SuspendLayout()
        Me.RGeneratedInits.SuspendLayout()
        Me.IO.SuspendLayout()
        Me.ROC.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChangeTest1
        '
        Me.ChangeTest1.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeTest1.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.ChangeTest1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeTest1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeTest1.Location = New System.Drawing.Point(792, 344)
        Me.ChangeTest1.Name = "ChangeTest1"
        Me.ChangeTest1.Size = New System.Drawing.Size(64, 44)
        Me.ChangeTest1.TabIndex = 7
        Me.ChangeTest1.Text = "Change"
        '
        'lblSens1
        '
        Me.lblSens1.ForeColor = System.Drawing.Color.Maroon
        Me.lblSens1.Location = New System.Drawing.Point(448, 344)
        Me.lblSens1.Name = "lblSens1"
        Me.lblSens1.Size = New System.Drawing.Size(32, 20)
        Me.lblSens1.TabIndex = 7
        Me.lblSens1.Text = "sens"
        '
        'lblSpec1
        '
        Me.lblSpec1.ForeColor = System.Drawing.Color.Maroon
        Me.lblSpec1.Location = New System.Drawing.Point(448, 368)
        Me.lblSpec1.Name = "lblSpec1"
        Me.lblSpec1.Size = New System.Drawing.Size(32, 20)
        Me.lblSpec1.TabIndex = 8
        Me.lblSpec1.Text = "spec"
        '
        'lbl0Test2
        '
        Me.lbl0Test2.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl0Test2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lbl0Test2.Location = New System.Drawing.Point(368, 408)
        Me.lbl0Test2.Name = "lbl0Test2"
        Me.lbl0Test2.Size = New System.Drawing.Size(72, 68)
        Me.lbl0Test2.TabIndex = 9
        Me.lbl0Test2.Text = "Dichotomous Test 2"
        Me.lbl0Test2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTTest2
        '
        Me.lblTTest2.BackColor = System.Drawing.Color.SteelBlue
        Me.lblTTest2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblTTest2.Location = New System.Drawing.Point(440, 408)
        Me.lblTTest2.Name = "lblTTest2"
        Me.lblTTest2.Size = New System.Drawing.Size(416, 20)
        Me.lblTTest2.TabIndex = 11
        Me.lblTTest2.Text = "Dichotomous Test 2"
        Me.lblTTest2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChangeTest2
        '
        Me.ChangeTest2.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeTest2.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.ChangeTest2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeTest2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeTest2.Location = New System.Drawing.Point(792, 432)
        Me.ChangeTest2.Name = "ChangeTest2"
        Me.ChangeTest2.Size = New System.Drawing.Size(64, 44)
        Me.ChangeTest2.TabIndex = 8
        Me.ChangeTest2.Text = "Change"
        '
        'lblSens2
        '
        Me.lblSens2.ForeColor = System.Drawing.Color.Maroon
        Me.lblSens2.Location = New System.Drawing.Point(448, 432)
        Me.lblSens2.Name = "lblSens2"
        Me.lblSens2.Size = New System.Drawing.Size(32, 20)
        Me.lblSens2.TabIndex = 15
        Me.lblSens2.Text = "sens"
        '
        'lblSpec2
        '
        Me.lblSpec2.ForeColor = System.Drawing.Color.Maroon
        Me.lblSpec2.Location = New System.Drawing.Point(448, 456)
        Me.lblSpec2.Name = "lblSpec2"
        Me.lblSpec2.Size = New System.Drawing.Size(32, 20)
        Me.lblSpec2.TabIndex = 17
        Me.lblSpec2.Text = "spec"
        '
        'VSens1
        '
        Me.VSens1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VSens1.Location = New System.Drawing.Point(512, 344)
        Me.VSens1.Name = "VSens1"
        Me.VSens1.Size = New System.Drawing.Size(272, 20)
        Me.VSens1.TabIndex = 20
        '
        'VSpec1
        '
        Me.VSpec1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VSpec1.Location = New System.Drawing.Point(512, 368)
        Me.VSpec1.Name = "VSpec1"
        Me.VSpec1.Size = New System.Drawing.Size(272, 20)
        Me.VSpec1.TabIndex = 21
        '
        'VSens2
        '
        Me.VSens2.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VSens2.Location = New System.Drawing.Point(512, 432)
        Me.VSens2.Name = "VSens2"
        Me.VSens2.Size = New System.Drawing.Size(272, 20)
        Me.VSens2.TabIndex = 22
        '
        'VSpec2
        '
        Me.VSpec2.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VSpec2.Location = New System.Drawing.Point(512, 456)
        Me.VSpec2.Name = "VSpec2"
        Me.VSpec2.Size = New System.Drawing.Size(272, 20)
        Me.VSpec2.TabIndex = 23
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.SystemColors.Desktop
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(592, 24)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(264, 64)
        Me.Ok.TabIndex = 10
        Me.Ok.Text = "It's all fine. Proceed to Gibbs sampling >>"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(40, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(464, 64)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "This page summarizes all of the information you have entered.  Please check all i" & _
            "nformation and labels carefully.  If all is correct, start Gibbs sampling by cli" & _
            "cking on the ""It's all fine.  Proceed to Gibbs sampling"" button.  If you want to " & _
            "change any of the inputs you have provided, click on the appropriate ""Change"" bu" & _
            "tton, which will bring you back to that parameters input screen."
        '
        'TechnicalSettings
        '
        Me.TechnicalSettings.Controls.Add(Me.lblMonitoredIndivProbs)
        Me.TechnicalSettings.Controls.Add(Me.ChangeTech)
        Me.TechnicalSettings.Controls.Add(Me.lblGibbs)
        Me.TechnicalSettings.Location = New System.Drawing.Point(368, 496)
        Me.TechnicalSettings.Name = "TechnicalSettings"
        Me.TechnicalSettings.Size = New System.Drawing.Size(488, 120)
        Me.TechnicalSettings.TabIndex = 9
        Me.TechnicalSettings.TabStop = False
        Me.TechnicalSettings.Text = "Technical settings"
        '
        'lblMonitoredIndivProbs
        '
        Me.lblMonitoredIndivProbs.Location = New System.Drawing.Point(16, 80)
        Me.lblMonitoredIndivProbs.Name = "lblMonitoredIndivProbs"
        Me.lblMonitoredIndivProbs.Size = New System.Drawing.Size(408, 23)
        Me.lblMonitoredIndivProbs.TabIndex = 2
        Me.lblMonitoredIndivProbs.Text = "Individual (estimated) probabilities of being disease positive are NOT monitored" & _
            ""
        '
        'ChangeTech
        '
        Me.ChangeTech.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeTech.Cursor = System.Windows.Forms.Cursors.PanNW
        Me.ChangeTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeTech.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeTech.Location = New System.Drawing.Point(424, 80)
        Me.ChangeTech.Name = "ChangeTech"
        Me.ChangeTech.Size = New System.Drawing.Size(56, 24)
        Me.ChangeTech.TabIndex = 1
        Me.ChangeTech.Text = "Change"
        '
        'lblGibbs
        '
        Me.lblGibbs.Location = New System.Drawing.Point(16, 32)
        Me.lblGibbs.Name = "lblGibbs"
        Me.lblGibbs.Size = New System.Drawing.Size(256, 32)
        Me.lblGibbs.TabIndex = 0
        '
        'lblSens1Beta
        '
        Me.lblSens1Beta.Location = New System.Drawing.Point(480, 344)
        Me.lblSens1Beta.Name = "lblSens1Beta"
        Me.lblSens1Beta.Size = New System.Drawing.Size(32, 16)
        Me.lblSens1Beta.TabIndex = 36
        Me.lblSens1Beta.Text = "Beta"
        '
        'lblSpec1Beta
        '
        Me.lblSpec1Beta.Location = New System.Drawing.Point(480, 368)
        Me.lblSpec1Beta.Name = "lblSpec1Beta"
        Me.lblSpec1Beta.Size = New System.Drawing.Size(32, 16)
        Me.lblSpec1Beta.TabIndex = 37
        Me.lblSpec1Beta.Text = "Beta"
        '
        'lblSens2Beta
        '
        Me.lblSens2Beta.Location = New System.Drawing.Point(480, 432)
        Me.lblSens2Beta.Name = "lblSens2Beta"
        Me.lblSens2Beta.Size = New System.Drawing.Size(32, 16)
        Me.lblSens2Beta.TabIndex = 38
        Me.lblSens2Beta.Text = "Beta"
        '
        'lblSpec2Beta
        '
        Me.lblSpec2Beta.Location = New System.Drawing.Point(480, 456)
        Me.lblSpec2Beta.Name = "lblSpec2Beta"
        Me.lblSpec2Beta.Size = New System.Drawing.Size(32, 16)
        Me.lblSpec2Beta.TabIndex = 39
        Me.lblSpec2Beta.Text = "Beta"
        '
        'lblTPrev
        '
        Me.lblTPrev.BackColor = System.Drawing.Color.SteelBlue
        Me.lblTPrev.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblTPrev.Location = New System.Drawing.Point(440, 120)
        Me.lblTPrev.Name = "lblTPrev"
        Me.lblTPrev.Size = New System.Drawing.Size(416, 20)
        Me.lblTPrev.TabIndex = 2
        Me.lblTPrev.Text = "Disease label"
        Me.lblTPrev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(448, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "prev"
        '
        'VPrev
        '
        Me.VPrev.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VPrev.Location = New System.Drawing.Point(512, 152)
        Me.VPrev.Name = "VPrev"
        Me.VPrev.Size = New System.Drawing.Size(272, 20)
        Me.VPrev.TabIndex = 19
        '
        'lbl0Test1
        '
        Me.lbl0Test1.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl0Test1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lbl0Test1.Location = New System.Drawing.Point(368, 320)
        Me.lbl0Test1.Name = "lbl0Test1"
        Me.lbl0Test1.Size = New System.Drawing.Size(72, 68)
        Me.lbl0Test1.TabIndex = 4
        Me.lbl0Test1.Text = "Dichotomous Test 1"
        Me.lbl0Test1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChangePrev
        '
        Me.ChangePrev.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangePrev.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.ChangePrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangePrev.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangePrev.Location = New System.Drawing.Point(792, 144)
        Me.ChangePrev.Name = "ChangePrev"
        Me.ChangePrev.Size = New System.Drawing.Size(64, 36)
        Me.ChangePrev.TabIndex = 5
        Me.ChangePrev.Text = "Change"
        '
        'lbl0Prev
        '
        Me.lbl0Prev.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl0Prev.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lbl0Prev.Location = New System.Drawing.Point(368, 120)
        Me.lbl0Prev.Name = "lbl0Prev"
        Me.lbl0Prev.Size = New System.Drawing.Size(72, 60)
        Me.lbl0Prev.TabIndex = 1
        Me.lbl0Prev.Text = "Prevalence"
        Me.lbl0Prev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(480, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Beta"
        '
        'lblTTest1
        '
        Me.lblTTest1.BackColor = System.Drawing.Color.SteelBlue
        Me.lblTTest1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblTTest1.Location = New System.Drawing.Point(440, 320)
        Me.lblTTest1.Name = "lblTTest1"
        Me.lblTTest1.Size = New System.Drawing.Size(416, 20)
        Me.lblTTest1.TabIndex = 5
        Me.lblTTest1.Text = "Dichotomous Test 1"
        Me.lblTTest1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InitialValues
        '
        Me.InitialValues.BackColor = System.Drawing.SystemColors.Control
        Me.InitialValues.Controls.Add(Me.nonprevsd0ch5)
        Me.InitialValues.Controls.Add(Me.nonprevsd0ch4)
        Me.InitialValues.Controls.Add(Me.nonprevsd0ch3)
        Me.InitialValues.Controls.Add(Me.nonprevsd0ch2)
        Me.InitialValues.Controls.Add(Me.nonprevsd0ch1)
        Me.InitialValues.Controls.Add(Me.prevsd0ch5)
        Me.InitialValues.Controls.Add(Me.prevsd0ch4)
        Me.InitialValues.Controls.Add(Me.prevsd0ch3)
        Me.InitialValues.Controls.Add(Me.prevsd0ch2)
        Me.InitialValues.Controls.Add(Me.prevsd0ch1)
        Me.InitialValues.Controls.Add(Me.nonprevmean0ch5)
        Me.InitialValues.Controls.Add(Me.nonprevmean0ch4)
        Me.InitialValues.Controls.Add(Me.nonprevmean0ch3)
        Me.InitialValues.Controls.Add(Me.nonprevmean0ch2)
        Me.InitialValues.Controls.Add(Me.nonprevmean0ch1)
        Me.InitialValues.Controls.Add(Me.prevmean0ch5)
        Me.InitialValues.Controls.Add(Me.prevmean0ch3)
        Me.InitialValues.Controls.Add(Me.prevmean0ch4)
        Me.InitialValues.Controls.Add(Me.prevmean0ch2)
        Me.InitialValues.Controls.Add(Me.prevmean0ch1)
        Me.InitialValues.Controls.Add(Me.Label21)
        Me.InitialValues.Controls.Add(Me.Label22)
        Me.InitialValues.Controls.Add(Me.Label20)
        Me.InitialValues.Controls.Add(Me.Label19)
        Me.InitialValues.Controls.Add(Me.UseRInstead)
        Me.InitialValues.Controls.Add(Me.ChangeCh5)
        Me.InitialValues.Controls.Add(Me.ChangeCh4)
        Me.InitialValues.Controls.Add(Me.ChangeCh3)
        Me.InitialValues.Controls.Add(Me.ChangeCh2)
        Me.InitialValues.Controls.Add(Me.ChangeCh1)
        Me.InitialValues.Controls.Add(Me.c20ch5)
        Me.InitialValues.Controls.Add(Me.c20ch4)
        Me.InitialValues.Controls.Add(Me.c20ch3)
        Me.InitialValues.Controls.Add(Me.c20ch2)
        Me.InitialValues.Controls.Add(Me.c20ch1)
        Me.InitialValues.Controls.Add(Me.s20ch5)
        Me.InitialValues.Controls.Add(Me.s20ch4)
        Me.InitialValues.Controls.Add(Me.s20ch3)
        Me.InitialValues.Controls.Add(Me.s20ch2)
        Me.InitialValues.Controls.Add(Me.s20ch1)
        Me.InitialValues.Controls.Add(Me.c10ch5)
        Me.InitialValues.Controls.Add(Me.c10ch4)
        Me.InitialValues.Controls.Add(Me.c10ch3)
        Me.InitialValues.Controls.Add(Me.c10ch2)
        Me.InitialValues.Controls.Add(Me.c10ch1)
        Me.InitialValues.Controls.Add(Me.s10ch5)
        Me.InitialValues.Controls.Add(Me.s10ch4)
        Me.InitialValues.Controls.Add(Me.s10ch3)
        Me.InitialValues.Controls.Add(Me.s10ch2)
        Me.InitialValues.Controls.Add(Me.s10ch1)
        Me.InitialValues.Controls.Add(Me.p0ch5)
        Me.InitialValues.Controls.Add(Me.p0ch3)
        Me.InitialValues.Controls.Add(Me.p0ch4)
        Me.InitialValues.Controls.Add(Me.p0ch2)
        Me.InitialValues.Controls.Add(Me.p0ch1)
        Me.InitialValues.Controls.Add(Me.chain5)
        Me.InitialValues.Controls.Add(Me.chain4)
        Me.InitialValues.Controls.Add(Me.chain3)
        Me.InitialValues.Controls.Add(Me.chain2)
        Me.InitialValues.Controls.Add(Me.chain1)
        Me.InitialValues.Controls.Add(Me.c20)
        Me.InitialValues.Controls.Add(Me.s20)
        Me.InitialValues.Controls.Add(Me.c10)
        Me.InitialValues.Controls.Add(Me.s10)
        Me.InitialValues.Controls.Add(Me.prev0)
        Me.InitialValues.Location = New System.Drawing.Point(8, 224)
        Me.InitialValues.Name = "InitialValues"
        Me.InitialValues.Size = New System.Drawing.Size(352, 248)
        Me.InitialValues.TabIndex = 4
        Me.InitialValues.TabStop = False
        Me.InitialValues.Text = "Initial Values"
        Me.InitialValues.Visible = False
        '
        'nonprevsd0ch5
        '
        Me.nonprevsd0ch5.Location = New System.Drawing.Point(304, 120)
        Me.nonprevsd0ch5.Name = "nonprevsd0ch5"
        Me.nonprevsd0ch5.Size = New System.Drawing.Size(40, 16)
        Me.nonprevsd0ch5.TabIndex = 61
        Me.nonprevsd0ch5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nonprevsd0ch4
        '
        Me.nonprevsd0ch4.Location = New System.Drawing.Point(256, 120)
        Me.nonprevsd0ch4.Name = "nonprevsd0ch4"
        Me.nonprevsd0ch4.Size = New System.Drawing.Size(40, 16)
        Me.nonprevsd0ch4.TabIndex = 60
        Me.nonprevsd0ch4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nonprevsd0ch3
        '
        Me.nonprevsd0ch3.Location = New System.Drawing.Point(208, 120)
        Me.nonprevsd0ch3.Name = "nonprevsd0ch3"
        Me.nonprevsd0ch3.Size = New System.Drawing.Size(40, 16)
        Me.nonprevsd0ch3.TabIndex = 59
        Me.nonprevsd0ch3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nonprevsd0ch2
        '
        Me.nonprevsd0ch2.Location = New System.Drawing.Point(160, 120)
        Me.nonprevsd0ch2.Name = "nonprevsd0ch2"
        Me.nonprevsd0ch2.Size = New System.Drawing.Size(40, 16)
        Me.nonprevsd0ch2.TabIndex = 58
        Me.nonprevsd0ch2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nonprevsd0ch1
        '
        Me.nonprevsd0ch1.Location = New System.Drawing.Point(112, 120)
        Me.nonprevsd0ch1.Name = "nonprevsd0ch1"
        Me.nonprevsd0ch1.Size = New System.Drawing.Size(40, 16)
        Me.nonprevsd0ch1.TabIndex = 57
        Me.nonprevsd0ch1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevsd0ch5
        '
        Me.prevsd0ch5.Location = New System.Drawing.Point(304, 104)
        Me.prevsd0ch5.Name = "prevsd0ch5"
        Me.prevsd0ch5.Size = New System.Drawing.Size(40, 16)
        Me.prevsd0ch5.TabIndex = 56
        Me.prevsd0ch5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevsd0ch4
        '
        Me.prevsd0ch4.Location = New System.Drawing.Point(256, 104)
        Me.prevsd0ch4.Name = "prevsd0ch4"
        Me.prevsd0ch4.Size = New System.Drawing.Size(40, 16)
        Me.prevsd0ch4.TabIndex = 55
        Me.prevsd0ch4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevsd0ch3
        '
        Me.prevsd0ch3.Location = New System.Drawing.Point(208, 104)
        Me.prevsd0ch3.Name = "prevsd0ch3"
        Me.prevsd0ch3.Size = New System.Drawing.Size(40, 16)
        Me.prevsd0ch3.TabIndex = 54
        Me.prevsd0ch3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevsd0ch2
        '
        Me.prevsd0ch2.Location = New System.Drawing.Point(160, 104)
        Me.prevsd0ch2.Name = "prevsd0ch2"
        Me.prevsd0ch2.Size = New System.Drawing.Size(40, 16)
        Me.prevsd0ch2.TabIndex = 53
        Me.prevsd0ch2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevsd0ch1
        '
        Me.prevsd0ch1.Location = New System.Drawing.Point(112, 104)
        Me.prevsd0ch1.Name = "prevsd0ch1"
        Me.prevsd0ch1.Size = New System.Drawing.Size(40, 16)
        Me.prevsd0ch1.TabIndex = 52
        Me.prevsd0ch1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nonprevmean0ch5
        '
        Me.nonprevmean0ch5.Location = New System.Drawing.Point(304, 88)
        Me.nonprevmean0ch5.Name = "nonprevmean0ch5"
        Me.nonprevmean0ch5.Size = New System.Drawing.Size(40, 16)
        Me.nonprevmean0ch5.TabIndex = 51
        Me.nonprevmean0ch5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nonprevmean0ch4
        '
        Me.nonprevmean0ch4.Location = New System.Drawing.Point(256, 88)
        Me.nonprevmean0ch4.Name = "nonprevmean0ch4"
        Me.nonprevmean0ch4.Size = New System.Drawing.Size(40, 16)
        Me.nonprevmean0ch4.TabIndex = 50
        Me.nonprevmean0ch4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nonprevmean0ch3
        '
        Me.nonprevmean0ch3.Location = New System.Drawing.Point(208, 88)
        Me.nonprevmean0ch3.Name = "nonprevmean0ch3"
        Me.nonprevmean0ch3.Size = New System.Drawing.Size(40, 16)
        Me.nonprevmean0ch3.TabIndex = 49
        Me.nonprevmean0ch3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nonprevmean0ch2
        '
        Me.nonprevmean0ch2.Location = New System.Drawing.Point(160, 88)
        Me.nonprevmean0ch2.Name = "nonprevmean0ch2"
        Me.nonprevmean0ch2.Size = New System.Drawing.Size(40, 16)
        Me.nonprevmean0ch2.TabIndex = 48
        Me.nonprevmean0ch2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nonprevmean0ch1
        '
        Me.nonprevmean0ch1.Location = New System.Drawing.Point(112, 88)
        Me.nonprevmean0ch1.Name = "nonprevmean0ch1"
        Me.nonprevmean0ch1.Size = New System.Drawing.Size(40, 16)
        Me.nonprevmean0ch1.TabIndex = 47
        Me.nonprevmean0ch1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevmean0ch5
        '
        Me.prevmean0ch5.Location = New System.Drawing.Point(304, 72)
        Me.prevmean0ch5.Name = "prevmean0ch5"
        Me.prevmean0ch5.Size = New System.Drawing.Size(40, 16)
        Me.prevmean0ch5.TabIndex = 46
        Me.prevmean0ch5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevmean0ch3
        '
        Me.prevmean0ch3.Location = New System.Drawing.Point(208, 72)
        Me.prevmean0ch3.Name = "prevmean0ch3"
        Me.prevmean0ch3.Size = New System.Drawing.Size(40, 16)
        Me.prevmean0ch3.TabIndex = 45
        Me.prevmean0ch3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevmean0ch4
        '
        Me.prevmean0ch4.Location = New System.Drawing.Point(256, 72)
        Me.prevmean0ch4.Name = "prevmean0ch4"
        Me.prevmean0ch4.Size = New System.Drawing.Size(40, 16)
        Me.prevmean0ch4.TabIndex = 44
        Me.prevmean0ch4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevmean0ch2
        '
        Me.prevmean0ch2.Location = New System.Drawing.Point(160, 72)
        Me.prevmean0ch2.Name = "prevmean0ch2"
        Me.prevmean0ch2.Size = New System.Drawing.Size(40, 16)
        Me.prevmean0ch2.TabIndex = 43
        Me.prevmean0ch2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'prevmean0ch1
        '
        Me.prevmean0ch1.BackColor = System.Drawing.SystemColors.Control
        Me.prevmean0ch1.Location = New System.Drawing.Point(112, 72)
        Me.prevmean0ch1.Name = "prevmean0ch1"
        Me.prevmean0ch1.Size = New System.Drawing.Size(40, 16)
        Me.prevmean0ch1.TabIndex = 42
        Me.prevmean0ch1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 120)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 16)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "Non Prev. Score s.d."
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 32)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Prev. Score s.d."
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(98, 16)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Non Prev. Score mean"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 16)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "Prev. Score mean"
        '
        'UseRInstead
        '
        Me.UseRInstead.BackColor = System.Drawing.Color.SeaGreen
        Me.UseRInstead.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseRInstead.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UseRInstead.Location = New System.Drawing.Point(8, 16)
        Me.UseRInstead.Name = "UseRInstead"
        Me.UseRInstead.Size = New System.Drawing.Size(72, 48)
        Me.UseRInstead.TabIndex = 6
        Me.UseRInstead.Text = "Use R-generated inits instead >>"
        '
        'ChangeCh5
        '
        Me.ChangeCh5.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeCh5.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.ChangeCh5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeCh5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeCh5.Location = New System.Drawing.Point(296, 16)
        Me.ChangeCh5.Name = "ChangeCh5"
        Me.ChangeCh5.Size = New System.Drawing.Size(48, 20)
        Me.ChangeCh5.TabIndex = 5
        Me.ChangeCh5.Text = "Change"
        Me.ChangeCh5.Visible = False
        '
        'ChangeCh4
        '
        Me.ChangeCh4.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeCh4.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.ChangeCh4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeCh4.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeCh4.Location = New System.Drawing.Point(248, 16)
        Me.ChangeCh4.Name = "ChangeCh4"
        Me.ChangeCh4.Size = New System.Drawing.Size(48, 20)
        Me.ChangeCh4.TabIndex = 4
        Me.ChangeCh4.Text = "Change"
        Me.ChangeCh4.Visible = False
        '
        'ChangeCh3
        '
        Me.ChangeCh3.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeCh3.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.ChangeCh3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeCh3.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeCh3.Location = New System.Drawing.Point(200, 16)
        Me.ChangeCh3.Name = "ChangeCh3"
        Me.ChangeCh3.Size = New System.Drawing.Size(48, 20)
        Me.ChangeCh3.TabIndex = 3
        Me.ChangeCh3.Text = "Change"
        Me.ChangeCh3.Visible = False
        '
        'ChangeCh2
        '
        Me.ChangeCh2.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeCh2.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.ChangeCh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeCh2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeCh2.Location = New System.Drawing.Point(152, 16)
        Me.ChangeCh2.Name = "ChangeCh2"
        Me.ChangeCh2.Size = New System.Drawing.Size(48, 20)
        Me.ChangeCh2.TabIndex = 2
        Me.ChangeCh2.Text = "Change"
        Me.ChangeCh2.Visible = False
        '
        'ChangeCh1
        '
        Me.ChangeCh1.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeCh1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeCh1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeCh1.Location = New System.Drawing.Point(296, 224)
        Me.ChangeCh1.Name = "ChangeCh1"
        Me.ChangeCh1.Size = New System.Drawing.Size(48, 20)
        Me.ChangeCh1.TabIndex = 1
        Me.ChangeCh1.Text = "Change"
        '
        'c20ch5
        '
        Me.c20ch5.Location = New System.Drawing.Point(304, 200)
        Me.c20ch5.Name = "c20ch5"
        Me.c20ch5.Size = New System.Drawing.Size(40, 16)
        Me.c20ch5.TabIndex = 37
        Me.c20ch5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'c20ch4
        '
        Me.c20ch4.Location = New System.Drawing.Point(256, 200)
        Me.c20ch4.Name = "c20ch4"
        Me.c20ch4.Size = New System.Drawing.Size(40, 16)
        Me.c20ch4.TabIndex = 36
        Me.c20ch4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'c20ch3
        '
        Me.c20ch3.Location = New System.Drawing.Point(208, 200)
        Me.c20ch3.Name = "c20ch3"
        Me.c20ch3.Size = New System.Drawing.Size(40, 16)
        Me.c20ch3.TabIndex = 35
        Me.c20ch3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'c20ch2
        '
        Me.c20ch2.Location = New System.Drawing.Point(160, 200)
        Me.c20ch2.Name = "c20ch2"
        Me.c20ch2.Size = New System.Drawing.Size(40, 16)
        Me.c20ch2.TabIndex = 34
        Me.c20ch2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'c20ch1
        '
        Me.c20ch1.Location = New System.Drawing.Point(112, 200)
        Me.c20ch1.Name = "c20ch1"
        Me.c20ch1.Size = New System.Drawing.Size(40, 16)
        Me.c20ch1.TabIndex = 33
        Me.c20ch1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's20ch5
        '
        Me.s20ch5.Location = New System.Drawing.Point(304, 184)
        Me.s20ch5.Name = "s20ch5"
        Me.s20ch5.Size = New System.Drawing.Size(40, 16)
        Me.s20ch5.TabIndex = 32
        Me.s20ch5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's20ch4
        '
        Me.s20ch4.Location = New System.Drawing.Point(256, 184)
        Me.s20ch4.Name = "s20ch4"
        Me.s20ch4.Size = New System.Drawing.Size(40, 16)
        Me.s20ch4.TabIndex = 31
        Me.s20ch4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's20ch3
        '
        Me.s20ch3.Location = New System.Drawing.Point(208, 184)
        Me.s20ch3.Name = "s20ch3"
        Me.s20ch3.Size = New System.Drawing.Size(40, 16)
        Me.s20ch3.TabIndex = 30
        Me.s20ch3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's20ch2
        '
        Me.s20ch2.Location = New System.Drawing.Point(160, 184)
        Me.s20ch2.Name = "s20ch2"
        Me.s20ch2.Size = New System.Drawing.Size(40, 16)
        Me.s20ch2.TabIndex = 29
        Me.s20ch2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's20ch1
        '
        Me.s20ch1.Location = New System.Drawing.Point(112, 184)
        Me.s20ch1.Name = "s20ch1"
        Me.s20ch1.Size = New System.Drawing.Size(40, 16)
        Me.s20ch1.TabIndex = 28
        Me.s20ch1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'c10ch5
        '
        Me.c10ch5.Location = New System.Drawing.Point(304, 168)
        Me.c10ch5.Name = "c10ch5"
        Me.c10ch5.Size = New System.Drawing.Size(40, 16)
        Me.c10ch5.TabIndex = 27
        Me.c10ch5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'c10ch4
        '
        Me.c10ch4.Location = New System.Drawing.Point(256, 168)
        Me.c10ch4.Name = "c10ch4"
        Me.c10ch4.Size = New System.Drawing.Size(40, 16)
        Me.c10ch4.TabIndex = 26
        Me.c10ch4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'c10ch3
        '
        Me.c10ch3.Location = New System.Drawing.Point(208, 168)
        Me.c10ch3.Name = "c10ch3"
        Me.c10ch3.Size = New System.Drawing.Size(40, 16)
        Me.c10ch3.TabIndex = 25
        Me.c10ch3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'c10ch2
        '
        Me.c10ch2.Location = New System.Drawing.Point(160, 168)
        Me.c10ch2.Name = "c10ch2"
        Me.c10ch2.Size = New System.Drawing.Size(40, 16)
        Me.c10ch2.TabIndex = 24
        Me.c10ch2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'c10ch1
        '
        Me.c10ch1.Location = New System.Drawing.Point(112, 168)
        Me.c10ch1.Name = "c10ch1"
        Me.c10ch1.Size = New System.Drawing.Size(40, 16)
        Me.c10ch1.TabIndex = 23
        Me.c10ch1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's10ch5
        '
        Me.s10ch5.Location = New System.Drawing.Point(304, 152)
        Me.s10ch5.Name = "s10ch5"
        Me.s10ch5.Size = New System.Drawing.Size(40, 16)
        Me.s10ch5.TabIndex = 22
        Me.s10ch5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's10ch4
        '
        Me.s10ch4.Location = New System.Drawing.Point(256, 152)
        Me.s10ch4.Name = "s10ch4"
        Me.s10ch4.Size = New System.Drawing.Size(40, 16)
        Me.s10ch4.TabIndex = 21
        Me.s10ch4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's10ch3
        '
        Me.s10ch3.Location = New System.Drawing.Point(208, 152)
        Me.s10ch3.Name = "s10ch3"
        Me.s10ch3.Size = New System.Drawing.Size(40, 16)
        Me.s10ch3.TabIndex = 20
        Me.s10ch3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's10ch2
        '
        Me.s10ch2.Location = New System.Drawing.Point(160, 152)
        Me.s10ch2.Name = "s10ch2"
        Me.s10ch2.Size = New System.Drawing.Size(40, 16)
        Me.s10ch2.TabIndex = 19
        Me.s10ch2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        's10ch1
        '
        Me.s10ch1.Location = New System.Drawing.Point(112, 152)
        Me.s10ch1.Name = "s10ch1"
        Me.s10ch1.Size = New System.Drawing.Size(40, 16)
        Me.s10ch1.TabIndex = 18
        Me.s10ch1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'p0ch5
        '
        Me.p0ch5.Location = New System.Drawing.Point(304, 136)
        Me.p0ch5.Name = "p0ch5"
        Me.p0ch5.Size = New System.Drawing.Size(40, 16)
        Me.p0ch5.TabIndex = 17
        Me.p0ch5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'p0ch3
        '
        Me.p0ch3.Location = New System.Drawing.Point(208, 136)
        Me.p0ch3.Name = "p0ch3"
        Me.p0ch3.Size = New System.Drawing.Size(40, 16)
        Me.p0ch3.TabIndex = 16
        Me.p0ch3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'p0ch4
        '
        Me.p0ch4.Location = New System.Drawing.Point(256, 136)
        Me.p0ch4.Name = "p0ch4"
        Me.p0ch4.Size = New System.Drawing.Size(40, 16)
        Me.p0ch4.TabIndex = 15
        Me.p0ch4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'p0ch2
        '
        Me.p0ch2.Location = New System.Drawing.Point(160, 136)
        Me.p0ch2.Name = "p0ch2"
        Me.p0ch2.Size = New System.Drawing.Size(40, 16)
        Me.p0ch2.TabIndex = 14
        Me.p0ch2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'p0ch1
        '
        Me.p0ch1.Location = New System.Drawing.Point(112, 136)
        Me.p0ch1.Name = "p0ch1"
        Me.p0ch1.Size = New System.Drawing.Size(40, 16)
        Me.p0ch1.TabIndex = 13
        Me.p0ch1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chain5
        '
        Me.chain5.Location = New System.Drawing.Point(304, 40)
        Me.chain5.Name = "chain5"
        Me.chain5.Size = New System.Drawing.Size(44, 16)
        Me.chain5.TabIndex = 12
        Me.chain5.Text = "Chain 5"
        Me.chain5.Visible = False
        '
        'chain4
        '
        Me.chain4.Location = New System.Drawing.Point(256, 40)
        Me.chain4.Name = "chain4"
        Me.chain4.Size = New System.Drawing.Size(48, 16)
        Me.chain4.TabIndex = 11
        Me.chain4.Text = "Chain 4"
        Me.chain4.Visible = False
        '
        'chain3
        '
        Me.chain3.Location = New System.Drawing.Point(208, 40)
        Me.chain3.Name = "chain3"
        Me.chain3.Size = New System.Drawing.Size(48, 16)
        Me.chain3.TabIndex = 10
        Me.chain3.Text = "Chain 3"
        Me.chain3.Visible = False
        '
        'chain2
        '
        Me.chain2.Location = New System.Drawing.Point(160, 40)
        Me.chain2.Name = "chain2"
        Me.chain2.Size = New System.Drawing.Size(48, 16)
        Me.chain2.TabIndex = 9
        Me.chain2.Text = "Chain 2"
        Me.chain2.Visible = False
        '
        'chain1
        '
        Me.chain1.Location = New System.Drawing.Point(112, 40)
        Me.chain1.Name = "chain1"
        Me.chain1.Size = New System.Drawing.Size(48, 16)
        Me.chain1.TabIndex = 8
        Me.chain1.Text = "Chain 1"
        Me.chain1.Visible = False
        '
        'c20
        '
        Me.c20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c20.Location = New System.Drawing.Point(8, 200)
        Me.c20.Name = "c20"
        Me.c20.Size = New System.Drawing.Size(88, 16)
        Me.c20.TabIndex = 4
        Me.c20.Text = "           specificity"
        '
        's20
        '
        Me.s20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s20.Location = New System.Drawing.Point(8, 184)
        Me.s20.Name = "s20"
        Me.s20.Size = New System.Drawing.Size(88, 16)
        Me.s20.TabIndex = 3
        Me.s20.Text = "Test 2 sensitivity"
        '
        'c10
        '
        Me.c10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c10.Location = New System.Drawing.Point(8, 168)
        Me.c10.Name = "c10"
        Me.c10.Size = New System.Drawing.Size(88, 16)
        Me.c10.TabIndex = 2
        Me.c10.Text = "           specificity"
        '
        's10
        '
        Me.s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s10.Location = New System.Drawing.Point(8, 152)
        Me.s10.Name = "s10"
        Me.s10.Size = New System.Drawing.Size(88, 16)
        Me.s10.TabIndex = 1
        Me.s10.Text = "Test 1 sensitivity"
        '
        'prev0
        '
        Me.prev0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prev0.Location = New System.Drawing.Point(8, 136)
        Me.prev0.Name = "prev0"
        Me.prev0.Size = New System.Drawing.Size(64, 16)
        Me.prev0.TabIndex = 0
        Me.prev0.Text = "Prevalence"
        '
        'ChangeInitsSrc
        '
        Me.ChangeInitsSrc.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeInitsSrc.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChangeInitsSrc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeInitsSrc.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeInitsSrc.Location = New System.Drawing.Point(288, 48)
        Me.ChangeInitsSrc.Name = "ChangeInitsSrc"
        Me.ChangeInitsSrc.Size = New System.Drawing.Size(56, 20)
        Me.ChangeInitsSrc.TabIndex = 1
        Me.ChangeInitsSrc.Text = "Change"
        '
        'RGeneratedInits
        '
        Me.RGeneratedInits.Controls.Add(Me.Label2)
        Me.RGeneratedInits.Controls.Add(Me.ChangeInitsSrc)
        Me.RGeneratedInits.Location = New System.Drawing.Point(8, 568)
        Me.RGeneratedInits.Name = "RGeneratedInits"
        Me.RGeneratedInits.Size = New System.Drawing.Size(352, 72)
        Me.RGeneratedInits.TabIndex = 3
        Me.RGeneratedInits.TabStop = False
        Me.RGeneratedInits.Text = "Initial Values"
        Me.RGeneratedInits.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Initial values will be R-generated."
        '
        'VPrevSD
        '
        Me.VPrevSD.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VPrevSD.Location = New System.Drawing.Point(584, 240)
        Me.VPrevSD.Name = "VPrevSD"
        Me.VPrevSD.Size = New System.Drawing.Size(208, 20)
        Me.VPrevSD.TabIndex = 46
        Me.VPrevSD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VPrevMean
        '
        Me.VPrevMean.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VPrevMean.Location = New System.Drawing.Point(584, 220)
        Me.VPrevMean.Name = "VPrevMean"
        Me.VPrevMean.Size = New System.Drawing.Size(208, 20)
        Me.VPrevMean.TabIndex = 45
        Me.VPrevMean.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChangeCont
        '
        Me.ChangeCont.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeCont.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.ChangeCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeCont.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeCont.Location = New System.Drawing.Point(793, 220)
        Me.ChangeCont.Name = "ChangeCont"
        Me.ChangeCont.Size = New System.Drawing.Size(64, 84)
        Me.ChangeCont.TabIndex = 6
        Me.ChangeCont.Text = "Change"
        '
        'lblCont
        '
        Me.lblCont.BackColor = System.Drawing.Color.SteelBlue
        Me.lblCont.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblCont.Location = New System.Drawing.Point(440, 200)
        Me.lblCont.Name = "lblCont"
        Me.lblCont.Size = New System.Drawing.Size(416, 20)
        Me.lblCont.TabIndex = 41
        Me.lblCont.Text = "Continuous Test"
        Me.lblCont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.SteelBlue
        Me.Label12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label12.Location = New System.Drawing.Point(368, 200)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 100)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Continuous Test"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label3.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label3.Location = New System.Drawing.Point(440, 220)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 40)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "in Diseased group"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label4.Location = New System.Drawing.Point(512, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 20)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "score mean"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label8.Location = New System.Drawing.Point(512, 240)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 20)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "score s.d."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Gold
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(512, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 20)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "score s.d."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Gold
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(512, 260)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 20)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "score mean"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Gold
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(440, 260)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 40)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "in Non Diseased group"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VNonPrevSD
        '
        Me.VNonPrevSD.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VNonPrevSD.Location = New System.Drawing.Point(584, 280)
        Me.VNonPrevSD.Name = "VNonPrevSD"
        Me.VNonPrevSD.Size = New System.Drawing.Size(208, 20)
        Me.VNonPrevSD.TabIndex = 54
        Me.VNonPrevSD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VNonPrevMean
        '
        Me.VNonPrevMean.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.VNonPrevMean.Location = New System.Drawing.Point(584, 260)
        Me.VNonPrevMean.Name = "VNonPrevMean"
        Me.VNonPrevMean.Size = New System.Drawing.Size(208, 20)
        Me.VNonPrevMean.TabIndex = 53
        Me.VNonPrevMean.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(568, 220)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 20)
        Me.Label17.TabIndex = 55
        Me.Label17.Text = "N"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(568, 260)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 20)
        Me.Label18.TabIndex = 56
        Me.Label18.Text = "N"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IO
        '
        Me.IO.Controls.Add(Me.OutputFileLocation)
        Me.IO.Controls.Add(Me.Label7)
        Me.IO.Controls.Add(Me.InputDataFile)
        Me.IO.Controls.Add(Me.Label6)
        Me.IO.Controls.Add(Me.ChangeOut)
        Me.IO.Location = New System.Drawing.Point(8, 112)
        Me.IO.Name = "IO"
        Me.IO.Size = New System.Drawing.Size(352, 104)
        Me.IO.TabIndex = 1
        Me.IO.TabStop = False
        Me.IO.Text = "I/O files"
        '
        'OutputFileLocation
        '
        Me.OutputFileLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputFileLocation.Location = New System.Drawing.Point(88, 64)
        Me.OutputFileLocation.Name = "OutputFileLocation"
        Me.OutputFileLocation.Size = New System.Drawing.Size(192, 32)
        Me.OutputFileLocation.TabIndex = 3
        Me.OutputFileLocation.Text = "OutputFileLocation"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 32)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Output file location"
        '
        'InputDataFile
        '
        Me.InputDataFile.Location = New System.Drawing.Point(88, 16)
        Me.InputDataFile.Name = "InputDataFile"
        Me.InputDataFile.Size = New System.Drawing.Size(256, 40)
        Me.InputDataFile.TabIndex = 1
        Me.InputDataFile.TabStop = True
        Me.InputDataFile.Text = "InputDataFile"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 40)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Input data file (cannot be changed)"
        '
        'ChangeOut
        '
        Me.ChangeOut.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeOut.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.ChangeOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeOut.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeOut.Location = New System.Drawing.Point(288, 56)
        Me.ChangeOut.Name = "ChangeOut"
        Me.ChangeOut.Size = New System.Drawing.Size(56, 40)
        Me.ChangeOut.TabIndex = 58
        Me.ChangeOut.Text = "Change"
        '
        'ROC
        '
        Me.ROC.Controls.Add(Me.lblROC)
        Me.ROC.Controls.Add(Me.ChangeROC)
        Me.ROC.Location = New System.Drawing.Point(8, 480)
        Me.ROC.Name = "ROC"
        Me.ROC.Size = New System.Drawing.Size(352, 80)
        Me.ROC.TabIndex = 58
        Me.ROC.TabStop = False
        Me.ROC.Text = "ROC curve"
        '
        'lblROC
        '
        Me.lblROC.Location = New System.Drawing.Point(8, 24)
        Me.lblROC.Name = "lblROC"
        Me.lblROC.Size = New System.Drawing.Size(280, 40)
        Me.lblROC.TabIndex = 3
        '
        'ChangeROC
        '
        Me.ChangeROC.BackColor = System.Drawing.Color.SeaGreen
        Me.ChangeROC.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeROC.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChangeROC.Location = New System.Drawing.Point(296, 56)
        Me.ChangeROC.Name = "ChangeROC"
        Me.ChangeROC.Size = New System.Drawing.Size(48, 20)
        Me.ChangeROC.TabIndex = 1
        Me.ChangeROC.Text = "Change"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(568, 240)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 20)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "U"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(568, 280)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 20)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "U"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LargerValues
        '
        Me.LargerValues.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LargerValues.Location = New System.Drawing.Point(368, 300)
        Me.LargerValues.Name = "LargerValues"
        Me.LargerValues.Size = New System.Drawing.Size(416, 16)
        Me.LargerValues.TabIndex = 61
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
        'ReviewParms
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(864, 665)
        Me.Controls.Add(Me.LargerValues)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.IO)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.VNonPrevSD)
        Me.Controls.Add(Me.VNonPrevMean)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.VPrevSD)
        Me.Controls.Add(Me.VPrevMean)
        Me.Controls.Add(Me.ChangeCont)
        Me.Controls.Add(Me.lblCont)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.RGeneratedInits)
        Me.Controls.Add(Me.InitialValues)
        Me.Controls.Add(Me.lblSpec2Beta)
        Me.Controls.Add(Me.lblSens2Beta)
        Me.Controls.Add(Me.lblSpec1Beta)
        Me.Controls.Add(Me.lblSens1Beta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.VSpec2)
        Me.Controls.Add(Me.VSens2)
        Me.Controls.Add(Me.VSpec1)
        Me.Controls.Add(Me.VSens1)
        Me.Controls.Add(Me.lblSpec2)
        Me.Controls.Add(Me.lblSens2)
        Me.Controls.Add(Me.ChangeTest2)
        Me.Controls.Add(Me.lblTTest2)
        Me.Controls.Add(Me.lbl0Test2)
        Me.Controls.Add(Me.lblSpec1)
        Me.Controls.Add(Me.lblSens1)
        Me.Controls.Add(Me.ChangeTest1)
        Me.Controls.Add(Me.lblTTest1)
        Me.Controls.Add(Me.lblTPrev)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.VPrev)
        Me.Controls.Add(Me.lbl0Test1)
        Me.Controls.Add(Me.ChangePrev)
        Me.Controls.Add(Me.lbl0Prev)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TechnicalSettings)
        Me.Controls.Add(Me.ROC)
        Me.Menu = Me.MainMenu1
        Me.Name = "ReviewParms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Problem description"
        Me.TechnicalSettings.ResumeLayout(False)
        Me.InitialValues.ResumeLayout(False)
        Me.RGeneratedInits.ResumeLayout(False)
        Me.IO.ResumeLayout(False)
        Me.ROC.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
