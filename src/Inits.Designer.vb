<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inits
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.toplabel = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.s1 = New System.Windows.Forms.TextBox
        Me.lblSpec = New System.Windows.Forms.Label
        Me.lblSens = New System.Windows.Forms.Label
        Me.prev = New System.Windows.Forms.TextBox
        Me.test2label = New System.Windows.Forms.Label
        Me.test1label = New System.Windows.Forms.Label
        Me.dtest2 = New System.Windows.Forms.Label
        Me.dtest1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.c1 = New System.Windows.Forms.TextBox
        Me.s2 = New System.Windows.Forms.TextBox
        Me.c2 = New System.Windows.Forms.TextBox
        Me.ContinuousTestBox = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.nonprevsd = New System.Windows.Forms.TextBox
        Me.nonprevmean = New System.Windows.Forms.TextBox
        Me.prevsd = New System.Windows.Forms.TextBox
        Me.prevmean = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ContinuousTestBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'toplabel
        '
        Me.toplabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.OrangeRed
        Me.toplabel.Location = New System.Drawing.Point(24, 24)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(280, 32)
        Me.toplabel.TabIndex = 0
        Me.toplabel.Text = "Enter initial values for each node below"
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.SystemColors.Desktop
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(24, 304)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(264, 40)
        Me.Ok.TabIndex = 7
        Me.Ok.Text = "Next >>"
        '
        's1
        '
        Me.s1.BackColor = System.Drawing.SystemColors.Window
        Me.s1.Location = New System.Drawing.Point(112, 192)
        Me.s1.Name = "s1"
        Me.s1.Size = New System.Drawing.Size(72, 20)
        Me.s1.TabIndex = 3
        Me.s1.Text = ""
        Me.s1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSpec
        '
        Me.lblSpec.Location = New System.Drawing.Point(216, 176)
        Me.lblSpec.Name = "lblSpec"
        Me.lblSpec.Size = New System.Drawing.Size(64, 16)
        Me.lblSpec.TabIndex = 25
        Me.lblSpec.Text = "specificity"
        Me.lblSpec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSens
        '
        Me.lblSens.Location = New System.Drawing.Point(120, 176)
        Me.lblSens.Name = "lblSens"
        Me.lblSens.Size = New System.Drawing.Size(64, 16)
        Me.lblSens.TabIndex = 24
        Me.lblSens.Text = "sensitivity"
        Me.lblSens.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'prev
        '
        Me.prev.BackColor = System.Drawing.SystemColors.Window
        Me.prev.Location = New System.Drawing.Point(104, 56)
        Me.prev.Name = "prev"
        Me.prev.Size = New System.Drawing.Size(72, 20)
        Me.prev.TabIndex = 1
        Me.prev.Text = ""
        Me.prev.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'test2label
        '
        Me.test2label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test2label.Location = New System.Drawing.Point(24, 264)
        Me.test2label.Name = "test2label"
        Me.test2label.Size = New System.Drawing.Size(240, 16)
        Me.test2label.TabIndex = 19
        '
        'test1label
        '
        Me.test1label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test1label.Location = New System.Drawing.Point(24, 216)
        Me.test1label.Name = "test1label"
        Me.test1label.Size = New System.Drawing.Size(240, 16)
        Me.test1label.TabIndex = 17
        '
        'dtest2
        '
        Me.dtest2.Location = New System.Drawing.Point(24, 240)
        Me.dtest2.Name = "dtest2"
        Me.dtest2.Size = New System.Drawing.Size(80, 24)
        Me.dtest2.TabIndex = 14
        Me.dtest2.Text = "Dichotomous test 2"
        Me.dtest2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dtest1
        '
        Me.dtest1.Location = New System.Drawing.Point(24, 192)
        Me.dtest1.Name = "dtest1"
        Me.dtest1.Size = New System.Drawing.Size(80, 24)
        Me.dtest1.TabIndex = 11
        Me.dtest1.Text = "Dichotomous test 1"
        Me.dtest1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Prevalence"
        '
        'c1
        '
        Me.c1.Location = New System.Drawing.Point(208, 192)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(72, 20)
        Me.c1.TabIndex = 4
        Me.c1.Text = ""
        Me.c1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        's2
        '
        Me.s2.BackColor = System.Drawing.SystemColors.Window
        Me.s2.Location = New System.Drawing.Point(112, 240)
        Me.s2.Name = "s2"
        Me.s2.Size = New System.Drawing.Size(72, 20)
        Me.s2.TabIndex = 5
        Me.s2.Text = ""
        Me.s2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'c2
        '
        Me.c2.Location = New System.Drawing.Point(208, 240)
        Me.c2.Name = "c2"
        Me.c2.Size = New System.Drawing.Size(72, 20)
        Me.c2.TabIndex = 6
        Me.c2.Text = ""
        Me.c2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContinuousTestBox
        '
        Me.ContinuousTestBox.Controls.Add(Me.Label5)
        Me.ContinuousTestBox.Controls.Add(Me.Label1)
        Me.ContinuousTestBox.Controls.Add(Me.nonprevsd)
        Me.ContinuousTestBox.Controls.Add(Me.nonprevmean)
        Me.ContinuousTestBox.Controls.Add(Me.prevsd)
        Me.ContinuousTestBox.Controls.Add(Me.prevmean)
        Me.ContinuousTestBox.Controls.Add(Me.Label4)
        Me.ContinuousTestBox.Controls.Add(Me.Label3)
        Me.ContinuousTestBox.Location = New System.Drawing.Point(16, 80)
        Me.ContinuousTestBox.Name = "ContinuousTestBox"
        Me.ContinuousTestBox.Size = New System.Drawing.Size(288, 88)
        Me.ContinuousTestBox.TabIndex = 2
        Me.ContinuousTestBox.TabStop = False
        Me.ContinuousTestBox.Text = "Continuous test score"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(232, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "s.d."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Location = New System.Drawing.Point(120, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "mean"
        '
        'nonprevsd
        '
        Me.nonprevsd.BackColor = System.Drawing.SystemColors.Window
        Me.nonprevsd.Location = New System.Drawing.Point(200, 58)
        Me.nonprevsd.Name = "nonprevsd"
        Me.nonprevsd.Size = New System.Drawing.Size(72, 20)
        Me.nonprevsd.TabIndex = 4
        Me.nonprevsd.Text = ""
        Me.nonprevsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nonprevmean
        '
        Me.nonprevmean.BackColor = System.Drawing.SystemColors.Window
        Me.nonprevmean.Location = New System.Drawing.Point(120, 58)
        Me.nonprevmean.Name = "nonprevmean"
        Me.nonprevmean.Size = New System.Drawing.Size(72, 20)
        Me.nonprevmean.TabIndex = 3
        Me.nonprevmean.Text = ""
        Me.nonprevmean.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'prevsd
        '
        Me.prevsd.BackColor = System.Drawing.SystemColors.Window
        Me.prevsd.Location = New System.Drawing.Point(200, 34)
        Me.prevsd.Name = "prevsd"
        Me.prevsd.Size = New System.Drawing.Size(72, 20)
        Me.prevsd.TabIndex = 2
        Me.prevsd.Text = ""
        Me.prevsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'prevmean
        '
        Me.prevmean.BackColor = System.Drawing.SystemColors.Window
        Me.prevmean.Location = New System.Drawing.Point(120, 34)
        Me.prevmean.Name = "prevmean"
        Me.prevmean.Size = New System.Drawing.Size(72, 20)
        Me.prevmean.TabIndex = 1
        Me.prevmean.Text = ""
        Me.prevmean.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Gold
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(272, 24)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Non Diseased group"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(8, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(272, 24)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Diseased group"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'Inits
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(320, 405)
        Me.Controls.Add(Me.ContinuousTestBox)
        Me.Controls.Add(Me.c2)
        Me.Controls.Add(Me.s2)
        Me.Controls.Add(Me.c1)
        Me.Controls.Add(Me.s1)
        Me.Controls.Add(Me.lblSpec)
        Me.Controls.Add(Me.lblSens)
        Me.Controls.Add(Me.prev)
        Me.Controls.Add(Me.test2label)
        Me.Controls.Add(Me.test1label)
        Me.Controls.Add(Me.dtest2)
        Me.Controls.Add(Me.dtest1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.toplabel)
        Me.Menu = Me.MainMenu1
        Me.Name = "Inits"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gibbs sampler initial state"
        Me.ContinuousTestBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents s1 As System.Windows.Forms.TextBox
    Friend WithEvents prev As System.Windows.Forms.TextBox
    Friend WithEvents test2label As System.Windows.Forms.Label
    Friend WithEvents test1label As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents c1 As System.Windows.Forms.TextBox
    Friend WithEvents s2 As System.Windows.Forms.TextBox
    Friend WithEvents c2 As System.Windows.Forms.TextBox
    Friend WithEvents dtest2 As System.Windows.Forms.Label
    Friend WithEvents dtest1 As System.Windows.Forms.Label
    Friend WithEvents ContinuousTestBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents prevmean As System.Windows.Forms.TextBox
    Friend WithEvents prevsd As System.Windows.Forms.TextBox
    Friend WithEvents nonprevmean As System.Windows.Forms.TextBox
    Friend WithEvents nonprevsd As System.Windows.Forms.TextBox
    Friend WithEvents lblSpec As System.Windows.Forms.Label
    Friend WithEvents lblSens As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
End Class
