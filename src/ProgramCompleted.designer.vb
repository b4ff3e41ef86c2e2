<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgramCompleted
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ProgramCompleted))
        Me.GrpLogfiles = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextLog = New System.Windows.Forms.LinkLabel()
        Me.ODC = New System.Windows.Forms.LinkLabel()
        Me.MainLog = New System.Windows.Forms.LinkLabel()
        Me.Ok = New System.Windows.Forms.Button()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.GrpSensSpec = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SensSpecCoords = New System.Windows.Forms.LinkLabel()
        Me.ROCtxt = New System.Windows.Forms.LinkLabel()
        Me.ROCplot = New System.Windows.Forms.LinkLabel()
        Me.GrpOthers = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblLRatios = New System.Windows.Forms.Label()
        Me.lblPredictive = New System.Windows.Forms.Label()
        Me.LRatios = New System.Windows.Forms.LinkLabel()
        Me.PredictiveValues = New System.Windows.Forms.LinkLabel()
        Me.PrevPcnt = New System.Windows.Forms.LinkLabel()
        Me.PrevPcntNA = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LJ = New System.Windows.Forms.LinkLabel()
        Me.panelTrap060 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblThisPkg = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GrpLogfiles.SuspendLayout()
        Me.GrpSensSpec.SuspendLayout()
        Me.GrpOthers.SuspendLayout()
        Me.panelTrap060.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpLogfiles
        '
        Me.GrpLogfiles.Controls.Add(Me.Label4)
        Me.GrpLogfiles.Controls.Add(Me.Label1)
        Me.GrpLogfiles.Controls.Add(Me.Label2)
        Me.GrpLogfiles.Controls.Add(Me.TextLog)
        Me.GrpLogfiles.Controls.Add(Me.ODC)
        Me.GrpLogfiles.Controls.Add(Me.MainLog)
        Me.GrpLogfiles.Location = New System.Drawing.Point(24, 48)
        Me.GrpLogfiles.Name = "GrpLogfiles"
        Me.GrpLogfiles.Size = New System.Drawing.Size(224, 280)
        Me.GrpLogfiles.TabIndex = 1
        Me.GrpLogfiles.TabStop = False
        Me.GrpLogfiles.Text = "Log files"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label4.Location = New System.Drawing.Point(8, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "WinBUGS text output file"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Main Log file"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label2.Location = New System.Drawing.Point(8, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "WinBUGS ODC output file"
        '
        'TextLog
        '
        Me.TextLog.LinkColor = System.Drawing.Color.DarkCyan
        Me.TextLog.Location = New System.Drawing.Point(16, 216)
        Me.TextLog.Name = "TextLog"
        Me.TextLog.Size = New System.Drawing.Size(192, 48)
        Me.TextLog.TabIndex = 3
        Me.TextLog.TabStop = True
        Me.TextLog.Text = "fhj"
        '
        'ODC
        '
        Me.ODC.LinkColor = System.Drawing.Color.DarkCyan
        Me.ODC.Location = New System.Drawing.Point(16, 136)
        Me.ODC.Name = "ODC"
        Me.ODC.Size = New System.Drawing.Size(192, 48)
        Me.ODC.TabIndex = 2
        Me.ODC.TabStop = True
        Me.ODC.Text = "fhj"
        '
        'MainLog
        '
        Me.MainLog.LinkColor = System.Drawing.Color.DarkCyan
        Me.MainLog.Location = New System.Drawing.Point(16, 56)
        Me.MainLog.Name = "MainLog"
        Me.MainLog.Size = New System.Drawing.Size(192, 48)
        Me.MainLog.TabIndex = 1
        Me.MainLog.TabStop = True
        Me.MainLog.Text = "fhj"
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.SystemColors.Desktop
        Me.Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Ok.Location = New System.Drawing.Point(264, 352)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(464, 40)
        Me.Ok.TabIndex = 4
        Me.Ok.Text = "Exit"
        '
        'Label0
        '
        Me.Label0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label0.ForeColor = System.Drawing.Color.Brown
        Me.Label0.Location = New System.Drawing.Point(24, 16)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(216, 23)
        Me.Label0.TabIndex = 3
        Me.Label0.Text = "Output files listed below were written"
        '
        'GrpSensSpec
        '
        Me.GrpSensSpec.Controls.Add(Me.Label6)
        Me.GrpSensSpec.Controls.Add(Me.Label5)
        Me.GrpSensSpec.Controls.Add(Me.Label3)
        Me.GrpSensSpec.Controls.Add(Me.SensSpecCoords)
        Me.GrpSensSpec.Controls.Add(Me.ROCtxt)
        Me.GrpSensSpec.Controls.Add(Me.ROCplot)
        Me.GrpSensSpec.Location = New System.Drawing.Point(264, 48)
        Me.GrpSensSpec.Name = "GrpSensSpec"
        Me.GrpSensSpec.Size = New System.Drawing.Size(224, 280)
        Me.GrpSensSpec.TabIndex = 2
        Me.GrpSensSpec.TabStop = False
        Me.GrpSensSpec.Text = "Continuous Test Sensitivity & Specificity Estimates"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label6.Location = New System.Drawing.Point(8, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 24)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Sensitivity and Specificity estimates for selected scores"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "ROC curve"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label3.Location = New System.Drawing.Point(8, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Detailed list of ROC curve coordinates"
        '
        'SensSpecCoords
        '
        Me.SensSpecCoords.LinkColor = System.Drawing.Color.DarkCyan
        Me.SensSpecCoords.Location = New System.Drawing.Point(16, 216)
        Me.SensSpecCoords.Name = "SensSpecCoords"
        Me.SensSpecCoords.Size = New System.Drawing.Size(192, 48)
        Me.SensSpecCoords.TabIndex = 3
        '
        'ROCtxt
        '
        Me.ROCtxt.LinkColor = System.Drawing.Color.DarkCyan
        Me.ROCtxt.Location = New System.Drawing.Point(16, 136)
        Me.ROCtxt.Name = "ROCtxt"
        Me.ROCtxt.Size = New System.Drawing.Size(192, 48)
        Me.ROCtxt.TabIndex = 2
        '
        'ROCplot
        '
        Me.ROCplot.LinkColor = System.Drawing.Color.DarkCyan
        Me.ROCplot.Location = New System.Drawing.Point(16, 56)
        Me.ROCplot.Name = "ROCplot"
        Me.ROCplot.Size = New System.Drawing.Size(192, 48)
        Me.ROCplot.TabIndex = 1
        '
        'GrpOthers
        '
        Me.GrpOthers.Controls.Add(Me.Label9)
        Me.GrpOthers.Controls.Add(Me.lblLRatios)
        Me.GrpOthers.Controls.Add(Me.lblPredictive)
        Me.GrpOthers.Controls.Add(Me.LRatios)
        Me.GrpOthers.Controls.Add(Me.PredictiveValues)
        Me.GrpOthers.Controls.Add(Me.PrevPcnt)
        Me.GrpOthers.Controls.Add(Me.PrevPcntNA)
        Me.GrpOthers.Location = New System.Drawing.Point(504, 48)
        Me.GrpOthers.Name = "GrpOthers"
        Me.GrpOthers.Size = New System.Drawing.Size(224, 280)
        Me.GrpOthers.TabIndex = 3
        Me.GrpOthers.TabStop = False
        Me.GrpOthers.Text = "Others"
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label9.Location = New System.Drawing.Point(8, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 16)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Prevalence percentages"
        '
        'lblLRatios
        '
        Me.lblLRatios.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblLRatios.Location = New System.Drawing.Point(8, 192)
        Me.lblLRatios.Name = "lblLRatios"
        Me.lblLRatios.Size = New System.Drawing.Size(200, 16)
        Me.lblLRatios.TabIndex = 6
        Me.lblLRatios.Text = "Likelihood Ratios"
        '
        'lblPredictive
        '
        Me.lblPredictive.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblPredictive.Location = New System.Drawing.Point(8, 112)
        Me.lblPredictive.Name = "lblPredictive"
        Me.lblPredictive.Size = New System.Drawing.Size(200, 16)
        Me.lblPredictive.TabIndex = 5
        Me.lblPredictive.Text = "Predictive values"
        '
        'LRatios
        '
        Me.LRatios.LinkColor = System.Drawing.Color.DarkCyan
        Me.LRatios.Location = New System.Drawing.Point(16, 216)
        Me.LRatios.Name = "LRatios"
        Me.LRatios.Size = New System.Drawing.Size(192, 48)
        Me.LRatios.TabIndex = 3
        '
        'PredictiveValues
        '
        Me.PredictiveValues.LinkColor = System.Drawing.Color.DarkCyan
        Me.PredictiveValues.Location = New System.Drawing.Point(16, 136)
        Me.PredictiveValues.Name = "PredictiveValues"
        Me.PredictiveValues.Size = New System.Drawing.Size(192, 48)
        Me.PredictiveValues.TabIndex = 2
        '
        'PrevPcnt
        '
        Me.PrevPcnt.LinkColor = System.Drawing.Color.DarkCyan
        Me.PrevPcnt.Location = New System.Drawing.Point(16, 56)
        Me.PrevPcnt.Name = "PrevPcnt"
        Me.PrevPcnt.Size = New System.Drawing.Size(192, 48)
        Me.PrevPcnt.TabIndex = 1
        '
        'PrevPcntNA
        '
        Me.PrevPcntNA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrevPcntNA.ForeColor = System.Drawing.SystemColors.GrayText
        Me.PrevPcntNA.Location = New System.Drawing.Point(16, 56)
        Me.PrevPcntNA.Name = "PrevPcntNA"
        Me.PrevPcntNA.Size = New System.Drawing.Size(192, 48)
        Me.PrevPcntNA.TabIndex = 16
        Me.PrevPcntNA.Text = "N/A: estimated individual probabilites of being disease positive were not monitored"
        Me.PrevPcntNA.Visible = False
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Brown
        Me.Label10.Location = New System.Drawing.Point(24, 352)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(168, 16)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Find more Bayesian Software at:"
        '
        'LJ
        '
        Me.LJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LJ.Location = New System.Drawing.Point(24, 368)
        Me.LJ.Name = "LJ"
        Me.LJ.Size = New System.Drawing.Size(240, 24)
        Me.LJ.TabIndex = 5
        Me.LJ.TabStop = True
        Me.LJ.Text = "www.bayes-software.example"
        '
        'panelTrap060
        '
        Me.panelTrap060.BackColor = System.Drawing.Color.LightBlue
        Me.panelTrap060.Controls.Add(Me.PictureBox1)
        Me.panelTrap060.Controls.Add(Me.Label7)
        Me.panelTrap060.Controls.Add(Me.lblThisPkg)
        Me.panelTrap060.Controls.Add(Me.Label8)
        Me.panelTrap060.Controls.Add(Me.Label11)
        Me.panelTrap060.Location = New System.Drawing.Point(24, 424)
        Me.panelTrap060.Name = "panelTrap060"
        Me.panelTrap060.Size = New System.Drawing.Size(704, 162)
        Me.panelTrap060.TabIndex = 16
        Me.panelTrap060.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(504, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(152, 136)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(32, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(408, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "please reinstall WinBUGS in a directory where you have write permission."
        '
        'lblThisPkg
        '
        Me.lblThisPkg.Location = New System.Drawing.Point(32, 88)
        Me.lblThisPkg.Name = "lblThisPkg"
        Me.lblThisPkg.Size = New System.Drawing.Size(416, 16)
        Me.lblThisPkg.TabIndex = 11
        Me.lblThisPkg.Text = "this.package.name"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Impact", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Brown
        Me.Label8.Location = New System.Drawing.Point(32, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(416, 32)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Trap 060 WinBUGS error message"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(32, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(416, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "To avoid this Trap #060 message the next time you run"
        '
        'ProgramCompleted
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(754, 623)
        Me.Controls.Add(Me.panelTrap060)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LJ)
        Me.Controls.Add(Me.GrpOthers)
        Me.Controls.Add(Me.GrpSensSpec)
        Me.Controls.Add(Me.Label0)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.GrpLogfiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ProgramCompleted"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Program Completed"
        Me.GrpLogfiles.ResumeLayout(False)
        Me.GrpSensSpec.ResumeLayout(False)
        Me.GrpOthers.ResumeLayout(False)
        Me.panelTrap060.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents GrpLogfiles As System.Windows.Forms.GroupBox
    Friend WithEvents MainLog As System.Windows.Forms.LinkLabel
    Friend WithEvents ODC As System.Windows.Forms.LinkLabel
    Friend WithEvents TextLog As System.Windows.Forms.LinkLabel
    Friend WithEvents GrpSensSpec As System.Windows.Forms.GroupBox
    Friend WithEvents SensSpecCoords As System.Windows.Forms.LinkLabel
    Friend WithEvents ROCtxt As System.Windows.Forms.LinkLabel
    Friend WithEvents ROCplot As System.Windows.Forms.LinkLabel
    Friend WithEvents GrpOthers As System.Windows.Forms.GroupBox
    Friend WithEvents LRatios As System.Windows.Forms.LinkLabel
    Friend WithEvents PredictiveValues As System.Windows.Forms.LinkLabel
    Friend WithEvents PrevPcnt As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LJ As System.Windows.Forms.LinkLabel
    Friend WithEvents lblLRatios As System.Windows.Forms.Label
    Friend WithEvents lblPredictive As System.Windows.Forms.Label
    Friend WithEvents PrevPcntNA As System.Windows.Forms.Label
    Friend WithEvents panelTrap060 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblThisPkg As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
