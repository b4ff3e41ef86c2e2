<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingPaths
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

    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RBrowse As System.Windows.Forms.Button
    Friend WithEvents WinBugsBrowse As System.Windows.Forms.Button
    Friend WithEvents R As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WinBugs As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.RBrowse = New System.Windows.Forms.Button()
        Me.WinBugsBrowse = New System.Windows.Forms.Button()
        Me.R = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.WinBugs = New System.Windows.Forms.Label()
        Me.Ok = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.SuspendLayout()
        '
        'RBrowse
        '
        Me.RBrowse.AllowDrop = True
        Me.RBrowse.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RBrowse.Location = New System.Drawing.Point(16, 72)
        Me.RBrowse.Name = "RBrowse"
        Me.RBrowse.Size = New System.Drawing.Size(296, 120)
        Me.RBrowse.TabIndex = 1
        Me.RBrowse.Text = "Drag-and-drop R.exe or Click to browse"
        '
        'WinBugsBrowse
        '
        Me.WinBugsBrowse.AllowDrop = True
        Me.WinBugsBrowse.Location = New System.Drawing.Point(336, 72)
        Me.WinBugsBrowse.Name = "WinBugsBrowse"
        Me.WinBugsBrowse.Size = New System.Drawing.Size(296, 120)
        Me.WinBugsBrowse.TabIndex = 2
        Me.WinBugsBrowse.Text = "Drag-and-drop WinBUGS executable file or Click to browse"
        '
        'R
        '
        Me.R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R.Location = New System.Drawing.Point(16, 208)
        Me.R.Name = "R"
        Me.R.Size = New System.Drawing.Size(296, 32)
        Me.R.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "R  (location of most recent version of R.exe)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(336, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(296, 32)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "WinBugs  (location of most recent version of Winbugs*.exe, version 1.4 or later)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'WinBugs
        '
        Me.WinBugs.Location = New System.Drawing.Point(336, 208)
        Me.WinBugs.Name = "WinBugs"
        Me.WinBugs.Size = New System.Drawing.Size(296, 32)
        Me.WinBugs.TabIndex = 6
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.SystemColors.Desktop
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(16, 280)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(616, 40)
        Me.Ok.TabIndex = 3
        Me.Ok.Text = "Ok >>"
        Me.Ok.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Teal
        Me.Label6.Location = New System.Drawing.Point(16, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(616, 24)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Please enter the following paths"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.MenuItem2.Text = "View Install Instructions (.html)"
        '
        'SettingPaths
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 377)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.WinBugs)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.R)
        Me.Controls.Add(Me.WinBugsBrowse)
        Me.Controls.Add(Me.RBrowse)
        Me.Menu = Me.MainMenu1
        Me.Name = "SettingPaths"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paths to R and WinBugs"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
