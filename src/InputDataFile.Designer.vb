<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputDataFile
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

    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents DataFile As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LJ As System.Windows.Forms.LinkLabel
    Friend WithEvents Outfile As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInput As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOutput As System.Windows.Forms.MenuItem
    Friend WithEvents Browse2Input As System.Windows.Forms.MenuItem
    Friend WithEvents Browse2Output As System.Windows.Forms.MenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ViewTempDir As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.DataFile = New System.Windows.Forms.Label
        Me.lblInput = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.LJ = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblOutput = New System.Windows.Forms.Label
        Me.Outfile = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuInput = New System.Windows.Forms.MenuItem
        Me.Browse2Input = New System.Windows.Forms.MenuItem
        Me.mnuOutput = New System.Windows.Forms.MenuItem
        Me.Browse2Output = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Label4 = New System.Windows.Forms.Label
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.ViewTempDir = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'DataFile
        '
        Me.DataFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataFile.ForeColor = System.Drawing.Color.Black
        Me.DataFile.Location = New System.Drawing.Point(16, 56)
        Me.DataFile.Name = "DataFile"
        Me.DataFile.Size = New System.Drawing.Size(616, 32)
        Me.DataFile.TabIndex = 3
        '
        'lblInput
        '
        Me.lblInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblInput.Location = New System.Drawing.Point(8, 32)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(104, 16)
        Me.lblInput.TabIndex = 4
        Me.lblInput.Text = "Input Data File"
        Me.lblInput.Visible = False
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.SystemColors.Desktop
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(8, 176)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(120, 40)
        Me.Ok.TabIndex = 1
        Me.Ok.Text = "Ok >>"
        '
        'LJ
        '
        Me.LJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LJ.Location = New System.Drawing.Point(152, 200)
        Me.LJ.Name = "LJ"
        Me.LJ.Size = New System.Drawing.Size(248, 16)
        Me.LJ.TabIndex = 4
        Me.LJ.TabStop = True
        Me.LJ.Text = "http://www.software.example/bayes/"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Brown
        Me.Label2.Location = New System.Drawing.Point(152, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Find more Bayesian Software at:"
        '
        'lblOutput
        '
        Me.lblOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutput.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblOutput.Location = New System.Drawing.Point(8, 104)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(104, 16)
        Me.lblOutput.TabIndex = 14
        Me.lblOutput.Text = "Output Location"
        Me.lblOutput.Visible = False
        '
        'Outfile
        '
        Me.Outfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Outfile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Outfile.Location = New System.Drawing.Point(16, 128)
        Me.Outfile.Name = "Outfile"
        Me.Outfile.Size = New System.Drawing.Size(616, 32)
        Me.Outfile.TabIndex = 16
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.MenuItem1})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuInput, Me.mnuOutput})
        Me.mnuFile.Text = "&File"
        '
        'mnuInput
        '
        Me.mnuInput.Index = 0
        Me.mnuInput.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Browse2Input})
        Me.mnuInput.Text = "&Input"
        '
        'Browse2Input
        '
        Me.Browse2Input.Index = 0
        Me.Browse2Input.Text = "Browse..."
        '
        'mnuOutput
        '
        Me.mnuOutput.Index = 1
        Me.mnuOutput.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Browse2Output})
        Me.mnuOutput.Text = "&Output"
        '
        'Browse2Output
        '
        Me.Browse2Output.Index = 0
        Me.Browse2Output.Text = "Browse..."
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.ViewTempDir})
        Me.MenuItem1.Text = "Help"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Me.MenuItem2.Text = "View Instructions (.pdf)"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Brown
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(352, 23)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Select Input and Output files through File menu (above)"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.RestoreDirectory = True
        '
        'ViewTempDir
        '
        Me.ViewTempDir.Index = 1
        Me.ViewTempDir.Text = "Where are temporary files saved?"
        '
        'InputDataFile
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.ClientSize = New System.Drawing.Size(648, 240)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Outfile)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LJ)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.lblInput)
        Me.Controls.Add(Me.DataFile)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.SteelBlue
        Me.Menu = Me.MainMenu1
        Me.Name = "InputDataFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Input/Output Files"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
End Class
