''' <summary>
''' Collects the two positive beta parameters (alpha and beta) for a disease prevalence, either
''' typed in or derived from a mean and spread through the Moments2Parms dialog. On load, unless
''' ReviewingParms is set, it reads a listing file of earlier diseases into PreviousDisease and the
''' list box, and picking an entry restores that disease's values. DefinedThroughMoments records
''' whether the current values came from moments, and editing alpha or beta clears it. Proceed
''' closes with OK only when ValidatedParms passes; otherwise the validators' AnyCommaInNumericEntry
''' flag chooses the error message.
''' </summary>
Public Class Prevalence
    ''' <summary>
    ''' A record holds either alpha and beta or mu and sigma as text, and DefinedThroughMoments says
    ''' which pair Load filled; the other pair stays unset.
    ''' </summary>
    Public Structure BetaParms
        Dim alpha As String
        Dim beta As String
        Dim mu As String
        Dim sigma As String
        Dim DefinedThroughMoments As Boolean
    End Structure
    Public Structure Disease
        Dim prev As BetaParms
        Dim label As String
    End Structure


    ''' <summary>
    ''' Holds indices 0 to 19, so Load reads at most the first 20 records of the listing file.
    ''' </summary>
    Public PreviousDisease(MaxNPREV - 1) As Disease
    ''' <summary>
    ''' The moment values live in fields rather than controls, and they pass between this form,
    ''' ComputeBetaParms and Moments2Parms.
    ''' </summary>
    Public mu As String
    Public sigma As String
    Public DefinedThroughMoments As Boolean
    ''' <summary>
    ''' The caller sets this before showing the form; when it is True, Load skips the listing file
    ''' and, for moment-defined values, only recomputes alpha and beta.
    ''' </summary>
    Public ReviewingParms As Boolean = False
    ''' <summary>
    ''' The validators set this, and proceed_Click and momentstoparms_Click read it to choose which
    ''' message to show.
    ''' </summary>
    Public AnyCommaInNumericEntry As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Prevalence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim j As Integer = 0
        Dim PreviousDiseasesListingFile As String

        If Not ReviewingParms Then
            PreviousDiseasesListingFile = PreviousDiseasesList
            If System.IO.File.Exists(PreviousDiseasesListingFile) Then
                lblPreviousDiseases.Visible = True
                PreviousDiseases.Visible = True
                FileOpen(1, PreviousDiseasesListingFile, OpenMode.Input)
                ' Each record is four lines: the label, a True/False flag, then mu and sigma or
                ' alpha and beta, depending on that flag.
                While Not EOF(1) And j < MaxNPREV

                    PreviousDisease(j).label = LineInput(1)
                    PreviousDisease(j).prev.DefinedThroughMoments = CBool(LineInput(1))

                    If PreviousDisease(j).prev.DefinedThroughMoments Then
                        PreviousDisease(j).prev.mu = DecimalStr(LineInput(1), True)
                        PreviousDisease(j).prev.sigma = DecimalStr(LineInput(1), True)
                    Else
                        PreviousDisease(j).prev.alpha = DecimalStr(LineInput(1), True)
                        PreviousDisease(j).prev.beta = DecimalStr(LineInput(1), True)
                    End If
                    PreviousDiseases.Items.Add(PreviousDisease(j).label)
                    j = j + 1
                End While
                FileClose(1)
                Exit Sub
            End If
        Else
            If DefinedThroughMoments Then
                ComputeBetaParms(alpha.Text, beta.Text, mu, sigma)
            End If
        End If

    End Sub

    Private Sub PreviousDiseases_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousDiseases.SelectedIndexChanged
        ' Array index j matches list index j because Load adds items in the same order it fills
        ' PreviousDisease.
        DefinedThroughMoments = PreviousDisease(PreviousDiseases.SelectedIndex).prev.DefinedThroughMoments
        If Not DefinedThroughMoments Then
            alpha.Text = PreviousDisease(PreviousDiseases.SelectedIndex).prev.alpha
            beta.Text = PreviousDisease(PreviousDiseases.SelectedIndex).prev.beta
            mu = String.Empty
            sigma = String.Empty
        Else
            mu = PreviousDisease(PreviousDiseases.SelectedIndex).prev.mu
            sigma = PreviousDisease(PreviousDiseases.SelectedIndex).prev.sigma
            ComputeBetaParms(alpha.Text, beta.Text, mu, sigma)
            ' The flag is set again after ComputeBetaParms because any change it makes to the
            ' alpha or beta text fires their TextChanged handlers, which clear it.
            DefinedThroughMoments = True
        End If
        DiseaseLabel.Text = PreviousDisease(PreviousDiseases.SelectedIndex).label

    End Sub

    Private Sub proceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles proceed.Click
        ' Success sets DialogResult, which closes the modal form and returns OK to the caller.
        If ValidatedParms() Then
            DialogResult = System.Windows.Forms.DialogResult.OK
            Exit Sub
        End If
        If AnyCommaInNumericEntry Then
            MsgBox(AnyCommaInNumericEntryMsg)
        Else
            MsgBox("Prevalence beta parameters must both be positive.")
        End If
    End Sub

    ''' <summary>
    ''' The dialog is seeded with the stored moments, the typed alpha and beta, or, if both boxes
    ''' are empty, the last moments as LastMu and LastSigma.
    ''' </summary>
    Private Sub momentstoparms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles momentstoparms.Click
        Dim moments2parms As New Moments2Parms
        Dim PreValid As Boolean = True
        moments2parms.DefinedThroughMoments = DefinedThroughMoments
        If DefinedThroughMoments Then
            moments2parms.mu.Text = mu
            moments2parms.sigma.Text = sigma
        Else
            PreValid = PreValidatedParms()
            If PreValid Then
                If Len(alpha.Text) > 0 Then
                    moments2parms.alpha = alpha.Text
                    moments2parms.beta = beta.Text
                Else
                    moments2parms.LastMu = mu
                    moments2parms.LastSigma = sigma
                End If
            End If
        End If
        If PreValid Then
            moments2parms.parm = "prevalence"
            ' This form is hidden while the modal dialog runs and shown again once it returns.
            Me.Hide()
            moments2parms.ShowDialog()
            Me.Show()
            If moments2parms.AnyChange Then
                alpha.Text = moments2parms.alpha
                beta.Text = moments2parms.beta
                mu = moments2parms.mu.Text
                sigma = moments2parms.sigma.Text
                ' This comes after the Text assignments because those fire the TextChanged
                ' handlers, which reset the flag to False.
                DefinedThroughMoments = True
            End If
        Else
            If AnyCommaInNumericEntry Then
                MsgBox(AnyCommaInNumericEntryMsg)
            Else
                MsgBox("Prevalence beta parameters must both be positive.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike ValidatedParms, this accepts two empty boxes. For example, "" and "" gives True, "2"
    ''' and "" gives False because "" is not numeric, and "0" and "3" gives False.
    ''' </summary>
    Public Function PreValidatedParms() As Boolean
        Dim Valid As Boolean = True
        Dim a As Double
        Dim b As Double
        AnyCommaInNumericEntry = False

        If alpha.TextLength > 0 Or beta.TextLength > 0 Then
            If IsNumeric(alpha.Text) And IsNumeric(beta.Text) Then
                ' This check runs before CDbl, and a hit sets the comma flag instead of parsing
                ' the text.
                If ForbiddenDecimalCharacter(alpha.Text, beta.Text) Then
                    Valid = False
                    AnyCommaInNumericEntry = True
                Else
                    a = CDbl(alpha.Text)
                    b = CDbl(beta.Text)
                    If a <= 0 Or b <= 0 Then
                        Valid = False
                    End If
                End If
            Else
                Valid = False
            End If
        End If
        PreValidatedParms = Valid
    End Function
    ''' <summary>
    ''' Both boxes must be numeric and greater than zero, so empty boxes fail here.
    ''' </summary>
    Public Function ValidatedParms() As Boolean
        Dim Valid As Boolean = False
        AnyCommaInNumericEntry = False
        If IsNumeric(alpha.Text) And IsNumeric(beta.Text) Then
            If ForbiddenDecimalCharacter(alpha.Text, beta.Text) Then
                AnyCommaInNumericEntry = True
            Else
                Dim a As Double = CDbl(alpha.Text)
                Dim b As Double = CDbl(beta.Text)
                If a > 0 And b > 0 Then
                    Valid = True
                End If
            End If
        End If
        ValidatedParms = Valid
    End Function

    ''' <summary>
    ''' Any edit to alpha means the values no longer come from moments; beta_TextChanged does the
    ''' same.
    ''' </summary>
    Private Sub alpha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alpha.TextChanged
        DefinedThroughMoments = False
    End Sub

    Private Sub beta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles beta.TextChanged
        DefinedThroughMoments = False
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' This opens the InstructionsManual path with whatever program the system associates with
        ' it.
        Process.Start(InstructionsManual)
    End Sub
End Class
