<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Warning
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

    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents [Continue] As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Continue = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.WarningLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Continue
        '
        Me.Continue.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Continue.Location = New System.Drawing.Point(136, 72)
        Me.Continue.Name = "Continue"
        Me.Continue.Size = New System.Drawing.Size(72, 104)
        Me.Continue.TabIndex = 1
        Me.Continue.Text = "Continue >>"
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.Color.Red
        Me.Cancel.Location = New System.Drawing.Point(32, 72)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(72, 104)
        Me.Cancel.TabIndex = 2
        Me.Cancel.Text = "Cancel submission"
        '
        'WarningLabel
        '
        Me.WarningLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(32, 16)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(176, 32)
        Me.WarningLabel.TabIndex = 3
        Me.WarningLabel.Text = "Please confirm job cancellation or continue"
        Me.WarningLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Warning
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(240, 205)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Continue)
        Me.Location = New System.Drawing.Point(50, 50)
        Me.Name = "Warning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Warning"
        Me.ResumeLayout(False)

    End Sub
End Class
