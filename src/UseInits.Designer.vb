<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UseInits
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents myowninits As System.Windows.Forms.Button
    Friend WithEvents Rgen As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Rgen = New System.Windows.Forms.Button
        Me.myowninits = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()

        '
        'Rgen
        '
        Me.Rgen.BackColor = System.Drawing.SystemColors.Desktop
        Me.Rgen.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Rgen.Location = New System.Drawing.Point(48, 48)
        Me.Rgen.Name = "Rgen"
        Me.Rgen.Size = New System.Drawing.Size(184, 48)
        Me.Rgen.TabIndex = 1
        Me.Rgen.Text = "Run Gibbs sampler with R-generated initial values >>"
        '
        'myowninits
        '
        Me.myowninits.BackColor = System.Drawing.SystemColors.Desktop
        Me.myowninits.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.myowninits.Location = New System.Drawing.Point(48, 120)
        Me.myowninits.Name = "myowninits"
        Me.myowninits.Size = New System.Drawing.Size(184, 48)
        Me.myowninits.TabIndex = 2
        Me.myowninits.Text = "Enter my own initial values for all chains >>"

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
        'UseInits
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(288, 197)
        Me.Controls.Add(Me.myowninits)
        Me.Controls.Add(Me.Rgen)
        Me.Menu = Me.MainMenu1
        Me.Name = "UseInits"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Markov Chain(s) starting values"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
