' A Windows form that collects beta-distribution priors for the sensitivity and specificity of one
' dichotomous diagnostic test. Alpha and beta sit in text boxes, while mean and spread (mu, sigma)
' are kept as string fields. On load, a first pass clears everything and lists previously saved
' tests that can be copied in; a review pass instead rebuilds alpha and beta from stored moments.
' Any edit to an alpha or beta box clears the matching DefinedThroughMoments flag. Code that
' writes those boxes itself sets the flag back to True afterwards, so the flag records whether mu
' and sigma were the last source of the values.
Partial Public Class DichotomousTest
    Public testno As Integer
    Public TestOneLabel As String
    ''' <summary>
    ''' Maps each position in the WhichPrevious list to its index in PreviousDichotomousTest,
    ''' because entries whose label matches TestOneLabel are left out of the list.
    ''' </summary>
    Public DichIndex(MaxNPREV - 1) As Integer
    Public SensMu As String
    Public SensSigma As String
    Public SpecMu As String
    Public SpecSigma As String
    Public sDefinedThroughMoments As Boolean ' tells you whether sensitivity beta parms were assessed by moment or parameter
    Public cDefinedThroughMoments As Boolean ' tells you whether specificity beta parms were assessed by moment or parameter
    Public ReviewingParms As Boolean = False ' tells you whether the program is in a prior definition or review cycle
    ''' <summary>
    ''' Set by the validation functions when ForbiddenDecimalCharacter rejects an entry; the click
    ''' handlers read it to choose which message to show.
    ''' </summary>
    Public AnyCommaInNumericEntry As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub DichotomousTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not ReviewingParms Then
            ' pre-first-pass run of session
            SensAlpha.Text = String.Empty : SensBeta.Text = String.Empty
            SpecAlpha.Text = String.Empty : SpecBeta.Text = String.Empty
            SensMu = String.Empty : SensSigma = String.Empty
            SpecMu = String.Empty : SpecSigma = String.Empty
            DiagnosticTestLabel.Text = String.Empty
            WhichPrevious.Visible = False
            lblPreviousTests.Visible = False
            ' testno is 1-based, so DichotomousVarname is indexed with testno - 1.
            If NDichotomousTests = 1 Then
                instructions.Text = _
                "Enter available prior information on dichotomous diagnostic test (" + DichotomousVarname(0) + ")"
            Else
                instructions.Text = "Enter available prior information on dichotomous diagnostic test # " & testno & _
                " (" & DichotomousVarname(testno - 1) & ")"
            End If
            If testno = 1 And NDichotomousTests = 2 Then
                NextTest.Text = "Describe 2nd dichotomous test >>"
            Else
                NextTest.Text = "Gibbs sampler specifications >>"
            End If
            ' now, set up list of available previous tests
            WhichPrevious.Items.Clear()
            Dim i, j As Integer
            ' j starts at -1 so that it ends as the index of the last list entry added; it stays
            ' -1 when nothing is listed, which keeps the list and its label hidden.
            j = -1
            For i = 0 To (NPreviousDichotomousTests - 1)
                ' The comparison ignores case, so a saved test whose label differs from
                ' TestOneLabel only in case is still left out.
                If StrComp(PreviousDichotomousTest(i).label, TestOneLabel, CompareMethod.Text) <> 0 Then
                    j = j + 1
                    DichIndex(j) = i
                    WhichPrevious.Items.Add(PreviousDichotomousTest(i).label)
                End If
            Next i
            If j >= 0 Then
                WhichPrevious.Visible = True
                lblPreviousTests.Visible = True
            End If
        Else ' reviewing parms
            NextTest.Text = "Back to problem description reviewal >>"
            lblPreviousTests.Visible = False
            WhichPrevious.Visible = False
            If sDefinedThroughMoments Then
                ' Writing SensAlpha or SensBeta fires their TextChanged handlers, which clear
                ' sDefinedThroughMoments. Setting the flag again afterwards keeps the moments as
                ' the recorded source.
                ComputeBetaParms(SensAlpha.Text, SensBeta.Text, SensMu, SensSigma)
                sDefinedThroughMoments = True
            End If
            If cDefinedThroughMoments Then
                ComputeBetaParms(SpecAlpha.Text, SpecBeta.Text, SpecMu, SpecSigma)
                cDefinedThroughMoments = True
            End If
        End If
    End Sub
    Private Sub momentstoparmsSens_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles momentstoparmsSens.Click
        ' pops up dialog to transform between moments and parameters of beta distrn
        Dim CheckParms As Boolean = True
        Dim ms As New Moments2Parms
        ' With moments as the source, the dialog is seeded with mu and sigma. Otherwise it gets
        ' alpha and beta, or, when the alpha box is empty, the last mu and sigma.
        ms.DefinedThroughMoments = sDefinedThroughMoments
        If sDefinedThroughMoments Then
            ms.mu.Text = SensMu
            ms.sigma.Text = SensSigma
        Else
            CheckParms = PreValidatedParms(SensAlpha.Text, SensBeta.Text)
            If CheckParms Then
                If Len(SensAlpha.Text) > 0 Then
                    ms.alpha = SensAlpha.Text
                    ms.beta = SensBeta.Text
                Else
                    ms.LastMu = SensMu
                    ms.LastSigma = SensSigma
                End If
            Else
                If AnyCommaInNumericEntry Then
                    MsgBox(AnyCommaInNumericEntryMsg)
                Else
                    MsgBox("Both Sensitivity beta parameters must be numeric.")
                End If
            End If
        End If
        If CheckParms Then
            ms.parm = "sensitivity" : ms.testno = testno : ms.testlabel = DiagnosticTestLabel.Text
            ms.varname = DichotomousVarname(testno - 1)
            ' This form is hidden while the modal dialog runs and is shown again once it closes.
            Me.Hide()
            ms.ShowDialog()
            Me.Show()
            If ms.AnyChange Then
                ' These assignments fire the TextChanged handlers and clear the flag, so it must
                ' be set to True after them, not before.
                SensAlpha.Text = ms.alpha : SensBeta.Text = _
                ms.beta : SensMu = ms.mu.Text : SensSigma = ms.sigma.Text
                sDefinedThroughMoments = True
            End If
        End If
    End Sub
    Private Sub momentstoparmsSpec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles momentstoparmsSpec.Click
        ' pops up dialog to transform between moments and parameters of beta distrn
        Dim CheckParms As Boolean = True
        Dim ms As New Moments2Parms
        ms.DefinedThroughMoments = cDefinedThroughMoments
        If cDefinedThroughMoments Then
            ms.mu.Text = SpecMu
            ms.sigma.Text = SpecSigma
        Else
            ' When validation fails, CheckParms is False, so the dialog below is never opened.
            CheckParms = PreValidatedParms(SpecAlpha.Text, SpecBeta.Text)
            If CheckParms Then
                If Len(SpecAlpha.Text) > 0 Then
                    ms.alpha = SpecAlpha.Text
                    ms.beta = SpecBeta.Text
                Else
                    ms.LastMu = SpecMu
                    ms.LastSigma = SpecSigma
                End If
            ElseIf AnyCommaInNumericEntry Then
                MsgBox(AnyCommaInNumericEntryMsg)
            Else
                MsgBox("Both Specificity beta parameters must be numeric.")
            End If
        End If
        If CheckParms Then
            ms.parm = "specificity" : ms.testno = testno : ms.testlabel = DiagnosticTestLabel.Text
            ms.varname = DichotomousVarname(testno - 1)
            Me.Hide()
            ms.ShowDialog()
            Me.Show()
            If ms.AnyChange Then
                SpecAlpha.Text = ms.alpha : SpecBeta.Text = ms.beta : SpecMu = ms.mu.Text : SpecSigma = ms.sigma.Text
                cDefinedThroughMoments = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when both strings are empty, so the moments dialog can still open on blank
    ''' fields. If only one is filled, the empty one fails IsNumeric. For example, a = "2" and b =
    ''' "" gives False.
    ''' </summary>
    Public Function PreValidatedParms(ByVal a As String, ByVal b As String) As Boolean
        PreValidatedParms = True
        If Len(a) > 0 Or Len(b) > 0 Then ' to allow use for momentstoparms something missing is okay, but not nonnumeric
            If Not IsNumeric(a) Or Not IsNumeric(b) Then
                PreValidatedParms = False
            Else
                If ForbiddenDecimalCharacter(a, b) Then
                    PreValidatedParms = False
                    AnyCommaInNumericEntry = True
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Checks sensitivity first, then specificity, and returns True only if each pair is numeric,
    ''' passes ForbiddenDecimalCharacter and is strictly positive. WarnMsg names the pair that
    ''' failed. For example, sensitivity "2" and "3" with specificity "0" and "1" returns False with
    ''' WarnMsg = "Specificity".
    ''' </summary>
    Public Function ValidatedParms(ByRef WarnMsg As String) As Boolean
        WarnMsg = "Sensitivity"
        ValidatedParms = False
        If IsNumeric(SensAlpha.Text) And IsNumeric(SensBeta.Text) Then
            If ForbiddenDecimalCharacter(SensAlpha.Text, SensBeta.Text) Then
                AnyCommaInNumericEntry = True
                ' Jumping to Done leaves the result False and WarnMsg as "Sensitivity".
                GoTo Done
            End If
            Dim a As Double = CDbl(SensAlpha.Text), b As Double = CDbl(SensBeta.Text)
            If a > 0 And b > 0 Then
                ValidatedParms = True
            Else
                GoTo Done
            End If
        Else
            GoTo Done
        End If
        ' Reached only when sensitivity passed, so the result is already True here. The
        ' specificity checks below can only switch it back to False.
        WarnMsg = "Specificity"
        If IsNumeric(SpecAlpha.Text) And IsNumeric(SpecBeta.Text) Then
            If ForbiddenDecimalCharacter(SpecAlpha.Text, SpecBeta.Text) Then
                AnyCommaInNumericEntry = True
                ValidatedParms = False
                Exit Function
            End If
            Dim a As Double = CDbl(SpecAlpha.Text), b As Double = CDbl(SpecBeta.Text)
            If a <= 0 Or b <= 0 Then
                ValidatedParms = False
            End If
        Else
            ValidatedParms = False
        End If
Done:
    End Function
    Private Sub NextTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextTest.Click
        Dim WarnMsg As String = String.Empty
        If ValidatedParms(WarnMsg) Then
            ' Setting DialogResult closes a form that was opened with ShowDialog and hands OK to
            ' the caller. On failure the form stays open.
            Me.DialogResult = DialogResult.OK
        Else
            MsgBox(WarnMsg & " beta parameters must both be positive.")
            Exit Sub
        End If
    End Sub
    Private Sub PreviousTests_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhichPrevious.SelectedIndexChanged
        ' Prior parameterization method defaults to that of the selected test form
        ' First for sensitivity parameters
        sDefinedThroughMoments = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).sens.DefinedThroughMoments
        If Not sDefinedThroughMoments Then ' by parameters
            ' Copying alpha and beta into the boxes fires TextChanged, which leaves the flag
            ' False. That is consistent with this branch.
            SensAlpha.Text = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).sens.alpha
            SensBeta.Text = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).sens.beta
            ' Moments are blanked so that stale values from an earlier choice cannot be shown
            ' later in the moments dialog.
            SensMu = String.Empty
            SensSigma = String.Empty
        Else
            SensMu = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).sens.mu
            SensSigma = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).sens.sigma
            ' Alpha and beta are rebuilt from the copied moments. The flag is then restored,
            ' because writing the boxes clears it.
            ComputeBetaParms(SensAlpha.Text, SensBeta.Text, SensMu, SensSigma)
            sDefinedThroughMoments = True
        End If
        ' Now for specificity parameters
        cDefinedThroughMoments = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).spec.DefinedThroughMoments
        If Not cDefinedThroughMoments Then ' by parameters
            SpecAlpha.Text = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).spec.alpha
            SpecBeta.Text = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).spec.beta
            SpecMu = String.Empty
            SpecSigma = String.Empty
        Else
            SpecMu = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).spec.mu
            SpecSigma = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).spec.sigma
            ComputeBetaParms(SpecAlpha.Text, SpecBeta.Text, SpecMu, SpecSigma)
            cDefinedThroughMoments = True
        End If
        ' The label is copied last, after both parameter sets, and does not affect any flag.
        DiagnosticTestLabel.Text = PreviousDichotomousTest(DichIndex(WhichPrevious.SelectedIndex)).label
    End Sub
    Private Sub SensAlpha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SensAlpha.TextChanged
        ' Any edit to an alpha or beta box, whether typed or set in code, marks that parameter set
        ' as entered directly rather than through moments.
        sDefinedThroughMoments = False
    End Sub
    Private Sub SensBeta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SensBeta.TextChanged
        sDefinedThroughMoments = False
    End Sub
    Private Sub SpecAlpha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecAlpha.TextChanged
        cDefinedThroughMoments = False
    End Sub
    Private Sub SpecBeta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecBeta.TextChanged
        cDefinedThroughMoments = False
    End Sub
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Passes the InstructionsManual path to the operating system, which opens it with its
        ' default handler.
        Process.Start(InstructionsManual)
    End Sub
End Class
