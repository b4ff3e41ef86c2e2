''' <summary>
''' Tells the user that the run ended with an error. main fills both links with file paths before
''' showing the form.
''' </summary>
Public Class ErrorMsg

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub MainOutputFile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MainOutputFile.LinkClicked
        ' The link text is a file path, opened with the program registered for its type.
        Process.Start(MainOutputFile.Text)
    End Sub

    Private Sub logfile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles logfile.LinkClicked
        Process.Start(logfile.Text)
    End Sub
End Class
