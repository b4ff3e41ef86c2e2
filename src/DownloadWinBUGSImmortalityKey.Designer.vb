<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DownloadWinBUGSImmortalityKey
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

    Friend WithEvents KeyLabel As System.Windows.Forms.Label
    Friend WithEvents Instructions As System.Windows.Forms.LinkLabel
    Friend WithEvents Ok As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.KeyLabel = New System.Windows.Forms.Label
        Me.Instructions = New System.Windows.Forms.LinkLabel
        Me.Ok = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'KeyLabel
        '
        Me.KeyLabel.Location = New System.Drawing.Point(24, 16)
        Me.KeyLabel.Name = "KeyLabel"
        Me.KeyLabel.Size = New System.Drawing.Size(400, 64)
        Me.KeyLabel.TabIndex = 0
        Me.KeyLabel.Text = "WinBUGS needs its immortality key installed before it can run this analysis. " & _
            "Please install the key as the installation instructions explain, then run the analysis again."
        '
        'Instructions
        '
        Me.Instructions.Location = New System.Drawing.Point(24, 88)
        Me.Instructions.Name = "Instructions"
        Me.Instructions.Size = New System.Drawing.Size(400, 24)
        Me.Instructions.TabIndex = 1
        Me.Instructions.TabStop = True
        Me.Instructions.Text = "Installation instructions"
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Ok.Location = New System.Drawing.Point(328, 128)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(96, 40)
        Me.Ok.TabIndex = 2
        Me.Ok.Text = "Ok"
        '
        'DownloadWinBUGSImmortalityKey
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 184)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.Instructions)
        Me.Controls.Add(Me.KeyLabel)
        Me.Name = "DownloadWinBUGSImmortalityKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinBUGS immortality key"
        Me.ResumeLayout(False)

    End Sub
End Class
