''' <summary>
''' Dialog asking in which group, Diseased or NonDiseased, the continuous variable should take
''' larger values; it closes with OK only once one is checked.
''' </summary>
Public Class LargerValuesInWhichGroup

    Private Sub Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Go.Click
        If Diseased.Checked Or NonDiseased.Checked Then
            ' Setting DialogResult closes a modally shown form; without a selection the form stays
            ' open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            MsgBox("Please first make your selection.")
        End If
    End Sub

    Private Sub LargerValuesInWhichGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The prompt is built at load time, so it names whatever ContinuousVarname holds then.
        lbl.Text = "Please indicate in which group " & ContinuousVarname & " is expected to take the larger values, which is crucial in the computation of its sensitivity and specificity."
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Process.Start hands InstructionsManual to the shell, which opens it with its associated
        ' application.
        Process.Start(InstructionsManual)
    End Sub
End Class
