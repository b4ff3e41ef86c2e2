Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LargerValuesInWhichGroup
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
    Private components As IContainer

    Friend WithEvents Go As System.Windows.Forms.Button
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Diseased As System.Windows.Forms.RadioButton
    Friend WithEvents NonDiseased As System.Windows.Forms.RadioButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl = New System.Windows.Forms.Label
        Me.Diseased = New System.Windows.Forms.RadioButton
        Me.NonDiseased = New System.Windows.Forms.RadioButton
        Me.Go = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'lbl
        '
        Me.lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.lbl.Location = New System.Drawing.Point(24, 24)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(328, 56)
        Me.lbl.TabIndex = 0
        '
        'Diseased
        '
        Me.Diseased.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Diseased.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Diseased.Location = New System.Drawing.Point(24, 104)
        Me.Diseased.Name = "Diseased"
        Me.Diseased.Size = New System.Drawing.Size(144, 24)
        Me.Diseased.TabIndex = 1
        Me.Diseased.TabStop = True
        Me.Diseased.Text = "in Diseased group"
        '
        'NonDiseased
        '
        Me.NonDiseased.BackColor = System.Drawing.Color.Gold
        Me.NonDiseased.Location = New System.Drawing.Point(24, 128)
        Me.NonDiseased.Name = "NonDiseased"
        Me.NonDiseased.Size = New System.Drawing.Size(144, 24)
        Me.NonDiseased.TabIndex = 2
        Me.NonDiseased.TabStop = True
        Me.NonDiseased.Text = "in Non Diseased group"
        '
        'Go
        '
        Me.Go.BackColor = System.Drawing.SystemColors.Desktop
        Me.Go.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Go.Location = New System.Drawing.Point(208, 104)
        Me.Go.Name = "Go"
        Me.Go.Size = New System.Drawing.Size(144, 48)
        Me.Go.TabIndex = 3
        Me.Go.Text = "Next >>"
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
        'LargerValuesInWhichGroup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 185)
        Me.Controls.Add(Me.Go)
        Me.Controls.Add(Me.NonDiseased)
        Me.Controls.Add(Me.Diseased)
        Me.Controls.Add(Me.lbl)
        Me.Menu = Me.MainMenu1
        Me.Name = "LargerValuesInWhichGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Diseased vs Non Diseased Continuous test scores"
        Me.ResumeLayout(False)

    End Sub

End Class
