''' <summary>
''' A dialog that collects a burn-in count, a monitored-iteration count and a chain count, and
''' returns OK only when all three are valid integers. On load it fills the chain list and puts a
''' comma-formatted node count into a checkbox label. Callers set nDataLines and ReviewingParms
''' before showing the dialog, because the Load handler reads both.
''' </summary>
Public Class gibbs
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public ReviewingParms As Boolean = False
    Public AnyCommaInNumericEntry As Boolean

    ''' <summary>
    ''' Returns True only if all three texts pass IsIntegerStr, ForbiddenDecimalCharacter rejects
    ''' neither burn-in nor iterations, and the ranges hold. It also sets AnyCommaInNumericEntry,
    ''' which Ok_Click passes to the error popup.
    ''' </summary>
    Function ValidatedNIter() As Boolean
        Dim BurnInm, Niter_Rm, nchainsm As Integer

        ValidatedNIter = False
        AnyCommaInNumericEntry = False

        If IsIntegerStr(burnin.Text) And IsIntegerStr(niter.Text) And _
        IsIntegerStr(nchains.Text) Then

            If ForbiddenDecimalCharacter(burnin.Text, niter.Text) Then
                AnyCommaInNumericEntry = True
                ValidatedNIter = False
            Else
                BurnInm = CInt(burnin.Text)
                Niter_Rm = CInt(niter.Text)
                nchainsm = CInt(nchains.Text)
                ' A burn-in of 0 is accepted, but 0 iterations or 0 chains fail.
                If BurnInm >= 0 And Niter_Rm > 0 And nchainsm > 0 Then ValidatedNIter = True

            End If

        End If
    End Function

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click

        If Not ValidatedNIter() Then
            Call PopUpErrorMsg(Me.AnyCommaInNumericEntry, _
             "Number of burn-in, monitored iterations and Markov chains must " & _
             "be positive integers.", "Invalid entry", True)
            Exit Sub
        End If

        ' Setting DialogResult closes a modally shown form. The early exit above keeps the dialog
        ' open after an invalid entry.
        Me.DialogResult = DialogResult.OK

    End Sub

    Public nDataLines As Integer

    Private Sub gibbs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' When the count is 0, the label keeps its designer text.
        If nDataLines > 0 Then
            Me.DoNotMonitorIndividualProbs.Text = _
             "Do not monitor (estimated) individual probabilities of being disease positive " & _
             "(" & CommaFmt(CStr(nDataLines)) & " nodes)"
        End If


        ' Define the number of Markov chains to be run for any convergence diagnostics
        If Not ReviewingParms Then
            For i = 1 To MaxNChains
                nchains.Items.Add(CStr(i))
            Next i
            nchains.SelectedIndex = 0
        Else
            Me.Ok.Text = "Back to problem description reviewal >>"
        End If
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Process.Start(InstructionsManual)

    End Sub
    ''' <summary>
    ''' Works from the right and peels off three digits at a time. For example, "12345" gives
    ''' ",345", leaves "12", and yields "12,345".
    ''' </summary>
    Private Function CommaFmt(ByVal x As String) As String
        Dim Lx, Lc As Integer

        CommaFmt = x
        Lx = x.Length
        ' Strings of four or fewer characters, such as "1234", are returned without commas.
        If Lx > 4 Then
            Lc = Lx

            Dim InString As String = x
            Dim OutString As String = String.Empty

            While Lc > 3
                OutString = "," & InString.Substring(Lc - 3, 3) & OutString
                Lc = Lc - 3
                InString = InString.Substring(0, Lc)
            End While
            OutString = InString & OutString

            CommaFmt = OutString
        Else
            CommaFmt = x
        End If


    End Function
End Class
