''' <summary>
''' Dialog form that collects normal prior information on the mean score of a continuous test for
''' the Diseased and Non Diseased groups, lower and upper limits on each group's prior s.d., and the
''' grid used to plot the ROC curve. On a first visit, Load clears the scale boxes and reads saved
''' tests from a text file into an array; picking one in WhichPrevious copies it into the boxes. On
''' a review visit, Load keeps the boxes as they are and records the prior means. Each mean scale
''' parameter is shown as an s.d. or a precision according to InPrecision, but ScaleParm and
''' ScaleDefinedThroughPrecision keep the value in the unit it was typed in. Because of that, the
''' TextChanged handlers, TauSigma_Click and the list handler must restore both after writing a
''' converted value. NextButton closes the form with OK only once ValidatedParms accepts every
''' entry.
''' </summary>
Public Class ContinuousTest

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Mean scale parameter per group, index 0 Non Diseased and 1 Diseased. It is held in the unit
    ''' given by ScaleDefinedThroughPrecision at the same index, which can differ from the unit the
    ''' box shows.
    ''' </summary>
    Public ScaleParm(1) As String
    ''' <summary>
    ''' Unit both scale boxes currently display: True shows precisions (symbol t), False shows
    ''' s.d.'s (symbol s). Both groups always share it.
    ''' </summary>
    Public InPrecision As Boolean
    ''' <summary>
    ''' True for a group when its ScaleParm holds a precision rather than an s.d.
    ''' </summary>
    Public ScaleDefinedThroughPrecision(1) As Boolean
    ''' <summary>
    ''' Largest value accepted for the lower s.d. limit of each group (index 1 Diseased, 0 Non
    ''' Diseased). It is checked only when ReviewingParms and UserInits are both True.
    ''' </summary>
    Public sd0max(1) As Double
    ''' <summary>
    ''' Smallest value accepted for the upper s.d. limit of each group, with the same indexing and
    ''' the same condition as sd0max.
    ''' </summary>
    Public sd1min(1) As Double
    ''' <summary>
    ''' Chooses the review branch of Load and turns on the review-only checks in ValidatedParms.
    ''' </summary>
    Public ReviewingParms As Boolean = False
    ''' <summary>
    ''' When True during review, the s.d. limits are checked against sd0max and sd1min, and the
    ''' order-reversal warning mentions the initial values.
    ''' </summary>
    Public UserInits As Boolean = False
    ''' <summary>
    ''' Set by PrecisionsArePositiveNumbersOrNull, so TauSigma_Click can choose the
    ''' forbidden-decimal message over the unit warnings.
    ''' </summary>
    Public AnyCommaInNumericEntry As Boolean
    ''' <summary>
    ''' Prior means as the boxes held them when a review visit opened, index 0 Non Diseased and 1
    ''' Diseased. They are used to detect edits and are restored on Cancel.
    ''' </summary>
    Public OriginalPriorMean(1) As String
    ''' <summary>
    ''' Shown by ValidatedParms when a stored scale parameter is not numeric; PriorScalePos is shown
    ''' when one is not positive.
    ''' </summary>
    Public PriorScaleNum As String = "Prior mean scale parameters (s.d.'s or precisions) must be numeric for both Diseased and Non Diseased groups"
    Public PriorScalePos As String = "Prior mean scale parameters (s.d.'s or precisions) must be positive for both Diseased and Non Diseased groups"
    ''' <summary>
    ''' Shown by TauSigma_Click when a box fails PrecisionsArePositiveNumbersOrNull, picked by the
    ''' unit currently displayed.
    ''' </summary>
    Public PriorSDWarning As String = "S.d. must be numeric (and positive!) in both Diseased and Non Diseased groups"
    Public PriorPrecWarning As String = "Precision must be numeric (and positive!) in both Diseased and Non Diseased groups"
    ''' <summary>
    ''' One saved test as read from the file. Numbers stay as text, and the three Boolean fields are
    ''' converted from their "True"/"False" lines.
    ''' </summary>
    Structure ContinuousTestDescription
        Dim label As String
        Dim mumeanprev As String
        Dim mumeannonprev As String
        Dim scaleparm0 As String
        Dim scaleparm1 As String
        Dim scaleDefinedThroughPrecision0 As Boolean
        Dim scaleDefinedThroughPrecision1 As Boolean
        Dim sdlowerprev As String
        Dim sdupperprev As String
        Dim sdlowernonprev As String
        Dim sduppernonprev As String
        Dim K0 As String
        Dim K1 As String
        Dim KBY As String
        Dim Klen As String
        Dim Kmodeby As Boolean
        Dim DoNotPlotROC As Boolean
    End Structure
    ''' <summary>
    ''' Holds up to 20 saved tests; later records are not read. The WhichPrevious list index
    ''' selects the same slot.
    ''' </summary>
    Private PreviousContinuousTest(MaxNPREV - 1) As ContinuousTestDescription

    ''' <summary>
    ''' Prepares the form for either a fresh entry or a review, then sets the unit labels and
    ''' heading that both paths share.
    ''' </summary>
    Private Sub ContinuousTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim actiontaken As String

        ' On a fresh entry the scale state is reset to empty s.d.'s. On review, every box keeps
        ' what the user entered earlier.
        If Not ReviewingParms Then
            InPrecision = False
            ' Clearing the boxes can fire their TextChanged handlers. The next four lines set the
            ' same state directly, so it holds even when a box was already empty and no event
            ' fired.
            muscalenonprev.Text = String.Empty
            muscaleprev.Text = String.Empty
            ScaleParm(0) = String.Empty
            ScaleParm(1) = String.Empty
            ScaleDefinedThroughPrecision(0) = InPrecision
            ScaleDefinedThroughPrecision(1) = InPrecision
            actiontaken = "enter"
            ' For any count other than 0, 1 or 2, the button keeps the text set in the designer.
            If NDichotomousTests = 0 Then

                NextButton.Text = "Proceed >> "

            ElseIf NDichotomousTests = 1 Then

                NextButton.Text = "Describe dichotomous test (" & DichotomousVarname(0) & ") >>"

            ElseIf NDichotomousTests = 2 Then

                NextButton.Text = "Describe first dichotomous test (" & DichotomousVarname(0) & ") >>"

            End If

            Dim kmodebyLine As String
            Dim i As Integer

            ' Each record takes 17 consecutive lines, stored in file order. The loop stops at end
            ' of file or after MaxNPREV records, and file number 1 is closed as soon as it ends.
            If System.IO.File.Exists(PreviousContinuousTestsList) Then
                FileOpen(1, PreviousContinuousTestsList, OpenMode.Input)
                Do Until EOF(1) Or i = MaxNPREV
                    PreviousContinuousTest(i).label = LineInput(1)
                    WhichPrevious.Items.Add(PreviousContinuousTest(i).label)
                    ' The file stores the Non Diseased value before the Diseased one for means,
                    ' s.d. lower limits and s.d. upper limits.
                    PreviousContinuousTest(i).mumeannonprev = DecimalStr(LineInput(1), True)
                    PreviousContinuousTest(i).mumeanprev = DecimalStr(LineInput(1), True)
                    ' Converting the line to Boolean expects text such as "True" or "False".
                    PreviousContinuousTest(i).scaleDefinedThroughPrecision0 = LineInput(1)
                    PreviousContinuousTest(i).scaleparm0 = DecimalStr(LineInput(1), True)
                    PreviousContinuousTest(i).scaleDefinedThroughPrecision1 = LineInput(1)
                    PreviousContinuousTest(i).scaleparm1 = DecimalStr(LineInput(1), True)
                    PreviousContinuousTest(i).sdlowernonprev = DecimalStr(LineInput(1), True)
                    PreviousContinuousTest(i).sdlowerprev = DecimalStr(LineInput(1), True)
                    PreviousContinuousTest(i).sduppernonprev = DecimalStr(LineInput(1), True)
                    PreviousContinuousTest(i).sdupperprev = DecimalStr(LineInput(1), True)
                    PreviousContinuousTest(i).K0 = DecimalStr(LineInput(1), True)
                    PreviousContinuousTest(i).K1 = DecimalStr(LineInput(1), True)
                    PreviousContinuousTest(i).KBY = DecimalStr(LineInput(1), True)
                    ' Klen is kept exactly as read, while the other numeric lines go through
                    ' DecimalStr.
                    PreviousContinuousTest(i).Klen = LineInput(1)
                    ' The Kmodeby line comes before DoNotPlotROC in the file, so it is held in
                    ' kmodebyLine until the flag is known. When the curve is off, Kmodeby stays False.
                    kmodebyLine = LineInput(1)
                    PreviousContinuousTest(i).DoNotPlotROC = LineInput(1)
                    If Not PreviousContinuousTest(i).DoNotPlotROC Then
                        PreviousContinuousTest(i).Kmodeby = kmodebyLine
                    End If
                    i = i + 1
                Loop
                FileClose(1)
                ' The list and its label are shown only if at least one record was read.
                If i > 0 Then
                    lblPreviousContinuousTests.Visible = True
                    WhichPrevious.Visible = True
                End If
            End If
        Else
            ' Records the means as they stand before any edit, so ValidatedParms can tell whether
            ' the user changed them.
            OriginalPriorMean(0) = mumeannonprev.Text
            OriginalPriorMean(1) = mumeanprev.Text
            NextButton.Text = "Back to problem description reviewal >>"
            actiontaken = "review"
        End If

        ' Sets the label text and symbol to the unit InPrecision selects: "t" for precision, "s"
        ' for s.d.
        If InPrecision Then
            lblprec1.Text = "precision"
            lblprec0.Text = "precision"
            lblprec1sym.Text = "t"
            lblprec0sym.Text = "t"
        Else
            lblprec1.Text = "s.d."
            lblprec0.Text = "s.d."
            lblprec1sym.Text = "s"
            lblprec0sym.Text = "s"
        End If

        ' The heading reads "Please enter ..." on a fresh visit and "Please review ..." on a
        ' review.
        TopLabel.Text = "Please " & actiontaken & " your prior information on mean and s.d. on continuous test (" & ContinuousVarname & ") scores for both Diseased group and Non Diseased group"

    End Sub

    ''' <summary>
    ''' Leaves the dialog open when validation fails; each failed check has already shown its own
    ''' message.
    ''' </summary>
    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click

        If ValidatedParms() Then
            DialogResult = DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' Only one of KBY (grid step) and Klen (number of points) is editable at a time; the disabled
    ''' one is greyed.
    ''' </summary>
    Private Sub Kmodeby_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kmodeby.CheckedChanged

        If Kmodeby.Checked Then
            Klen.Enabled = False
            KBY.Enabled = True
            KBY.BackColor = Color.White
            Klen.BackColor = Color.Gray
        Else
            Klen.Enabled = True
            KBY.Enabled = False
            KBY.BackColor = Color.Gray
            Klen.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Greys out every grid field when no ROC curve is wanted. Unchecking re-enables the endpoints
    ''' and only the grid field that matches Kmodeby.
    ''' </summary>
    Private Sub DoNotPlotROC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoNotPlotROC.CheckedChanged

        If DoNotPlotROC.Checked Then
            K0.Enabled = False
            K1.Enabled = False
            KBY.Enabled = False
            Klen.Enabled = False
            Kmodeby.Enabled = False
            Kmodelen.Enabled = False
            K0.BackColor = Color.Gray
            K1.BackColor = Color.Gray
            KBY.BackColor = Color.Gray
            Klen.BackColor = Color.Gray
        Else
            K0.Enabled = True
            K1.Enabled = True
            Kmodeby.Enabled = True
            Kmodelen.Enabled = True
            K0.BackColor = Color.White
            K1.BackColor = Color.White
            If Kmodeby.Checked = True Then
                KBY.Enabled = True
                KBY.BackColor = Color.White
            Else
                Klen.Enabled = True
                Klen.BackColor = Color.White
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen saved record into the boxes, adopting its unit for the display. Each
    ''' stored scale parameter keeps its original unit.
    ''' </summary>
    Private Sub WhichPrevious_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhichPrevious.SelectedIndexChanged

        Dim temp As Double

        TestLabel.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).label
        mumeanprev.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).mumeanprev
        mumeannonprev.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).mumeannonprev
        sdlowerprev.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).sdlowerprev
        sdupperprev.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).sdupperprev
        sdlowernonprev.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).sdlowernonprev
        sduppernonprev.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).sduppernonprev

        'Normal prior on mu: mean + scale parm were entered through s.d. or precision
        ' either way, both values are stored (symmetrically)
        InPrecision = PreviousContinuousTest(WhichPrevious.SelectedIndex).scaleDefinedThroughPrecision1
        ScaleParm(1) = PreviousContinuousTest(WhichPrevious.SelectedIndex).scaleparm1
        ' This assignment fires muscaleprev_TextChanged, which stores the text again and sets
        ' ScaleDefinedThroughPrecision(1) to InPrecision, the record's own flag.
        muscaleprev.Text = ScaleParm(1)
        ScaleParm(0) = PreviousContinuousTest(WhichPrevious.SelectedIndex).scaleparm0
        ScaleDefinedThroughPrecision(0) = PreviousContinuousTest(WhichPrevious.SelectedIndex).scaleDefinedThroughPrecision0
        ' The Non Diseased value is shown unchanged when its unit matches the display; otherwise
        ' it is converted for display only.
        If Not (ScaleDefinedThroughPrecision(0) Xor InPrecision) Then
            muscalenonprev.Text = ScaleParm(0)
        Else
            If ScaleDefinedThroughPrecision(0) Then
                ' A stored precision of 4 is shown as s.d. 1/sqrt(4) = 0.5. A stored s.d. of 2 is
                ' shown as precision 1/2^2 = 0.25.
                temp = 1 / Math.Sqrt(ScaleParm(0))
            Else
                temp = 1 / (ScaleParm(0) ^ 2)
            End If
            muscalenonprev.Text = temp
            ' Writing the converted text fired muscalenonprev_TextChanged, which overwrote the
            ' value and flag. These two lines put back the stored value and its own unit.
            ScaleParm(0) = PreviousContinuousTest(WhichPrevious.SelectedIndex).scaleparm0
            ScaleDefinedThroughPrecision(0) = Not (InPrecision)
        End If

        If InPrecision Then
            lblprec1.Text = "precision"
            lblprec0.Text = "precision"
            lblprec1sym.Text = "t"
            lblprec0sym.Text = "t"
        Else
            lblprec1.Text = "s.d."
            lblprec0.Text = "s.d."
            lblprec1sym.Text = "s"
            lblprec0sym.Text = "s"
        End If

        ' Setting the check boxes fires their CheckedChanged handlers when the state changes, and
        ' those handlers enable or grey the grid fields.
        DoNotPlotROC.Checked = PreviousContinuousTest(WhichPrevious.SelectedIndex).DoNotPlotROC
        If Not DoNotPlotROC.Checked Then
            K0.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).K0
            K1.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).K1
            Kmodeby.Checked = PreviousContinuousTest(WhichPrevious.SelectedIndex).Kmodeby
            If Kmodeby.Checked Then
                KBY.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).KBY
                Klen.Text = String.Empty
                ' Keeps the paired radio option opposite to Kmodeby; the other grid field is
                ' cleared so only the saved one shows.
                Kmodelen.Checked = Not Kmodeby.Checked
            Else
                KBY.Text = String.Empty
                Klen.Text = PreviousContinuousTest(WhichPrevious.SelectedIndex).Klen
                Kmodelen.Checked = True
            End If
        Else
            K0.Text = String.Empty
            K1.Text = String.Empty
            KBY.Text = String.Empty
            Klen.Text = String.Empty
            ' With no curve saved, the grid fields are emptied and the step option is left
            ' selected.
            Kmodeby.Checked = True
            Kmodelen.Checked = Not Kmodeby.Checked
        End If

    End Sub

    ''' <summary>
    ''' Checks both scale boxes as typed in the current unit. An empty box passes, so only numeric,
    ''' comma-free, positive entries or blanks return True.
    ''' </summary>
    Private Function PrecisionsArePositiveNumbersOrNull() As Boolean

        Dim result As Boolean = True
        AnyCommaInNumericEntry = False

        ' The checks are ordered so the numeric-to-zero comparison runs only on text already known
        ' to be numeric.
        If muscalenonprev.TextLength > 0 Then
            If Not IsNumeric(muscalenonprev.Text) Then
                result = False
            ElseIf ForbiddenDecimalCharacter(muscalenonprev.Text, "") Then
                AnyCommaInNumericEntry = True
                result = False
            ElseIf muscalenonprev.Text <= 0 Then
                result = False
            End If
        End If

        If muscaleprev.TextLength > 0 Then
            If Not IsNumeric(muscaleprev.Text) Then
                result = False
            ElseIf ForbiddenDecimalCharacter(muscaleprev.Text, "") Then
                AnyCommaInNumericEntry = True
                result = False
            ElseIf muscaleprev.Text <= 0 Then
                result = False
            End If
        End If

        PrecisionsArePositiveNumbersOrNull = result

    End Function

    ''' <summary>
    ''' Switches both scale boxes between s.d. and precision. The stored values keep their original
    ''' units, so toggling twice shows the typed text again instead of a doubly converted number.
    ''' </summary>
    Private Sub TauSigma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TauSigma.Click

        Dim converted As Double
        Dim storedScaleParm(1) As String

        If Not PrecisionsArePositiveNumbersOrNull() Then
            Dim msg As String
            ' The decimal-character message takes priority; otherwise the warning names the unit
            ' currently displayed.
            If AnyCommaInNumericEntry Then
                msg = AnyCommaInNumericEntryMsg
            ElseIf InPrecision Then
                msg = PriorPrecWarning
            Else
                msg = PriorSDWarning
            End If
            MsgBox(msg)
        Else
            ' The stored values are copied first, because writing to the boxes fires the
            ' TextChanged handlers, which overwrite ScaleParm.
            storedScaleParm(0) = ScaleParm(0)
            storedScaleParm(1) = ScaleParm(1)
            ' After the flip, InPrecision is the unit about to be shown. A group whose stored unit
            ' differs from it needs converting.
            InPrecision = Not InPrecision
            'Prior on mu scale parms: entered through precision
            If ScaleDefinedThroughPrecision(0) Xor InPrecision Then
                ' An empty stored value is not converted, so that box keeps its current text.
                If ScaleParm(0).Length > 0 Then
                    If InPrecision Then
                        converted = 1 / (ScaleParm(0) ^ 2)
                    Else
                        converted = 1 / Math.Sqrt(ScaleParm(0))
                    End If
                    ' This assignment triggers muscalenonprev_TextChanged, which replaces
                    ' ScaleParm(0) and its flag. The next two lines restore the original from
                    ' storedScaleParm(0), saved before the flip.
                    muscalenonprev.Text = converted
                    ScaleDefinedThroughPrecision(0) = Not InPrecision
                    ScaleParm(0) = storedScaleParm(0)
                End If
            Else
                ' The units match, so the stored text is shown as is. The handler it fires leaves
                ' the value and flag unchanged.
                muscalenonprev.Text = ScaleParm(0)
            End If
            ' Same conversion and restore for the Diseased group, index 1.
            If ScaleDefinedThroughPrecision(1) Xor InPrecision Then
                If ScaleParm(1).Length > 0 Then
                    If InPrecision Then
                        converted = 1 / (ScaleParm(1) ^ 2)
                    Else
                        converted = 1 / Math.Sqrt(ScaleParm(1))
                    End If
                    muscaleprev.Text = converted
                    ScaleDefinedThroughPrecision(1) = Not InPrecision
                    ScaleParm(1) = storedScaleParm(1)
                End If
            Else
                muscaleprev.Text = ScaleParm(1)
            End If
            ' The labels follow the new unit only when the switch succeeded; a failed check leaves
            ' everything as it was.
            If InPrecision Then
                lblprec1.Text = "precision"
                lblprec0.Text = "precision"
                lblprec1sym.Text = "t"
                lblprec0sym.Text = "t"
            Else
                lblprec1.Text = "s.d."
                lblprec0.Text = "s.d."
                lblprec1sym.Text = "s"
                lblprec0sym.Text = "s"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs every check on the form in order and stops at the first failure after showing its
    ''' message. It returns True only if all checks pass and any order-reversal warning is accepted.
    ''' </summary>
    Function ValidatedParms() As Boolean

        Dim result As Boolean = True

        Dim dummy(1) As Double
        ' Eleven entries: two means, two stored scale parameters, four s.d. limits, and three grid
        ' fields that stay empty when no curve is plotted.
        Dim strData(10) As String

        strData(0) = mumeanprev.Text
        strData(1) = mumeannonprev.Text
        strData(2) = ScaleParm(0)
        strData(3) = ScaleParm(1)
        strData(4) = sdlowerprev.Text
        strData(5) = sdupperprev.Text
        strData(6) = sdlowernonprev.Text
        strData(7) = sduppernonprev.Text
        If Not DoNotPlotROC.Checked Then
            strData(8) = K0.Text
            strData(9) = K1.Text
            If Kmodeby.Checked Then
                strData(10) = KBY.Text
            Else
                strData(10) = Klen.Text
            End If
        Else
            strData(8) = String.Empty
            strData(9) = String.Empty
            strData(10) = String.Empty
        End If

        Dim i As Integer

        ' Only entries that are numeric are checked here for a forbidden decimal character.
        ' Non-numeric entries fall through to the specific checks below.
        For i = 0 To UBound(strData)
            If IsNumeric(strData(i)) And ForbiddenDecimalCharacter(strData(i), "") Then
                result = False
            End If
            If Not (result) Then
                MsgBox(AnyCommaInNumericEntryMsg)
                Exit For
            End If
        Next

        If result Then
            ' Each later block runs only while result is still True, so at most one error message
            ' is shown per click.
            If Not (IsNumeric(mumeanprev.Text)) Or Not (IsNumeric(mumeannonprev.Text)) Then
                result = False
                MsgBox("Prior mean means must be numeric for both Diseased and Non Diseased groups.")
            ElseIf Not IsNumeric(ScaleParm(0)) Or Not IsNumeric(ScaleParm(1)) Then
                result = False
                MsgBox(PriorScaleNum)
            Else
                ' ScaleParm values are tested in their stored units. Positivity holds the same way
                ' for an s.d. and for its precision.
                dummy(0) = ScaleParm(0)
                dummy(1) = ScaleParm(1)
                If (dummy(0) <= 0) Or (dummy(1) <= 0) Then
                    result = False
                    MsgBox(PriorScalePos)
                End If
            End If
        End If

        If result Then
            ' For each group the lower s.d. limit must be zero or more and strictly below the
            ' upper limit. For example, 0 and 5 pass, while 5 and 5 fail.
            If Not IsNumeric(sdlowerprev.Text) Or _
               Not IsNumeric(sdupperprev.Text) Or _
               Not IsNumeric(sdlowernonprev.Text) Or _
               Not IsNumeric(sduppernonprev.Text) Then
                result = False
                MsgBox("Upper and Lower limits on prior s.d.'s for both Diseased and Non Diseased groups must be numeric.")
            Else
                dummy(0) = sdlowerprev.Text
                dummy(1) = sdupperprev.Text
                If (dummy(0) < 0) Then
                    result = False
                    MsgBox("Lower limit for prior s.d. must be non negative (Diseased group).")
                ElseIf (dummy(0) >= dummy(1)) Then
                    result = False
                    MsgBox("Upper limit for prior s.d. must be greater than Lower limit (Diseased group).")
                ElseIf (ReviewingParms And UserInits) Then
                    If dummy(0) > sd0max(1) Then
                        result = False
                        MsgBox("Lower limit for prior s.d. in Diseased group must be lower than all of its " + _
                                "initial values selected, that is, <= " & sd0max(1))
                    ElseIf dummy(1) < sd1min(1) Then
                        result = False
                        MsgBox("Upper limit for prior s.d. in Diseased group must be greater than all of its " + _
                                "initial values selected, that is, >= " & sd1min(1))
                    End If
                End If
                ' The Non Diseased limits are checked only after the Diseased ones pass, using
                ' index 0 of sd0max and sd1min.
                If result Then
                    dummy(0) = sdlowernonprev.Text
                    dummy(1) = sduppernonprev.Text
                    If dummy(0) < 0 Then
                        result = False
                        MsgBox("Lower limit for prior s.d. must be non negative (Non Diseased group).")
                    ElseIf (dummy(0) >= dummy(1)) Then
                        result = False
                        MsgBox("Upper limit for prior s.d. must be greater than Lower limit (Non Diseased group).")
                    ElseIf (ReviewingParms And UserInits) Then
                        If dummy(0) > sd0max(0) Then
                            result = False
                            MsgBox("Lower limit for prior s.d. in Non Diseased group must be lower than all of its " + _
                                    "initial values selected, that is, <= " & sd0max(0))
                        ElseIf dummy(1) < sd1min(0) Then
                            result = False
                            MsgBox("Upper limit for prior s.d. in Non Diseased group must be greater than all of its " + _
                                    "initial values selected, that is, >= " & sd1min(0))
                        End If
                    End If
                End If
            End If
        End If

        'Continuous score aka Test characteristic curve
        If Not DoNotPlotROC.Checked Then
            ' The ROC grid is checked only when a curve is to be plotted: 'From' must be below
            ' 'to', plus a positive step or a positive whole number of points.
            If result Then
                If Not IsNumeric(K0.Text) Or Not IsNumeric(K1.Text) Then
                    result = False
                    MsgBox("ROC curve endpoints (From/to) must be specified.")
                Else
                    dummy(0) = K0.Text
                    dummy(1) = K1.Text
                    If (dummy(0) >= dummy(1)) Then
                        result = False
                        MsgBox("ROC curve endpoints not consistent ('to' must be greater than 'From')")
                    End If
                End If
            End If
            If result Then
                If Kmodeby.Checked Then
                    If Not IsNumeric(KBY.Text) Then
                        result = False
                        MsgBox("ROC curve grid points increment (by) must be specified.")
                    Else
                        dummy(0) = KBY.Text
                        If dummy(0) <= 0 Then
                            result = False
                            MsgBox("ROC curve grid points increment (by) must be positive.")
                        End If
                    End If
                Else
                    If Not IsNumeric(Klen.Text) Then
                        result = False
                        MsgBox("Number of ROC curve grid points (# of points) must be specified.")
                    ElseIf Not IsIntegerStr(Klen.Text) Or (CInt(Klen.Text) <= 0) Then
                        result = False
                        MsgBox("Number of ROC curve grid points (# of points) must be a positive integer.")
                    End If
                End If
            End If
        End If

        'Now that everything is fine in the present window, check for
        'consistency issues (mean/reversing pos/neg test order)
        If ReviewingParms And result Then
            ' The text comparison only detects edits. The numeric comparison below decides the
            ' order, so equal means, such as "5" and "5.0", never warn.
            If (mumeanprev.Text <> OriginalPriorMean(1)) Or (mumeannonprev.Text <> OriginalPriorMean(0)) Then
                dummy(0) = mumeannonprev.Text
                dummy(1) = mumeanprev.Text
                If dummy(1) <> dummy(0) Then
                    Dim reversedOrder As Boolean
                    Dim msg As String
                    ' reversedOrder is True when the Diseased mean is now the larger one.
                    reversedOrder = (dummy(1) > dummy(0))
                    ' A warning appears only when the new order disagrees with
                    ' LargerValuesInDiseasedGroup. For example, originally 10 Diseased and 5 Non
                    ' Diseased (True), now 3 and 5, gives False Xor True.
                    If (reversedOrder Xor LargerValuesInDiseasedGroup) Then
                        ' The message varies with whether an ROC curve was requested and whether
                        ' initial values were entered, and lists what the reversal may affect.
                        If ROCCurveRequested Then
                            msg = "You have asked to reverse the order of the prior distributions compared " + _
                                         "to what you originally entered:" & vbNewLine
                            msg = msg + "this in turn reverses what is considered to be a positive test, " + _
                                "which will likely change the estimated prevalence." & vbNewLine
                            msg = msg + "As a consequence, the computation of " & ContinuousVarname & _
                                " sensitivity and specificity will be modified"
                            If UserInits Then
                                msg = msg + ";" & vbNewLine & "you may also want to review the initial values " + _
                                    "previously entered for " & vbNewLine
                                msg = msg + ContinuousVarname & " means in Diagnosed" & vbNewLine & _
                                        "and Non Diagosed groups as well as the prior distribution for prevalence"
                            Else
                                msg = msg + ";" & vbNewLine & " you may also want to review the " + _
                                "prior distribution for prevalence"
                            End If
                            msg = msg + "."
                        Else
                            If UserInits Then
                                msg = "You have asked to reverse the order of the prior distributions compared " + _
                                    "to what you originally entered:" & vbNewLine
                                msg = msg + "this in turn reverses what is considered to be a positive test, " + _
                                    "which will likely change the estimated prevalence." & vbNewLine
                                msg = msg + "You may want to review the initial values previously entered " + _
                                "for " & ContinuousVarname & " means in Diagnosed" & vbNewLine
                                msg = msg + "and Non Diagosed groups as well as prior distribution for prevalence."
                            Else
                                msg = "You have asked to reverse the order of the prior distributions compared " + _
                                                        "to what you originally entered:" & vbNewLine
                                msg = msg + "this in turn reverses what is considered to be a positive test, " + _
                                    "which will likely change the estimated prevalence." & vbNewLine
                                msg = msg + "You may want to review the prior distribution for prevalence."
                            End If
                        End If
                        If MsgBox(msg, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + _
                                           MsgBoxStyle.Question, _
                                           "Warning") = MsgBoxResult.Ok Then
                            ' OK accepts the reversal and stores the new direction for the rest of
                            ' the program.
                            LargerValuesInDiseasedGroup = reversedOrder
                        Else
                            ' Cancel puts back the means from the start of the review and keeps
                            ' the dialog open.
                            mumeannonprev.Text = OriginalPriorMean(0)
                            mumeanprev.Text = OriginalPriorMean(1)
                            result = False
                        End If
                    End If
                End If
            End If
        End If

        ValidatedParms = result

    End Function

    ''' <summary>
    ''' Every edit stores the box text as the Diseased scale parameter, in the unit currently
    ''' displayed. TauSigma_Click and the list handler undo this after writing converted text.
    ''' </summary>
    Private Sub muscaleprev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles muscaleprev.TextChanged

        ScaleDefinedThroughPrecision(1) = InPrecision
        ScaleParm(1) = muscaleprev.Text

    End Sub

    ''' <summary>
    ''' Same for the Non Diseased scale parameter, index 0.
    ''' </summary>
    Private Sub muscalenonprev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles muscalenonprev.TextChanged

        ScaleDefinedThroughPrecision(0) = InPrecision
        ScaleParm(0) = muscalenonprev.Text

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        ' Starts whatever InstructionsManual names, through the process-start call of the .NET
        ' runtime.
        System.Diagnostics.Process.Start(InstructionsManual)

    End Sub

End Class
