<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErrorMsg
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

    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents lblMainOutputFile As System.Windows.Forms.Label
    Friend WithEvents MainOutputFile As System.Windows.Forms.LinkLabel
    Friend WithEvents lblLogfile As System.Windows.Forms.Label
    Friend WithEvents logfile As System.Windows.Forms.LinkLabel
    Friend WithEvents Ok As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ErrorLabel = New System.Windows.Forms.Label
        Me.lblMainOutputFile = New System.Windows.Forms.Label
        Me.MainOutputFile = New System.Windows.Forms.LinkLabel
        Me.lblLogfile = New System.Windows.Forms.Label
        Me.logfile = New System.Windows.Forms.LinkLabel
        Me.Ok = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrorLabel.ForeColor = System.Drawing.Color.Red
        Me.ErrorLabel.Location = New System.Drawing.Point(24, 16)
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ErrorLabel.Size = New System.Drawing.Size(464, 40)
        Me.ErrorLabel.TabIndex = 0
        Me.ErrorLabel.Text = "The run ended with an error. Please look at the files below to find out what went wrong."
        '
        'lblMainOutputFile
        '
        Me.lblMainOutputFile.Location = New System.Drawing.Point(24, 64)
        Me.lblMainOutputFile.Name = "lblMainOutputFile"
        Me.lblMainOutputFile.Size = New System.Drawing.Size(464, 16)
        Me.lblMainOutputFile.TabIndex = 1
        Me.lblMainOutputFile.Text = "Main output file"
        '
        'MainOutputFile
        '
        Me.MainOutputFile.Location = New System.Drawing.Point(24, 80)
        Me.MainOutputFile.Name = "MainOutputFile"
        Me.MainOutputFile.Size = New System.Drawing.Size(464, 32)
        Me.MainOutputFile.TabIndex = 2
        Me.MainOutputFile.TabStop = True
        '
        'lblLogfile
        '
        Me.lblLogfile.Location = New System.Drawing.Point(24, 120)
        Me.lblLogfile.Name = "lblLogfile"
        Me.lblLogfile.Size = New System.Drawing.Size(464, 16)
        Me.lblLogfile.TabIndex = 3
        Me.lblLogfile.Text = "Log file"
        '
        'logfile
        '
        Me.logfile.Location = New System.Drawing.Point(24, 136)
        Me.logfile.Name = "logfile"
        Me.logfile.Size = New System.Drawing.Size(464, 32)
        Me.logfile.TabIndex = 4
        Me.logfile.TabStop = True
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.Red
        Me.Ok.Location = New System.Drawing.Point(392, 184)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(96, 40)
        Me.Ok.TabIndex = 5
        Me.Ok.Text = "Exit"
        '
        'ErrorMsg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(512, 240)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.logfile)
        Me.Controls.Add(Me.lblLogfile)
        Me.Controls.Add(Me.MainOutputFile)
        Me.Controls.Add(Me.lblMainOutputFile)
        Me.Controls.Add(Me.ErrorLabel)
        Me.Name = "ErrorMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error"
        Me.ResumeLayout(False)

    End Sub
End Class
