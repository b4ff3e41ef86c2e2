<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Flag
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

    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl
        '
        Me.lbl.Location = New System.Drawing.Point(24, 16)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(336, 96)
        Me.lbl.TabIndex = 1
        Me.lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Ok.Location = New System.Drawing.Point(288, 128)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(72, 32)
        Me.Ok.TabIndex = 0
        Me.Ok.Text = "Ok"
        '
        'Flag
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(384, 176)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.lbl)
        Me.Name = "Flag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Flag"
        Me.ResumeLayout(False)

    End Sub
End Class
