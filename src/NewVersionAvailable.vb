''' <summary>
''' Dialog announcing a newer release, filled on load from MoreRecentVersion and Pkg, with links
''' that open Pkg.Webpage and Pkg.ChangeLog. Close returns Abort. The ignore button returns Ignore,
''' and when IgnoreThisVersion is checked it first records MoreRecentVersion in the
''' Outfile.DoNotAskMeAgain file.
''' </summary>
Public Class NewVersionAvailable

    Private Sub Ignore4TheMoment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ignore4TheMoment.Click

        If IgnoreThisVersion.Checked = True Then
            ' Append creates the file if it is absent and keeps earlier lines, so each ignored
            ' version adds one line.
            FileOpen(1, Outfile.DoNotAskMeAgain, OpenMode.Append)
            PrintLine(1, MoreRecentVersion)
            FileClose(1)
        End If

        ' Setting DialogResult closes the dialog when it is shown modally.
        Me.DialogResult = DialogResult.Ignore

    End Sub

    Private Sub NewVersionAvailable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblVersion.Text = "Version " + MoreRecentVersion + " of " + Pkg.Name
        LJWebsite.Text = Pkg.Webpage

    End Sub

    Private Sub LJWebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LJWebsite.LinkClicked
        System.Diagnostics.Process.Start(Pkg.Webpage)
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.Abort
    End Sub

    Private Sub link2ChangeLog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link2ChangeLog.LinkClicked
        System.Diagnostics.Process.Start(Pkg.ChangeLog)
    End Sub
End Class
