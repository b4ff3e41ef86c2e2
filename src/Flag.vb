Public Class Flag

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        ' Setting DialogResult closes the modal dialog.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
