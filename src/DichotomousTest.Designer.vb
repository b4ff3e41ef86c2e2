Partial Public Class DichotomousTest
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TestLabel As System.Windows.Forms.Label
    Friend WithEvents SensAlpha As System.Windows.Forms.TextBox
    Friend WithEvents NextTest As System.Windows.Forms.Button
    Friend WithEvents momentstoparmsSens As System.Windows.Forms.Button
    Friend WithEvents momentstoparmsSpec As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DiagnosticTestLabel As System.Windows.Forms.TextBox
    Friend WithEvents SensBeta As System.Windows.Forms.TextBox
    Friend WithEvents SpecAlpha As System.Windows.Forms.TextBox
    Friend WithEvents SpecBeta As System.Windows.Forms.TextBox
    Friend WithEvents lblPreviousTests As System.Windows.Forms.Label
    Friend WithEvents instructions As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents WhichPrevious As System.Windows.Forms.ListBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.instructions = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TestLabel = New System.Windows.Forms.Label
        Me.DiagnosticTestLabel = New System.Windows.Forms.TextBox
        Me.SensAlpha = New System.Windows.Forms.TextBox
        Me.SensBeta = New System.Windows.Forms.TextBox
        Me.SpecAlpha = New System.Windows.Forms.TextBox
        Me.SpecBeta = New System.Windows.Forms.TextBox
        Me.NextTest = New System.Windows.Forms.Button
        Me.momentstoparmsSens = New System.Windows.Forms.Button
        Me.momentstoparmsSpec = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.WhichPrevious = New System.Windows.Forms.ListBox
        Me.lblPreviousTests = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'instructions
        '
        Me.instructions.Location = New System.Drawing.Point(24, 24)
        Me.instructions.Name = "instructions"
        Me.instructions.Size = New System.Drawing.Size(248, 32)
        Me.instructions.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Sensitivity beta parameters"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Specificity beta parameters"
        '
        'TestLabel
        '
        Me.TestLabel.Location = New System.Drawing.Point(24, 168)
        Me.TestLabel.Name = "TestLabel"
        Me.TestLabel.Size = New System.Drawing.Size(112, 24)
        Me.TestLabel.TabIndex = 4
        Me.TestLabel.Text = "Test label (optional)"
        '
        'DiagnosticTestLabel
        '
        Me.DiagnosticTestLabel.Location = New System.Drawing.Point(144, 168)
        Me.DiagnosticTestLabel.Name = "DiagnosticTestLabel"
        Me.DiagnosticTestLabel.Size = New System.Drawing.Size(304, 20)
        Me.DiagnosticTestLabel.TabIndex = 5
        Me.DiagnosticTestLabel.Text = ""
        '
        'SensAlpha
        '
        Me.SensAlpha.Location = New System.Drawing.Point(184, 80)
        Me.SensAlpha.Name = "SensAlpha"
        Me.SensAlpha.Size = New System.Drawing.Size(72, 20)
        Me.SensAlpha.TabIndex = 1
        Me.SensAlpha.Text = ""
        '
        'SensBeta
        '
        Me.SensBeta.Location = New System.Drawing.Point(272, 80)
        Me.SensBeta.Name = "SensBeta"
        Me.SensBeta.Size = New System.Drawing.Size(72, 20)
        Me.SensBeta.TabIndex = 2
        Me.SensBeta.Text = ""
        '
        'SpecAlpha
        '
        Me.SpecAlpha.Location = New System.Drawing.Point(184, 128)
        Me.SpecAlpha.Name = "SpecAlpha"
        Me.SpecAlpha.Size = New System.Drawing.Size(72, 20)
        Me.SpecAlpha.TabIndex = 3
        Me.SpecAlpha.Text = ""
        '
        'SpecBeta
        '
        Me.SpecBeta.Location = New System.Drawing.Point(272, 128)
        Me.SpecBeta.Name = "SpecBeta"
        Me.SpecBeta.Size = New System.Drawing.Size(72, 20)
        Me.SpecBeta.TabIndex = 4
        Me.SpecBeta.Text = ""
        '
        'NextTest
        '
        Me.NextTest.BackColor = System.Drawing.SystemColors.Desktop
        Me.NextTest.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.NextTest.Location = New System.Drawing.Point(256, 216)
        Me.NextTest.Name = "NextTest"
        Me.NextTest.Size = New System.Drawing.Size(192, 32)
        Me.NextTest.TabIndex = 6
        '
        'momentstoparmsSens
        '
        Me.momentstoparmsSens.BackColor = System.Drawing.Color.SandyBrown
        Me.momentstoparmsSens.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.momentstoparmsSens.Location = New System.Drawing.Point(360, 80)
        Me.momentstoparmsSens.Name = "momentstoparmsSens"
        Me.momentstoparmsSens.Size = New System.Drawing.Size(88, 24)
        Me.momentstoparmsSens.TabIndex = 11
        Me.momentstoparmsSens.TabStop = False
        Me.momentstoparmsSens.Text = "(m,s) <-> (a,b)"
        '
        'momentstoparmsSpec
        '
        Me.momentstoparmsSpec.BackColor = System.Drawing.Color.SandyBrown
        Me.momentstoparmsSpec.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.momentstoparmsSpec.Location = New System.Drawing.Point(360, 128)
        Me.momentstoparmsSpec.Name = "momentstoparmsSpec"
        Me.momentstoparmsSpec.Size = New System.Drawing.Size(88, 24)
        Me.momentstoparmsSpec.TabIndex = 12
        Me.momentstoparmsSpec.TabStop = False
        Me.momentstoparmsSpec.Text = "(m,s) <-> (a,b)"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label4.Location = New System.Drawing.Point(232, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "a"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.Location = New System.Drawing.Point(320, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "b"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WhichPrevious
        '
        Me.WhichPrevious.Location = New System.Drawing.Point(24, 216)
        Me.WhichPrevious.Name = "WhichPrevious"
        Me.WhichPrevious.Size = New System.Drawing.Size(208, 69)
        Me.WhichPrevious.TabIndex = 17
        Me.WhichPrevious.TabStop = False
        Me.WhichPrevious.Visible = False
        '
        'lblPreviousTests
        '
        Me.lblPreviousTests.Location = New System.Drawing.Point(24, 200)
        Me.lblPreviousTests.Name = "lblPreviousTests"
        Me.lblPreviousTests.Size = New System.Drawing.Size(208, 16)
        Me.lblPreviousTests.TabIndex = 18
        Me.lblPreviousTests.Text = "Tests previously used:"
        Me.lblPreviousTests.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label3.Location = New System.Drawing.Point(232, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "a"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label5.Location = New System.Drawing.Point(320, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "b"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'DichotomousTest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(464, 301)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPreviousTests)
        Me.Controls.Add(Me.WhichPrevious)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.momentstoparmsSpec)
        Me.Controls.Add(Me.momentstoparmsSens)
        Me.Controls.Add(Me.NextTest)
        Me.Controls.Add(Me.SpecBeta)
        Me.Controls.Add(Me.SpecAlpha)
        Me.Controls.Add(Me.SensBeta)
        Me.Controls.Add(Me.SensAlpha)
        Me.Controls.Add(Me.DiagnosticTestLabel)
        Me.Controls.Add(Me.TestLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.instructions)
        Me.Location = New System.Drawing.Point(50, 50)
        Me.Menu = Me.MainMenu1
        Me.Name = "DichotomousTest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dichotomous diagnostic test description"
        Me.ResumeLayout(False)

    End Sub

End Class
