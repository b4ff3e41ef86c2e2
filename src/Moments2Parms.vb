' Dialog that lets the user give a Beta prior by its mean and standard deviation instead of its
' alpha and beta shape parameters. The caller fills the public fields before showing it. On load
' the boxes are filled either from the current alpha and beta or from the last moments entered. Ok
' turns the moments back into shape parameters and stores them in alpha and beta as strings.
' AnyChange, kept by the text handlers, decides whether Ok recomputes anything or just closes.
Option Strict Off
Option Explicit On

Public Class Moments2Parms

	Public Sub New()
        MyBase.New()
        '
        ' Required by the Windows Form Designer
        '
        InitializeComponent()
        '
        'Add any initialization after the InitializeComponent() call
        '
    End Sub

    Public alpha As String, beta As String
    Public LastMu As String, LastSigma As String
    Public AnyChange As Boolean
    Public parm As String, testno As Integer, testlabel As String
    Public varname As String = String.Empty
    Public DefinedThroughMoments As Boolean

    ''' <summary>
    ''' Builds the heading from testno, testlabel and varname, then fills the mu and sigma boxes
    ''' unless DefinedThroughMoments is set.
    ''' </summary>
    Private Sub Moments2Parms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mom_mu As Double, mom_sigma As Double, a As Double, b As Double
        Dim varnamePart As String = String.Empty
        Dim EnteredMu As Boolean = False

        If varname.Length > 0 Then varnamePart = " [" & varname & "]"

        If testno = 0 Then
            parmLabel.Text = parm
        Else
            If testlabel.Length > 0 Then
                parmLabel.Text = testlabel & " " & parm & varnamePart
            Else
                parmLabel.Text = "Test # " & CStr(testno) & " " & parm & varnamePart
            End If
        End If

        If Not DefinedThroughMoments Then
            mu.Text = String.Empty
            sigma.Text = String.Empty

            If Len(alpha) > 0 And Len(beta) > 0 Then
                a = CDbl(alpha)
                b = CDbl(beta)
                If a > 0 And b > 0 Then
                    mom_mu = a / (a + b)
                    ' These are the Beta mean and standard deviation. For alpha=2 and beta=3,
                    ' mu=2/5=0.4 and sigma=Sqrt(6/6)/5=0.2.
                    mom_sigma = Math.Sqrt(a * b / (a + b + 1)) / (a + b)
                    mu.Text = CStr(mom_mu)
                    sigma.Text = CStr(mom_sigma)
                End If
            Else
                'First time in this form:
                mu.Text = LastMu
                ' No shape parameters exist yet, so the boxes show the moments from the previous
                ' visit, which may be empty.
                sigma.Text = LastSigma

                If mu.TextLength > 0 Then EnteredMu = True

            End If
        End If

        'A change if moments were already specified
        AnyChange = False
        ' This reset must come after the text assignments above, because they fire the TextChanged
        ' handlers, which set AnyChange. Moments restored from LastMu then count as a change, so
        ' Ok recomputes from them.
        If EnteredMu Then AnyChange = True
    End Sub

    Private Sub mu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu.TextChanged
        AnyChange = True
    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        Dim mom_mu As Double, mom_sigma As Double, a As Double, b As Double

        ' When nothing was edited, alpha and beta are left as they came in.
        If AnyChange Then
            If IsNumeric(mu.Text) And IsNumeric(sigma.Text) Then
                If ForbiddenDecimalCharacter(mu.Text, sigma.Text) Then
                    MsgBox(AnyCommaInNumericEntryMsg)
                    Exit Sub
                End If

                mom_mu = CDbl(mu.Text)
                mom_sigma = CDbl(sigma.Text)
                If (mom_mu <= 0 Or mom_mu >= 1) Then
                    MsgBox("Prior mean must be between 0 and 1.")
                    Exit Sub
                ElseIf mom_sigma <= 0 Then
                    MsgBox("Prior s.d. must be strictly positive.")
                    Exit Sub
                Else
                    'Need to compute shape parms from moments asked
                    a = mom_mu * mom_mu * (1 - mom_mu) / mom_sigma / mom_sigma - mom_mu
                    b = a * (1 / mom_mu - 1)
                    ' a is not positive once sigma squared reaches mu*(1-mu). For example, mu=0.5
                    ' and sigma=0.5 give a=0.
                    If a <= 0 Or b <= 0 Then
                        MsgBox("Prior mean and s.d given lead to improper" & Chr(13) & "alpha and beta values: s.d. is too large" & Chr(13) & "for the mean specified.")
                        Exit Sub
                    Else
                        alpha = CStr(a)
                        beta = CStr(b)
                        Me.Close()
                    End If
                End If
            Else
                MsgBox("Both prior mean and s.d. must be numeric.")
                Exit Sub
            End If
        Else
            'Parameters were previously specified
            'User just clicked " Ok " without changing anything
            Me.Close()
        End If

    End Sub

    Private Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear.Click
        mu.Text = String.Empty
        sigma.Text = String.Empty
        AnyChange = False
    End Sub

    Private Sub sigma_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sigma.TextChanged
        AnyChange = True
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        System.Diagnostics.Process.Start(InstructionsManual)
    End Sub

End Class
