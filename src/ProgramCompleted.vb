' Completion dialog whose link labels each open the path or address in their own text through
' Process.Start, except LJ, which opens Pkg.Webpage. The caller must set the two public flags and
' the label texts before the form loads, because the Load handler reads them once to hide controls
' and shrink the form.
Imports System.Diagnostics
Public Class ProgramCompleted
    ''' <summary>
    ''' Read only during Load; when True, the PrevPcnt link is hidden and the PrevPcntNA label is
    ''' shown in its place.
    ''' </summary>
    Public DoNotMonitorIndivProbs As Boolean
    ''' <summary>
    ''' Read only during Load; when False, the form loses 200 pixels of height instead of showing
    ''' panelTrap060.
    ''' </summary>
    Public ShowTrap060Panel As Boolean

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        ' Setting DialogResult on a modal form closes it and returns OK to the ShowDialog caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub MainLog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MainLog.LinkClicked
        ' The label text is passed unchanged, so it must hold a path or address the shell can
        ' open.
        Process.Start(MainLog.Text)
    End Sub

    Private Sub ODC_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ODC.LinkClicked
        Process.Start(ODC.Text)
    End Sub

    Private Sub TextLog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles TextLog.LinkClicked
        Process.Start(TextLog.Text)
    End Sub

    Private Sub ProgramCompleted_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DoNotMonitorIndivProbs Then
            PrevPcnt.Visible = False
            PrevPcntNA.Visible = True
        End If
        ' When ROCplot text is empty, the Ok button and the form both narrow by 240 pixels and
        ' GrpOthers takes GrpSensSpec's position, so these three adjustments must stay in step.
        If ROCplot.Text.Length = 0 Then
            With Ok
                .Width = .Width - 240
            End With
            Me.Width = Me.Width - 240
            GrpOthers.Location = New Point(GrpSensSpec.Location.X, GrpSensSpec.Location.Y)
            lblPredictive.Visible = False
            lblLRatios.Visible = False
            GrpSensSpec.Visible = False
        End If
        If ShowTrap060Panel Then
            Me.panelTrap060.Visible = True
            Me.lblThisPkg.Text = Pkg.Name
        Else
            Me.Height = Me.Height - 200
        End If
    End Sub

    Private Sub ROCplot_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ROCplot.LinkClicked
        Process.Start(ROCplot.Text)
    End Sub

    Private Sub ROCtxt_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ROCtxt.LinkClicked
        Process.Start(ROCtxt.Text)
    End Sub

    Private Sub SensSpecCoords_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SensSpecCoords.LinkClicked
        Process.Start(SensSpecCoords.Text)
    End Sub

    Private Sub PrevPcnt_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles PrevPcnt.LinkClicked
        Process.Start(PrevPcnt.Text)
    End Sub

    Private Sub PredictiveValues_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles PredictiveValues.LinkClicked
        Process.Start(PredictiveValues.Text)
    End Sub

    Private Sub LRatios_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LRatios.LinkClicked
        Process.Start(LRatios.Text)
    End Sub

    Private Sub LJ_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LJ.LinkClicked
        ' Unlike the other links, this one ignores its own text.
        Process.Start(Pkg.Webpage)
    End Sub

End Class
