''' <summary>
''' Tells the user that WinBUGS needs its immortality key before it can run this analysis, and
''' points to the install instructions.
''' </summary>
Public Class DownloadWinBUGSImmortalityKey

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Instructions_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Instructions.LinkClicked
        Process.Start(InstallInstructions)
    End Sub
End Class
