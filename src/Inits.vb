''' <summary>
''' Collects initial values for one chain: a prevalence, a sensitivity and specificity for each of
''' up to two dichotomous tests, and a mean and s.d. of the continuous test score in the Diseased
''' and Non Diseased groups. On load the form hides the controls for tests that are absent, then
''' either clears the boxes or keeps their contents for review. Ok runs ValidatedInits, which stores
''' the first failed check as a code in ErrorParmNo, and then shows the message for that code.
''' Callers should set chainno, NChains and ReviewingParms before the form loads, and they read
''' DialogResult OK as acceptance.
''' </summary>
Public Class Inits

    Public chainno As Integer
    ''' <summary>
    ''' -1 means no error. 0-4 is a prevalence, sensitivity or specificity problem, 5-7 is missing
    ''' or equal means or missing s.d.'s, 8 and 9 are the Non Diseased and Diseased s.d. out of
    ''' range, and 100 is a mean direction opposite to the prior one.
    ''' </summary>
    Public ErrorParmNo As Integer
    Public ReviewingParms As Boolean = False
    Public NChains As Integer
    Public AnyCommaInNumericEntry As Boolean
    ''' <summary>
    ''' Set from the entered means during validation; Ok_Click uses it to word the code 100 warning.
    ''' </summary>
    Public InitialMeanIsHigherInDiseasedGroup As Boolean

    Private Sub Inits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ContinuousTestBox.Text = "Continuous Test Scores (" + ContinuousVarname + ")"
        dtest1.Text = "Dichotomous test 1 (" + DichotomousVarname(0) + ")"
        dtest2.Text = "Dichotomous test 2 (" + DichotomousVarname(1) + ")"
        ' With fewer than two tests, the test 2 controls are hidden and the test 1 label drops its
        ' number; with no tests, the test 1 controls and the sensitivity/specificity headers are
        ' hidden too.
        If NDichotomousTests < 2 Then
            dtest2.Visible = False : s2.Visible = False : c2.Visible = False
            dtest1.Text = "Dichotomous test (" + DichotomousVarname(0) + ")"

            If NDichotomousTests < 1 Then
                dtest1.Visible = False : s1.Visible = False : c1.Visible = False
                lblSens.Visible = False : lblSpec.Visible = False
            End If
        End If
        If NChains > 1 Then
            Dim tempstr As String
            If ReviewingParms Then tempstr = "Review" Else tempstr = "Enter"
            toplabel.Text = tempstr + " initial values for each node below for chain # " & chainno
        End If
        ' Entering starts from empty boxes, while reviewing keeps what the boxes already hold and
        ' relabels Ok.
        If Not ReviewingParms Then
            prev.Text = String.Empty : prevmean.Text = String.Empty : prevsd.Text = String.Empty : nonprevmean.Text = String.Empty : nonprevsd.Text = String.Empty
            s1.Text = String.Empty : c1.Text = String.Empty : s2.Text = String.Empty : c2.Text = String.Empty
        Else
            Ok.Text = "Back to Problem Description Reviewal"
        End If
    End Sub

    Public Function ValidatedInits() As Boolean
        Dim validparms As Boolean = True
        Dim parmi As Integer
        ' The order matters: 0 is prevalence, 1-4 are the sensitivity/specificity pairs of tests 1
        ' and 2, and 5-8 are the continuous means and s.d.'s; the range loop below relies on the
        ' first five positions.
        Dim valstr(8) As String
        Dim parmrealvalue As Double
        Dim Zvalue(1) As Double
        Dim sdvalue(1) As Double

        ErrorParmNo = -1

        'fill up temporary value holder for parameter values edited by user
        valstr(0) = prev.Text
        valstr(1) = s1.Text
        valstr(2) = c1.Text
        valstr(3) = s2.Text
        valstr(4) = c2.Text
        valstr(5) = prevmean.Text
        valstr(6) = nonprevmean.Text
        valstr(7) = prevsd.Text
        valstr(8) = nonprevsd.Text

        'check numeric parameter values
        AnyCommaInNumericEntry = False
        ' Only entries that already parse as numbers are passed to ForbiddenDecimalCharacter. A
        ' single hit fails validation before any range check and raises the flag that Ok_Click
        ' reports first.
        For parmi = 0 To UBound(valstr)
            If IsNumeric(valstr(parmi)) Then
                If ForbiddenDecimalCharacter(valstr(parmi), "") Then
                    validparms = False
                    AnyCommaInNumericEntry = True
                End If
            End If
        Next

        parmi = 0
        If validparms Then
            'check prevalence and test sensitvities and specificities are in [0,1]
            Do
                ' Checks indices 0 to 2*NDichotomousTests and stops at the first failure; with one
                ' test that covers prevalence, s1 and c1 and leaves s2 and c2 unchecked. A
                ' non-numeric entry always reports code 0, which Ok_Click treats the same as 1-4.
                If IsNumeric(valstr(parmi)) Then
                    parmrealvalue = CDbl(valstr(parmi))
                    If parmrealvalue < 0 Or parmrealvalue > 1 Then ErrorParmNo = parmi
                Else
                    ErrorParmNo = 0
                End If
                parmi += 1
            Loop Until parmi > 2 * NDichotomousTests Or ErrorParmNo >= 0

            If ErrorParmNo < 0 Then
                'check that both z means were entered
                If Not IsNumeric(prevmean.Text) Or Not IsNumeric(nonprevmean.Text) Then
                    ErrorParmNo = 5
                Else
                    ' Index 0 holds the Non Diseased group and index 1 the Diseased group, for
                    ' both means and s.d.'s.
                    Zvalue(0) = nonprevmean.Text : Zvalue(1) = prevmean.Text
                    If Zvalue(0) = Zvalue(1) Then
                        ErrorParmNo = 6 'z means in the 2 groups must differ
                    Else
                        'check sd's
                        If Not IsNumeric(prevsd.Text) Or Not IsNumeric(nonprevsd.Text) Then
                            ErrorParmNo = 7
                        Else
                            sdvalue(0) = nonprevsd.Text : sdvalue(1) = prevsd.Text
                            'check sd's are within range [sdl,sdu]
                            For parmi = 0 To 1
                                ' The loop does not stop at the first failure, so if both s.d.'s
                                ' are out of range, code 9 overwrites 8.
                                If sdvalue(parmi) < sdl(parmi) Or sdvalue(parmi) > sdu(parmi) Then
                                    ErrorParmNo = 8 + parmi
                                End If
                            Next parmi
                        End If
                    End If
                End If
            End If
            If ErrorParmNo < 0 Then
                If Zvalue(1) <> Zvalue(0) Then
                    ' Example: if larger values are expected in the Diseased group (True), a
                    ' Diseased mean of 1 and a Non Diseased mean of 3 give False, and True Xor
                    ' False gives code 100.
                    InitialMeanIsHigherInDiseasedGroup = (Zvalue(1) > Zvalue(0))
                    If LargerValuesInDiseasedGroup Xor InitialMeanIsHigherInDiseasedGroup Then ErrorParmNo = 100
                End If
            End If
            ' Code 100 also returns False; only Ok_Click lets the user accept it.
            If ErrorParmNo >= 0 Then validparms = False
        End If

        Return validparms
    End Function

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        Dim mess As String
        Dim indication(1) As String

        If ValidatedInits() Then
            ' Setting DialogResult on a modal form closes it and returns OK to the caller.
            Me.DialogResult = DialogResult.OK
        Else
            ' The comma message takes priority, and ErrorParmNo is not consulted in that case.
            If AnyCommaInNumericEntry Then
                MsgBox(AnyCommaInNumericEntryMsg)
                Exit Sub
            End If
            ' Codes 0-4 share one message worded for 0, 1 or 2 tests; with two tests it ends "and
            ' dichotomous tests sensitivities and specificities must be in [0,1]."
            If ErrorParmNo <= 4 Then
                mess = "All initial values for prevalence "
                If NDichotomousTests > 0 Then
                    mess = mess & "and dichotomous test"
                    If NDichotomousTests > 1 Then
                        mess = mess & "s sensitivities and specificities "
                    Else
                        mess = mess & " sensitivity and specificity "
                    End If
                End If
                mess = mess & "must be in [0,1]."
                MsgBox(mess)
            ElseIf ErrorParmNo = 5 Then
                mess = "Continuous test scores (" + ContinuousVarname + ") initial means must be specified."
                MsgBox(mess)
            ElseIf ErrorParmNo = 6 Then
                mess = "Continuous test scores (" + ContinuousVarname + ") initial means must differ between Diseased and Non Diseased groups."
                MsgBox(mess)
            ElseIf ErrorParmNo = 7 Then
                mess = "Initial s.d.'s for continuous test scores (" + ContinuousVarname + ") must be specified for both Diseased and Non Diseased groups."
                MsgBox(mess)
            ElseIf ErrorParmNo = 8 Then
                mess = "Initial s.d. for continuous test scores (" + ContinuousVarname + ") in Non Diseased group must be in the range (" & sdl(0) & " - " & sdu(0) & ")."
                MsgBox(mess)
            ElseIf ErrorParmNo = 9 Then
                mess = "Initial s.d. for continuous test scores (" + ContinuousVarname + ") in Diseased group must be in the range (" & sdl(1) & " - " & sdu(1) & ")."
                MsgBox(mess)
            ElseIf ErrorParmNo = 100 Then
                ' The two words are swapped so that the warning contrasts the entered direction
                ' with the prior one.
                If InitialMeanIsHigherInDiseasedGroup Then
                    indication(0) = "higher" : indication(1) = "lower"
                Else
                    indication(0) = "lower" : indication(1) = "higher"
                End If
                mess = "Initial value for continuous test score mean is " & indication(0) & " in the Diseased group compared to the Non Diseased group"
                mess = mess + ControlChars.NewLine & _
                    "while prior mean in Diseased group was previously set " & indication(1) & " than prior mean in Non Diseased group."
                ' Unlike the other codes this one is only a warning: OK closes the dialog with the
                ' values as entered, and Cancel leaves it open for editing.
                If MsgBox(mess, MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "Warning") = MsgBoxResult.Ok Then _
                    Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Hands the InstructionsManual value to the shell, which opens it with its associated
        ' program.
        Process.Start(InstructionsManual)
    End Sub
End Class
