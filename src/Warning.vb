''' <summary>
''' Warning dialog whose two buttons close it by assigning DialogResult, which ends a modal form and
''' becomes its ShowDialog return value: Cancel from one button, Retry from the other.
''' </summary>
Public Class Warning

    ''' <summary>
    ''' Set this before the form is shown, because only the Load handler reads it to relabel the
    ''' continue button.
    ''' </summary>
    Public ReviewingParms As Boolean = False

    Private Sub Warning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ReviewingParms Then [Continue].Text = "Back to problem description reviewal >>"
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles [Continue].Click
        ' Retry, not OK, is the result that signals continuing.
        DialogResult = Windows.Forms.DialogResult.Retry
    End Sub
End Class
