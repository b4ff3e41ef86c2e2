' Entry point of a dialog-driven front end that is started with a fixed list of command-line
' arguments and runs exactly one action, chosen by a numeric code among those arguments. Most
' actions show one or a few modal forms. Some end at once, some write a short plain-text result
' file whose path is also an argument. The problem-description action checks a web page for a
' newer version, then leads the user through the data file, prevalence, continuous test, up to two
' dichotomous tests, sampler settings and optional per-chain starting values, and then a review
' loop that can reopen any of them. It finally writes every setting to the result file with period
' decimals. All state is shared through Public module fields and single form instances, and any
' cancellation writes "CANCELLED" to the result file and ends the process.
Imports System.Diagnostics.Process
Imports System.Text.RegularExpressions

Module Module1
    Public Outfile As OutfileStructure
    Public Pkg As PkgStructure
    ''' <summary>
    ''' Action is private and every field is zero until InitializeActionCodes runs, so main must
    ''' call that before comparing the action argument; otherwise an argument of 0 would match the
    ''' first branch.
    ''' </summary>
    Private Action As ActionStructure
    ''' <summary>
    ''' needed and lmax come from the command line; location is set empty at the start of main and
    ''' is written to the result file only when it is needed and non-empty.
    ''' </summary>
    Public AltTempDir As AltTempDirStructure
    Public Const MaxNChains As Integer = 5 'for certain arrays this is larger by 1
    ''' <summary>
    ''' Caps how many records are read from the previous dichotomous tests list file.
    ''' </summary>
    Public Const MaxNPREV As Integer = 20

    ''' <summary>
    ''' Integer codes that the action argument is compared against; the values are assigned in
    ''' InitializeActionCodes, not here.
    ''' </summary>
    Public Structure ActionStructure
        Dim getProblemDescription As Integer
        Dim promptErrorMsg As Integer
        Dim setPaths As Integer
        Dim viewOutputFiles As Integer
        Dim WBImmortalityKey As Integer
    End Structure

    Public Structure AltTempDirStructure
        Dim location As String
        Dim needed As Boolean
        ''' <summary>
        ''' Gets one less than the numeric argument that follows the needed flag, so "260" becomes
        ''' 259; a non-numeric argument leaves it at 0.
        ''' </summary>
        Dim lmax As Integer
    End Structure

    ''' <summary>
    ''' VB is the result file that main and Cancel overwrite. DoNotAskMeAgain is a file of version
    ''' strings, one per line; a listed version does not trigger the new-version prompt.
    ''' </summary>
    Public Structure OutfileStructure
        Dim VB As String
        Dim paths2use As String
        Dim DoNotAskMeAgain As String
    End Structure

    ''' <summary>
    ''' Filled from the first four command-line arguments. ChangeLog is the address downloaded for
    ''' the version check, and CurrentVersion is what the downloaded version string is compared
    ''' with.
    ''' </summary>
    Public Structure PkgStructure
        Dim Name As String
        Dim CurrentVersion As String
        Dim Webpage As String
        Dim ChangeLog As String
    End Structure

    ''' <summary>
    ''' One record per chain, holding the starting values exactly as typed into the Inits form. The
    ''' review dialog rounds them for display. The writer always writes the first five fields and
    ''' the last four only as far as the number of dichotomous tests allows.
    ''' </summary>
    Public Structure StartingValues
        Dim prev As String
        Dim s1 As String
        Dim c1 As String
        Dim s2 As String
        Dim c2 As String
        Dim prevmean As String
        Dim prevsd As String
        Dim nonprevmean As String
        Dim nonprevsd As String
    End Structure

    ''' <summary>
    ''' Only one pair is meaningful at a time: alpha and beta when DefinedThroughMoments is False,
    ''' mu and sigma when it is True. Every reader and writer below checks the flag to pick the
    ''' pair.
    ''' </summary>
    Public Structure BetaParms
        Dim alpha As String
        Dim beta As String
        Dim mu As String
        Dim sigma As String
        Dim DefinedThroughMoments As Boolean
    End Structure

    Public Structure DichotomousTestDescription
        Dim sens As BetaParms
        Dim spec As BetaParms
        Dim label As String
    End Structure

    ''' <summary>
    ''' Each form is created once and reused. A form closed after ShowDialog is hidden rather than
    ''' disposed, so its controls keep the entered values, which the review loop relies on when it
    ''' reopens a form for editing.
    ''' </summary>
    Public Flag As New Flag
    Public InputDataFile As New InputDataFile
    Public ContinuousTest As New ContinuousTest
    Public DichotomousTest As New DichotomousTest
    Public DownloadWinBUGSImmortalityKey As New DownloadWinBUGSImmortalityKey
    Public ErrorMsg As New ErrorMsg
    Public Inits As New Inits
    Public Gibbs As New gibbs
    Public LargerValuesInWhichGroup As New LargerValuesInWhichGroup
    Public NeedAlternateTempDir As New NeedAlternateTempDir
    Public NewVersionAvailable As New NewVersionAvailable
    Public Prev As New Prevalence
    Public ProgramCompleted As New ProgramCompleted
    Public ReviewParms As New ReviewParms
    Public SettingPaths As New SettingPaths
    Public UseInits As New UseInits
    Public warning As New Warning

    ''' <summary>
    ''' CurDir() is read when the module's fields are initialised, before main's body runs, so CWD
    ''' is the directory the program was started in.
    ''' </summary>
    Public CWD As String = CurDir()
    Public NDichotomousTests As Integer = 0
    ''' <summary>
    ''' Holds at most MaxNPREV records, indices 0 to 19; DichotomousTestParms holds the current
    ''' problem's two tests at indices 0 and 1.
    ''' </summary>
    Public PreviousDichotomousTest(MaxNPREV - 1) As DichotomousTestDescription
    Public DichotomousTestParms(1) As DichotomousTestDescription
    Public DichotomousVarname(1) As String
    Public ContinuousVarname As String
    Public ContinuousTestCol As Integer
    Public NChains As Integer
    Public NChainsBefore As Integer
    Public NPreviousDichotomousTests As Integer
    Public LargerValuesInDiseasedGroup As Boolean
    ''' <summary>
    ''' Index 0 is the nonprev group and index 1 the prev group, matching how main fills sdl and sdu
    ''' from the sdlowernonprev and sdlowerprev boxes.
    ''' </summary>
    Public sdl(1), sdu(1), sd0max(1), sd1min(1) As Double
    Public UserInits As Boolean
    ''' <summary>
    ''' CStr formats with the current culture, so this is True exactly when 0.1 prints as "0,1",
    ''' that is, when the comma is the decimal mark. It drives DecimalStr, ForbiddenDecimalCharacter
    ''' and the messages chosen at the start of main.
    ''' </summary>
    Public ItalianStyle As Boolean = CStr(0.1).IndexOf(",") >= 0
    Public ROCCurveRequested As Boolean
    Public KnowWhichGroupHasHigherValues As Boolean
    Public InstallInstructions As String
    Public PreviousDichotomousTestsList As String
    Public InstructionsManual As String
    Public AnyCommaInNumericEntryMsg As String
    Public AnyCommaInNumericEntryMsg4Integers As String
    Public LastInputs As String
    Public LastOutputs As String
    Public PreviousContinuousTestsList As String
    Public PreviousDiseasesList As String
    ''' <summary>
    ''' Set by the version check; MoreRecentVersion keeps its empty value unless a newer,
    ''' not-suppressed version was found.
    ''' </summary>
    Public MoreRecentVersionAvailable As Boolean = False
    Public MoreRecentVersion As String = String.Empty
    ''' <summary>
    ''' Filled from the command line only when no alternative temporary directory is needed;
    ''' otherwise it stays empty.
    ''' </summary>
    Public TmpDir As String = String.Empty

    ''' <summary>
    ''' Assigns five distinct codes. Any other value of the action argument matches no branch of
    ''' main, which then returns without showing a form or writing a file.
    ''' </summary>
    Public Sub InitializeActionCodes()
        With Action
            .getProblemDescription = 1
            .promptErrorMsg = 3
            .setPaths = 4
            .viewOutputFiles = 7
            .WBImmortalityKey = 8
        End With
    End Sub

    ''' <summary>
    ''' Windows Forms dialogs need the single-threaded apartment. GetCommandLineArgs puts the
    ''' program path at index 0, so the fixed arguments read below start at index 1.
    ''' </summary>
    <STAThread()> _
    Sub main()

        Dim parms() As String = System.Environment.GetCommandLineArgs()
        Dim testno, i, chainno As Integer
        ' A VB array bound is the last index, so this has MaxNChains + 1 = 6 slots (0 to 5);
        ' chains use indices 0 to NChains - 1.
        Dim StartingValue(MaxNChains) As StartingValues
        ' Receives the nonprev mean (index 0) and the prev mean (index 1) to decide which group
        ' has larger values.
        Dim tmpdbl() As Double = {0, 0}
        Dim nextparm As Integer = 0
        Dim actioncode As Integer
        Dim UseAlternateTemporaryDirectory As Boolean

        InitializeActionCodes()
        AltTempDir.location = String.Empty

        ' The message names the character that is not the local decimal mark: under ItalianStyle
        ' periods are refused, otherwise commas.
        If ItalianStyle Then
            AnyCommaInNumericEntryMsg = "To remove ambiguity, we do not allow periods in numeric input." & vbCrLf & _
                                    "Please remove or replace with comma as needed."
            AnyCommaInNumericEntryMsg4Integers = "To remove ambiguity, we do not allow periods in numeric input." & vbCrLf & _
                                    "Please remove."
        Else
            AnyCommaInNumericEntryMsg = "To remove ambiguity, we do not allow commas in numeric input." & vbCrLf & _
                                    "Please remove or replace with decimal point as needed."
            AnyCommaInNumericEntryMsg4Integers = "To remove ambiguity, we do not allow commas in numeric input." & vbCrLf & _
                        "Please remove."
        End If

        ' Fixed positions: 1 Pkg.Name, 2 CurrentVersion, 3 Webpage, 4 ChangeLog, 5
        ' DoNotAskMeAgain, 6 LastInputs, 7 LastOutputs, 8 InstructionsManual, 9
        ' InstallInstructions, 10 to 12 the three previous-lists files, 13 Outfile.VB, 14 the
        ' alt-temp flag, 15 lmax or TmpDir, 16 the action code; action-specific arguments follow.
        ' A shorter argument list raises an index-out-of-range exception here.
        nextparm = nextparm + 1
        Pkg.Name = parms(nextparm)
        nextparm = nextparm + 1
        Pkg.CurrentVersion = parms(nextparm)
        nextparm = nextparm + 1
        Pkg.Webpage = parms(nextparm)
        nextparm = nextparm + 1
        Pkg.ChangeLog = parms(nextparm)
        nextparm = nextparm + 1
        Outfile.DoNotAskMeAgain = parms(nextparm)
        nextparm = nextparm + 1
        LastInputs = parms(nextparm)
        nextparm = nextparm + 1
        LastOutputs = parms(nextparm)
        nextparm = nextparm + 1
        InstructionsManual = parms(nextparm)
        nextparm = nextparm + 1
        InstallInstructions = parms(nextparm)
        nextparm = nextparm + 1
        PreviousDichotomousTestsList = parms(nextparm)
        nextparm = nextparm + 1
        PreviousDiseasesList = parms(nextparm)
        nextparm = nextparm + 1
        PreviousContinuousTestsList = parms(nextparm)
        nextparm = nextparm + 1
        Outfile.VB = parms(nextparm)
        nextparm = nextparm + 1
        ' The argument is converted implicitly to Boolean, so it must read True or False, or be a
        ' number, where nonzero means True.
        AltTempDir.needed = parms(nextparm)
        nextparm = nextparm + 1
        ' Argument 15 means lmax when the flag is set and TmpDir otherwise, so the caller must
        ' choose what it passes to match argument 14.
        If AltTempDir.needed Then
            If IsNumeric(parms(nextparm)) Then AltTempDir.lmax = parms(nextparm) - 1
        Else
            TmpDir = parms(nextparm)
        End If
        nextparm = nextparm + 1

        ' Implicit conversion to Integer; a non-numeric argument throws here before any form is
        ' shown.
        actioncode = parms(nextparm)

        ' End terminates the process at once, so this action and the next write no result file and
        ' return nothing to the caller.
        If actioncode = Action.WBImmortalityKey Then

            DownloadWinBUGSImmortalityKey.ShowDialog()
            End

        ElseIf actioncode = Action.promptErrorMsg Then

            ' Two extra arguments give the main output file and the log path, shown in the error
            ' form's text boxes.
            nextparm = nextparm + 1
            ErrorMsg.MainOutputFile.Text = parms(nextparm)
            nextparm = nextparm + 1
            ErrorMsg.logfile.Text = parms(nextparm)
            ErrorMsg.ShowDialog()
            End

        ElseIf actioncode = Action.setPaths Then

            ' Two extra arguments prefill the two path boxes; the values accepted by the user are
            ' what get written.
            nextparm = nextparm + 1
            SettingPaths.R.Text = parms(nextparm)
            nextparm = nextparm + 1
            SettingPaths.WinBugs.Text = parms(nextparm)
            ' Shared retry pattern: the form is shown; if it closes with anything but OK, warning
            ' is shown until it returns Retry or Cancel. Cancel calls Cancel(), which never
            ' returns, and Retry reopens the form. Every dialog loop below follows this pattern
            ' unless noted.
            Do
                SettingPaths.ShowDialog()
                If SettingPaths.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Do
                        warning.ShowDialog()
                    Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                    If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Cancel(Outfile.VB)
                    End If
                End If
            Loop Until SettingPaths.DialogResult = Windows.Forms.DialogResult.OK
            ' The result file is overwritten with exactly two lines, the two paths in the order
            ' shown in the form.
            FileOpen(1, Outfile.VB, OpenMode.Output)
            PrintLine(1, SettingPaths.R.Text)
            PrintLine(1, SettingPaths.WinBugs.Text)
            FileClose(1)

        ElseIf actioncode = Action.viewOutputFiles Then

            ' Arguments 17 to 22 fill the completion form; argument 23 is a flag that decides
            ' whether five more follow.
            nextparm = nextparm + 1
            ProgramCompleted.ShowTrap060Panel = parms(nextparm)
            nextparm = nextparm + 1
            ProgramCompleted.MainLog.Text = parms(nextparm)
            nextparm = nextparm + 1
            ProgramCompleted.ODC.Text = parms(nextparm)
            nextparm = nextparm + 1
            ProgramCompleted.TextLog.Text = parms(nextparm)
            nextparm = nextparm + 1
            ProgramCompleted.PrevPcnt.Text = parms(nextparm)
            nextparm = nextparm + 1
            ProgramCompleted.DoNotMonitorIndivProbs = parms(nextparm)
            nextparm = nextparm + 1
            ' When the flag converts to False, arguments 24 to 28 give the ROC-related output
            ' paths; when True they are absent and those boxes are not set here.
            If Not CBool(parms(nextparm)) Then
                nextparm = nextparm + 1
                ProgramCompleted.ROCplot.Text = parms(nextparm)
                nextparm = nextparm + 1
                ProgramCompleted.ROCtxt.Text = parms(nextparm)
                nextparm = nextparm + 1
                ProgramCompleted.SensSpecCoords.Text = parms(nextparm)
                nextparm = nextparm + 1
                ProgramCompleted.PredictiveValues.Text = parms(nextparm)
                nextparm = nextparm + 1
                ProgramCompleted.LRatios.Text = parms(nextparm)
            End If
            ' No result file is written for this action; main ends after the dialog closes.
            ProgramCompleted.ShowDialog()

        ElseIf actioncode = Action.getProblemDescription Then

            ' Runs before any input form. When a newer version is reported, every answer except
            ' Ignore ends the session through Cancel.
            CheckPackageMoreRecentVersionAvailability(Pkg.Name)
            If MoreRecentVersionAvailable Then
                NewVersionAvailable.ShowDialog()
                If NewVersionAvailable.DialogResult <> Windows.Forms.DialogResult.Ignore Then
                    Cancel(Outfile.VB)
                End If
            End If

            Do
                InputDataFile.ShowDialog()
                If InputDataFile.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Do
                        warning.ShowDialog()
                    Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                    If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Cancel(Outfile.VB)
                    End If
                End If
            Loop Until InputDataFile.DialogResult = Windows.Forms.DialogResult.OK

            ' Restores the startup directory, so later relative paths, including the result file,
            ' resolve from where the program started regardless of what the data-file dialog left
            ' as current.
            ChDir(CWD)

            Do
                Prev.ShowDialog()
                If Prev.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Do
                        warning.ShowDialog()
                    Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                    If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Cancel(Outfile.VB)
                    End If
                End If
            Loop Until Prev.DialogResult = Windows.Forms.DialogResult.OK

            Do
                ContinuousTest.ShowDialog()
                If ContinuousTest.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Do
                        warning.ShowDialog()
                    Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                    If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Cancel(Outfile.VB)
                    End If
                End If
            Loop Until ContinuousTest.DialogResult = Windows.Forms.DialogResult.OK

            ' The ROC flag and the sd bounds are read right after the continuous test form; the
            ' Text values are converted implicitly to Double using the current culture.
            ROCCurveRequested = Not ContinuousTest.DoNotPlotROC.Checked
            sdl(0) = ContinuousTest.sdlowernonprev.Text
            sdu(0) = ContinuousTest.sduppernonprev.Text
            sdl(1) = ContinuousTest.sdlowerprev.Text
            sdu(1) = ContinuousTest.sdupperprev.Text
            tmpdbl(0) = ContinuousTest.mumeannonprev.Text
            tmpdbl(1) = ContinuousTest.mumeanprev.Text
            ' Example: nonprev mean 10, prev mean 12 gives KnowWhichGroupHasHigherValues True and
            ' LargerValuesInDiseasedGroup True. Equal means give no ordering, so the user is asked
            ' below.
            If tmpdbl(0) = tmpdbl(1) Then
                KnowWhichGroupHasHigherValues = False
            Else
                KnowWhichGroupHasHigherValues = True
                LargerValuesInDiseasedGroup = (tmpdbl(1) > tmpdbl(0))
            End If

            If Not KnowWhichGroupHasHigherValues Then
                Do
                    LargerValuesInWhichGroup.ShowDialog()
                    If LargerValuesInWhichGroup.DialogResult <> Windows.Forms.DialogResult.OK Then
                        Do
                            warning.ShowDialog()
                        Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                        If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                            Cancel(Outfile.VB)
                        End If
                    End If
                Loop Until LargerValuesInWhichGroup.DialogResult = Windows.Forms.DialogResult.OK
                ' The Diseased option decides the ordering when the means cannot.
                LargerValuesInDiseasedGroup = LargerValuesInWhichGroup.Diseased.Checked
                KnowWhichGroupHasHigherValues = True
            End If

            If NDichotomousTests > 0 Then

                ' Six lines per record: label, sensitivity moments flag, two sensitivity numbers,
                ' specificity moments flag, two specificity numbers. Numbers are converted to the
                ' local decimal mark. The array has MaxNPREV slots, indices 0 to 19, so records past
                ' the 20th are not read.
                If IO.File.Exists(PreviousDichotomousTestsList) Then
                    testno = 0
                    FileOpen(1, PreviousDichotomousTestsList, OpenMode.Input)
                    Do Until EOF(1) Or testno = MaxNPREV
                        PreviousDichotomousTest(testno).label = LineInput(1)
                        ' The flag line is converted implicitly to Boolean, so it must read True
                        ' or False for the record to parse in step.
                        PreviousDichotomousTest(testno).sens.DefinedThroughMoments = LineInput(1)
                        If PreviousDichotomousTest(testno).sens.DefinedThroughMoments Then
                            PreviousDichotomousTest(testno).sens.mu = DecimalStr(LineInput(1))
                            PreviousDichotomousTest(testno).sens.sigma = DecimalStr(LineInput(1))
                        Else
                            PreviousDichotomousTest(testno).sens.alpha = DecimalStr(LineInput(1))
                            PreviousDichotomousTest(testno).sens.beta = DecimalStr(LineInput(1))
                        End If
                        PreviousDichotomousTest(testno).spec.DefinedThroughMoments = LineInput(1)
                        If PreviousDichotomousTest(testno).spec.DefinedThroughMoments Then
                            PreviousDichotomousTest(testno).spec.mu = DecimalStr(LineInput(1))
                            PreviousDichotomousTest(testno).spec.sigma = DecimalStr(LineInput(1))
                        Else
                            PreviousDichotomousTest(testno).spec.alpha = DecimalStr(LineInput(1))
                            PreviousDichotomousTest(testno).spec.beta = DecimalStr(LineInput(1))
                        End If
                        testno += 1
                    Loop
                    FileClose(1)
                    ' Set only when the list file exists; otherwise NPreviousDichotomousTests
                    ' keeps its earlier value, 0 unless changed elsewhere.
                    NPreviousDichotomousTests = testno
                End If

                ' testno 1 and 2 map to DichotomousTestParms indices 0 and 1. The form is told
                ' which test it is showing, and for the second test it also receives the first
                ' test's label.
                For testno = 1 To NDichotomousTests

                    DichotomousTest.testno = testno
                    If testno = 2 Then
                        DichotomousTest.TestOneLabel = DichotomousTestParms(0).label
                    End If

                    Do
                        DichotomousTest.ShowDialog()
                        If DichotomousTest.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Do
                                warning.ShowDialog()
                            Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                            If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                Cancel(Outfile.VB)
                            End If
                        End If
                    Loop Until DichotomousTest.DialogResult = Windows.Forms.DialogResult.OK

                    ' Only the pair matching each flag is copied, so the other pair of the
                    ' BetaParms entry keeps whatever it held before.
                    DichotomousTestParms(testno - 1).sens.DefinedThroughMoments = DichotomousTest.sDefinedThroughMoments
                    If DichotomousTest.sDefinedThroughMoments Then
                        DichotomousTestParms(testno - 1).sens.mu = DichotomousTest.SensMu
                        DichotomousTestParms(testno - 1).sens.sigma = DichotomousTest.SensSigma
                    Else
                        DichotomousTestParms(testno - 1).sens.alpha = DichotomousTest.SensAlpha.Text
                        DichotomousTestParms(testno - 1).sens.beta = DichotomousTest.SensBeta.Text
                    End If
                    DichotomousTestParms(testno - 1).spec.DefinedThroughMoments = DichotomousTest.cDefinedThroughMoments
                    If DichotomousTest.cDefinedThroughMoments Then
                        DichotomousTestParms(testno - 1).spec.mu = DichotomousTest.SpecMu
                        DichotomousTestParms(testno - 1).spec.sigma = DichotomousTest.SpecSigma
                    Else
                        DichotomousTestParms(testno - 1).spec.alpha = DichotomousTest.SpecAlpha.Text
                        DichotomousTestParms(testno - 1).spec.beta = DichotomousTest.SpecBeta.Text
                    End If
                    DichotomousTestParms(testno - 1).label = DichotomousTest.DiagnosticTestLabel.Text
                Next testno

            End If

            ' The sampler form receives the number of data lines from the input form before it is
            ' shown.
            Gibbs.nDataLines = InputDataFile.NDataLines

            Do
                Gibbs.ShowDialog()
                If Gibbs.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Do
                        warning.ShowDialog()
                    Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                    If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Cancel(Outfile.VB)
                    End If
                End If
            Loop Until Gibbs.DialogResult = Windows.Forms.DialogResult.OK

            ' SelectedIndex is zero-based, so index 0 gives 1 chain and index 4 gives 5. With
            ' nothing selected it is -1, giving 0, which the next line raises to 1.
            NChains = Gibbs.nchains.SelectedIndex + 1
            If NChains = 0 Then NChains = 1
            ' Both inits forms are told the chain count before either is shown.
            UseInits.nchains = NChains
            Inits.NChains = NChains

            Do
                UseInits.ShowDialog()
                If UseInits.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Do
                        warning.ShowDialog()
                    Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                    If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Cancel(Outfile.VB)
                    End If
                End If
            Loop Until UseInits.DialogResult = Windows.Forms.DialogResult.OK
            ' RGenerated True means the user chose not to enter starting values, so UserInits is
            ' its negation.
            UserInits = Not UseInits.RGenerated
            If UserInits Then
                For chainno = 1 To NChains
                    ' Chains before the last show "Enter next chain inits >>"; the last shows
                    ' "Next >>".
                    If chainno < NChains Then
                        Inits.Ok.Text = "Enter next chain inits >>"
                    Else
                        Inits.Ok.Text = "Next >>"
                    End If
                    ' The form is told which chain it is editing; the values typed are stored in
                    ' slot chainno - 1.
                    Inits.chainno = chainno
                    Do
                        Inits.ShowDialog()
                        If Inits.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Do
                                warning.ShowDialog()
                            Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                            If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                Cancel(Outfile.VB)
                            End If
                        End If
                    Loop Until Inits.DialogResult = Windows.Forms.DialogResult.OK
                    ' The texts are stored verbatim, with no rounding or decimal conversion;
                    ' conversion happens only for display and on output.
                    StartingValue(chainno - 1).prev = Inits.prev.Text
                    StartingValue(chainno - 1).prevmean = Inits.prevmean.Text
                    StartingValue(chainno - 1).prevsd = Inits.prevsd.Text
                    StartingValue(chainno - 1).nonprevmean = Inits.nonprevmean.Text
                    StartingValue(chainno - 1).nonprevsd = Inits.nonprevsd.Text
                    StartingValue(chainno - 1).s1 = Inits.s1.Text
                    StartingValue(chainno - 1).c1 = Inits.c1.Text
                    StartingValue(chainno - 1).s2 = Inits.s2.Text
                    StartingValue(chainno - 1).c2 = Inits.c2.Text
                Next chainno
            End If

            ' Unlike the other loops, a non-OK close asks a MsgBox: OK there ends the session,
            ' Cancel reopens the form.
            If AltTempDir.needed Then
                Do
                    NeedAlternateTempDir.ShowDialog()
                    If NeedAlternateTempDir.DialogResult <> Windows.Forms.DialogResult.OK Then
                        If MsgBox("Are you sure you want to end BayesContinuousDiagnosticTest session?", _
                            vbCritical + vbOKCancel, "Warning") = vbOK Then Cancel(Outfile.VB)
                    End If
                Loop Until NeedAlternateTempDir.DialogResult = Windows.Forms.DialogResult.OK
            End If

            ' These flags are set once before the review loop; branches 4 and 201 turn warning's
            ' flag off while new starting values are entered and back on afterwards.
            Prev.ReviewingParms = True
            ContinuousTest.ReviewingParms = True
            DichotomousTest.ReviewingParms = True
            warning.ReviewingParms = True
            Inits.ReviewingParms = True
            UseInits.ReviewingParms = True
            Gibbs.ReviewingParms = True
            ' These are set once; the values set inside the loop are refreshed on every pass
            ' because an edit can change them.
            ReviewParms.ntests = NDichotomousTests
            ReviewParms.InputDataFile.Text = InputDataFile.DataFile.Text
            ReviewParms.OutputFileLocation.Text = InputDataFile.Outfile.Text

            ' Review loop. changeparm is reset to -1 before each showing, and the review form sets
            ' it to the part to change: 0 Prev, 1 or 2 a dichotomous test, 3 the continuous test,
            ' 4 the sampler settings, 5 switch to generated inits, 201 choose again how inits are
            ' made, 301 to 305 the inits of chain 1 to 5. The loop ends only on OK with changeparm
            ' still negative.
            Do

                ReviewParms.changeparm = -1
                ReviewParms.nchains = NChains
                ReviewParms.niter = Gibbs.niter.Text
                ReviewParms.burnin = Gibbs.burnin.Text
                ReviewParms.UserInits = UserInits
                ReviewParms.MonitoredIndivProbs = Not Gibbs.DoNotMonitorIndividualProbs.Checked

                ReviewParms.lblCont.Text = ContinuousTest.TestLabel.Text
                ' Index 1 is the prev group and index 0 the nonprev group, as in sdl and sdu.
                ReviewParms.mu(1) = ContinuousTest.mumeanprev.Text
                ReviewParms.theta(1) = ContinuousTest.ScaleParm(1)
                ReviewParms.DefinedThroughPrecision(1) = ContinuousTest.ScaleDefinedThroughPrecision(1)
                ReviewParms.sd0(1) = ContinuousTest.sdlowerprev.Text
                ReviewParms.sd1(1) = ContinuousTest.sdupperprev.Text
                ReviewParms.mu(0) = ContinuousTest.mumeannonprev.Text
                ReviewParms.theta(0) = ContinuousTest.ScaleParm(0)
                ReviewParms.DefinedThroughPrecision(0) = ContinuousTest.ScaleDefinedThroughPrecision(0)
                ReviewParms.sd0(0) = ContinuousTest.sdlowernonprev.Text
                ReviewParms.sd1(0) = ContinuousTest.sduppernonprev.Text

                If UserInits Then
                    ' Passing a .Text property ByRef makes VB write the result back into the
                    ' control after the call. Chains above NChains get empty boxes, so with
                    ' NChains = 2 the chain 3 to 5 boxes are cleared.
                    PrintInits(ReviewParms.p0ch1.Text, StartingValue(0).prev, True)
                    PrintInits(ReviewParms.prevmean0ch1.Text, StartingValue(0).prevmean, True)
                    PrintInits(ReviewParms.prevsd0ch1.Text, StartingValue(0).prevsd, True)
                    PrintInits(ReviewParms.nonprevmean0ch1.Text, StartingValue(0).nonprevmean, True)
                    PrintInits(ReviewParms.nonprevsd0ch1.Text, StartingValue(0).nonprevsd, True)
                    PrintInits(ReviewParms.s10ch1.Text, StartingValue(0).s1, True)
                    PrintInits(ReviewParms.c10ch1.Text, StartingValue(0).c1, True)
                    PrintInits(ReviewParms.s20ch1.Text, StartingValue(0).s2, True)
                    PrintInits(ReviewParms.c20ch1.Text, StartingValue(0).c2, True)
                    PrintInits(ReviewParms.p0ch2.Text, StartingValue(1).prev, NChains >= 2)
                    PrintInits(ReviewParms.prevmean0ch2.Text, StartingValue(1).prevmean, NChains >= 2)
                    PrintInits(ReviewParms.prevsd0ch2.Text, StartingValue(1).prevsd, NChains >= 2)
                    PrintInits(ReviewParms.nonprevmean0ch2.Text, StartingValue(1).nonprevmean, NChains >= 2)
                    PrintInits(ReviewParms.nonprevsd0ch2.Text, StartingValue(1).nonprevsd, NChains >= 2)
                    PrintInits(ReviewParms.s10ch2.Text, StartingValue(1).s1, NChains >= 2)
                    PrintInits(ReviewParms.c10ch2.Text, StartingValue(1).c1, NChains >= 2)
                    PrintInits(ReviewParms.s20ch2.Text, StartingValue(1).s2, NChains >= 2)
                    PrintInits(ReviewParms.c20ch2.Text, StartingValue(1).c2, NChains >= 2)
                    PrintInits(ReviewParms.p0ch3.Text, StartingValue(2).prev, NChains >= 3)
                    PrintInits(ReviewParms.prevmean0ch3.Text, StartingValue(2).prevmean, NChains >= 3)
                    PrintInits(ReviewParms.prevsd0ch3.Text, StartingValue(2).prevsd, NChains >= 3)
                    PrintInits(ReviewParms.nonprevmean0ch3.Text, StartingValue(2).nonprevmean, NChains >= 3)
                    PrintInits(ReviewParms.nonprevsd0ch3.Text, StartingValue(2).nonprevsd, NChains >= 3)
                    PrintInits(ReviewParms.s10ch3.Text, StartingValue(2).s1, NChains >= 3)
                    PrintInits(ReviewParms.c10ch3.Text, StartingValue(2).c1, NChains >= 3)
                    PrintInits(ReviewParms.s20ch3.Text, StartingValue(2).s2, NChains >= 3)
                    PrintInits(ReviewParms.c20ch3.Text, StartingValue(2).c2, NChains >= 3)
                    PrintInits(ReviewParms.p0ch4.Text, StartingValue(3).prev, NChains >= 4)
                    PrintInits(ReviewParms.prevmean0ch4.Text, StartingValue(3).prevmean, NChains >= 4)
                    PrintInits(ReviewParms.prevsd0ch4.Text, StartingValue(3).prevsd, NChains >= 4)
                    PrintInits(ReviewParms.nonprevmean0ch4.Text, StartingValue(3).nonprevmean, NChains >= 4)
                    PrintInits(ReviewParms.nonprevsd0ch4.Text, StartingValue(3).nonprevsd, NChains >= 4)
                    PrintInits(ReviewParms.s10ch4.Text, StartingValue(3).s1, NChains >= 4)
                    PrintInits(ReviewParms.c10ch4.Text, StartingValue(3).c1, NChains >= 4)
                    PrintInits(ReviewParms.s20ch4.Text, StartingValue(3).s2, NChains >= 4)
                    PrintInits(ReviewParms.c20ch4.Text, StartingValue(3).c2, NChains >= 4)
                    PrintInits(ReviewParms.p0ch5.Text, StartingValue(4).prev, NChains >= 5)
                    PrintInits(ReviewParms.prevmean0ch5.Text, StartingValue(4).prevmean, NChains >= 5)
                    PrintInits(ReviewParms.prevsd0ch5.Text, StartingValue(4).prevsd, NChains >= 5)
                    PrintInits(ReviewParms.nonprevmean0ch5.Text, StartingValue(4).nonprevmean, NChains >= 5)
                    PrintInits(ReviewParms.nonprevsd0ch5.Text, StartingValue(4).nonprevsd, NChains >= 5)
                    PrintInits(ReviewParms.s10ch5.Text, StartingValue(4).s1, NChains >= 5)
                    PrintInits(ReviewParms.c10ch5.Text, StartingValue(4).c1, NChains >= 5)
                    PrintInits(ReviewParms.s20ch5.Text, StartingValue(4).s2, NChains >= 5)
                    PrintInits(ReviewParms.c20ch5.Text, StartingValue(4).c2, NChains >= 5)
                End If

                ' Plot settings are copied for display on every pass, so changes made through
                ' branch 3 appear in the next review.
                ReviewParms.DoNotPlotRoc = ContinuousTest.DoNotPlotROC.Checked
                ReviewParms.K0 = ContinuousTest.K0.Text
                ReviewParms.K1 = ContinuousTest.K1.Text
                ReviewParms.Kmodeby = ContinuousTest.Kmodeby.Checked
                ReviewParms.KBY = ContinuousTest.KBY.Text
                ReviewParms.Klen = ContinuousTest.Klen.Text

                ReviewParms.ShowDialog()

                ' After Retry the branch checks below still run with the current changeparm, and
                ' the loop test repeats because the result was not OK.
                If ReviewParms.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Do
                        warning.ShowDialog()
                    Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                    If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Cancel(Outfile.VB)
                    End If
                End If

                ' Code 0 reopens Prev with its earlier entries; the writer reads the new values
                ' straight from the form, so nothing is copied out here.
                If ReviewParms.changeparm = 0 Then
                    Do
                        Prev.ShowDialog()
                        If Prev.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Do
                                warning.ShowDialog()
                            Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                            If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                Cancel(Outfile.VB)
                            End If
                        End If
                    Loop Until Prev.DialogResult = Windows.Forms.DialogResult.OK

                ElseIf ReviewParms.changeparm >= 1 And ReviewParms.changeparm <= 2 Then
                    ' The chosen test is loaded into the form from DichotomousTestParms, using
                    ' only the pair matching each flag, and then shown and stored back. The
                    ' matching Inits label is updated so the inits form shows the new test name.
                    DichotomousTest.testno = ReviewParms.changeparm
                    DichotomousTest.DiagnosticTestLabel.Text = DichotomousTestParms(DichotomousTest.testno - 1).label
                    DichotomousTest.sDefinedThroughMoments = DichotomousTestParms(ReviewParms.changeparm - 1).sens.DefinedThroughMoments
                    If DichotomousTest.sDefinedThroughMoments Then
                        DichotomousTest.SensMu = DichotomousTestParms(ReviewParms.changeparm - 1).sens.mu
                        DichotomousTest.SensSigma = DichotomousTestParms(ReviewParms.changeparm - 1).sens.sigma
                    Else
                        DichotomousTest.SensAlpha.Text = DichotomousTestParms(ReviewParms.changeparm - 1).sens.alpha
                        DichotomousTest.SensBeta.Text = DichotomousTestParms(ReviewParms.changeparm - 1).sens.beta
                    End If
                    DichotomousTest.cDefinedThroughMoments = DichotomousTestParms(ReviewParms.changeparm - 1).spec.DefinedThroughMoments
                    If DichotomousTest.cDefinedThroughMoments Then
                        DichotomousTest.SpecMu = DichotomousTestParms(ReviewParms.changeparm - 1).spec.mu
                        DichotomousTest.SpecSigma = DichotomousTestParms(ReviewParms.changeparm - 1).spec.sigma
                    Else
                        DichotomousTest.SpecAlpha.Text = DichotomousTestParms(ReviewParms.changeparm - 1).spec.alpha
                        DichotomousTest.SpecBeta.Text = DichotomousTestParms(ReviewParms.changeparm - 1).spec.beta
                    End If
                    Do
                        DichotomousTest.ShowDialog()
                        If DichotomousTest.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Do
                                warning.ShowDialog()
                            Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                            If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                Cancel(Outfile.VB)
                            End If
                        End If
                    Loop Until DichotomousTest.DialogResult = Windows.Forms.DialogResult.OK
                    DichotomousTestParms(ReviewParms.changeparm - 1).sens.DefinedThroughMoments = DichotomousTest.sDefinedThroughMoments
                    If DichotomousTest.sDefinedThroughMoments Then
                        DichotomousTestParms(ReviewParms.changeparm - 1).sens.mu = DichotomousTest.SensMu
                        DichotomousTestParms(ReviewParms.changeparm - 1).sens.sigma = DichotomousTest.SensSigma
                    Else
                        DichotomousTestParms(ReviewParms.changeparm - 1).sens.alpha = DichotomousTest.SensAlpha.Text
                        DichotomousTestParms(ReviewParms.changeparm - 1).sens.beta = DichotomousTest.SensBeta.Text
                    End If
                    DichotomousTestParms(ReviewParms.changeparm - 1).spec.DefinedThroughMoments = DichotomousTest.cDefinedThroughMoments
                    If DichotomousTest.cDefinedThroughMoments Then
                        DichotomousTestParms(ReviewParms.changeparm - 1).spec.mu = DichotomousTest.SpecMu
                        DichotomousTestParms(ReviewParms.changeparm - 1).spec.sigma = DichotomousTest.SpecSigma
                    Else
                        DichotomousTestParms(ReviewParms.changeparm - 1).spec.alpha = DichotomousTest.SpecAlpha.Text
                        DichotomousTestParms(ReviewParms.changeparm - 1).spec.beta = DichotomousTest.SpecBeta.Text
                    End If
                    DichotomousTestParms(ReviewParms.changeparm - 1).label = DichotomousTest.DiagnosticTestLabel.Text
                    If ReviewParms.changeparm = 1 Then
                        Inits.test1label.Text = DichotomousTestParms(0).label
                    Else
                        Inits.test2label.Text = DichotomousTestParms(1).label
                    End If

                ElseIf ReviewParms.changeparm = 3 Then

                    ' Finds, for each group, the smallest (sd0max) and largest (sd1min) starting
                    ' sd across all chains. Example: prevsd "2", "1", "3" start both at 2; chain 2
                    ' lowers sd0max to 1; chain 3 raises sd1min to 3. The String values are
                    ' compared numerically because the other operand is Double.
                    If UserInits Then
                        sd1min(1) = StartingValue(0).prevsd
                        sd0max(1) = sd1min(1)
                        sd1min(0) = StartingValue(0).nonprevsd
                        sd0max(0) = sd1min(0)
                        For chainno = 2 To NChains
                            If StartingValue(chainno - 1).prevsd < sd0max(1) Then
                                sd0max(1) = StartingValue(chainno - 1).prevsd
                            ElseIf StartingValue(chainno - 1).prevsd > sd1min(1) Then
                                sd1min(1) = StartingValue(chainno - 1).prevsd
                            End If
                            If StartingValue(chainno - 1).nonprevsd < sd0max(0) Then
                                sd0max(0) = StartingValue(chainno - 1).nonprevsd
                            ElseIf StartingValue(chainno - 1).nonprevsd > sd1min(0) Then
                                sd1min(0) = StartingValue(chainno - 1).nonprevsd
                            End If
                        Next chainno
                        ' Copies both groups, i = 0 and 1, into the continuous test form's arrays.
                        i = 0
                        Do
                            ContinuousTest.sd0max(i) = sd0max(i)
                            ContinuousTest.sd1min(i) = sd1min(i)
                            i += 1
                        Loop While i <= 1
                    End If

                    ' With generated inits the form is told so, and its sd0max and sd1min arrays
                    ' are not refreshed.
                    ContinuousTest.UserInits = UserInits

                    Do
                        ContinuousTest.ShowDialog()
                        If ContinuousTest.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Do
                                warning.ShowDialog()
                            Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                            If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                Cancel(Outfile.VB)
                            End If
                        End If
                    Loop Until ContinuousTest.DialogResult = Windows.Forms.DialogResult.OK
                    ' The ROC flag and sd bounds are read again so later code sees the edited
                    ' values.
                    ROCCurveRequested = Not ContinuousTest.DoNotPlotROC.Checked
                    sdl(0) = ContinuousTest.sdlowernonprev.Text
                    sdu(0) = ContinuousTest.sduppernonprev.Text
                    sdl(1) = ContinuousTest.sdlowerprev.Text
                    sdu(1) = ContinuousTest.sdupperprev.Text

                ElseIf ReviewParms.changeparm = 4 Then

                    Do
                        Gibbs.ShowDialog()
                        If Gibbs.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Do
                                warning.ShowDialog()
                            Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                            If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                Cancel(Outfile.VB)
                            End If
                        End If
                    Loop Until Gibbs.DialogResult = Windows.Forms.DialogResult.OK
                    ' NChainsBefore remembers the old count. Example: going from 2 to 4 chains
                    ' prompts for chains 3 and 4 only. Lowering the count prompts nothing; the
                    ' extra StartingValue entries stay, but the writer only outputs chains 1 to
                    ' NChains.
                    NChainsBefore = NChains
                    NChains = Gibbs.nchains.SelectedIndex + 1
                    If NChains = 0 Then NChains = 1
                    If UserInits And NChains > NChainsBefore Then
                        warning.ReviewingParms = False
                        Inits.NChains = NChains
                        For chainno = NChainsBefore + 1 To NChains
                            Inits.chainno = chainno
                            ' Preloading shows earlier entries when a chain count was lowered and
                            ' then raised again; chains never entered show empty boxes.
                            Inits.prev.Text = StartingValue(Inits.chainno - 1).prev
                            Inits.prevmean.Text = StartingValue(Inits.chainno - 1).prevmean
                            Inits.prevsd.Text = StartingValue(Inits.chainno - 1).prevsd
                            Inits.nonprevmean.Text = StartingValue(Inits.chainno - 1).nonprevmean
                            Inits.nonprevsd.Text = StartingValue(Inits.chainno - 1).nonprevsd
                            Inits.s1.Text = StartingValue(Inits.chainno - 1).s1
                            Inits.c1.Text = StartingValue(Inits.chainno - 1).c1
                            Inits.s2.Text = StartingValue(Inits.chainno - 1).s2
                            Inits.c2.Text = StartingValue(Inits.chainno - 1).c2
                            If chainno < NChains Then
                                Inits.Ok.Text = "Next chain >>"
                            Else
                                ' The last new chain's button says it returns to the review.
                                Inits.Ok.Text = "Back to problem description reviewal >>"
                            End If
                            Inits.chainno = chainno
                            Do
                                Inits.ShowDialog()
                                If Inits.DialogResult <> Windows.Forms.DialogResult.OK Then
                                    Do
                                        warning.ShowDialog()
                                    Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                                    If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                        Cancel(Outfile.VB)
                                    End If
                                End If
                            Loop Until Inits.DialogResult = Windows.Forms.DialogResult.OK
                            StartingValue(chainno - 1).prev = Inits.prev.Text
                            StartingValue(chainno - 1).prevmean = Inits.prevmean.Text
                            StartingValue(chainno - 1).prevsd = Inits.prevsd.Text
                            StartingValue(chainno - 1).nonprevmean = Inits.nonprevmean.Text
                            StartingValue(chainno - 1).nonprevsd = Inits.nonprevsd.Text
                            StartingValue(chainno - 1).s1 = Inits.s1.Text
                            StartingValue(chainno - 1).c1 = Inits.c1.Text
                            StartingValue(chainno - 1).s2 = Inits.s2.Text
                            StartingValue(chainno - 1).c2 = Inits.c2.Text
                        Next chainno
                        warning.ReviewingParms = True
                    End If

                ElseIf ReviewParms.changeparm = 5 Then
                    ' Code 5 switches to generated inits; StartingValue keeps its entries, but
                    ' they are neither shown in the review, since PrintInits runs only under
                    ' UserInits, nor written.
                    UserInits = False

                ElseIf ReviewParms.changeparm = 201 Then
                    ' Code 201 asks again how inits are made; choosing user inits walks every
                    ' chain, each preloaded with what StartingValue holds.
                    UseInits.nchains = NChains
                    Do
                        UseInits.ShowDialog()
                        If UseInits.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Do
                                warning.ShowDialog()
                            Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                            If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                Cancel(Outfile.VB)
                            End If
                        End If
                    Loop Until UseInits.DialogResult = Windows.Forms.DialogResult.OK
                    UserInits = Not UseInits.RGenerated
                    If UserInits Then
                        warning.ReviewingParms = False
                        Inits.NChains = NChains
                        For chainno = 1 To NChains
                            Inits.chainno = chainno
                            Inits.prev.Text = StartingValue(chainno - 1).prev
                            Inits.prevmean.Text = StartingValue(chainno - 1).prevmean
                            Inits.prevsd.Text = StartingValue(chainno - 1).prevsd
                            Inits.nonprevmean.Text = StartingValue(chainno - 1).nonprevmean
                            Inits.nonprevsd.Text = StartingValue(chainno - 1).nonprevsd
                            Inits.s1.Text = StartingValue(chainno - 1).s1
                            Inits.c1.Text = StartingValue(chainno - 1).c1
                            Inits.s2.Text = StartingValue(chainno - 1).s2
                            Inits.c2.Text = StartingValue(chainno - 1).c2
                            If chainno < NChains Then
                                Inits.Ok.Text = "Next chain >>"
                            Else
                                Inits.Ok.Text = "Back to problem description reviewal >>"
                            End If
                            Do
                                Inits.ShowDialog()
                                If Inits.DialogResult <> Windows.Forms.DialogResult.OK Then
                                    Do
                                        warning.ShowDialog()
                                    Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                                    If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                        Cancel(Outfile.VB)
                                    End If
                                End If
                            Loop Until Inits.DialogResult = Windows.Forms.DialogResult.OK
                            StartingValue(chainno - 1).prev = Inits.prev.Text
                            StartingValue(chainno - 1).prevmean = Inits.prevmean.Text
                            StartingValue(chainno - 1).prevsd = Inits.prevsd.Text
                            StartingValue(chainno - 1).nonprevmean = Inits.nonprevmean.Text
                            StartingValue(chainno - 1).nonprevsd = Inits.nonprevsd.Text
                            StartingValue(chainno - 1).s1 = Inits.s1.Text
                            StartingValue(chainno - 1).c1 = Inits.c1.Text
                            StartingValue(chainno - 1).s2 = Inits.s2.Text
                            StartingValue(chainno - 1).c2 = Inits.c2.Text
                        Next chainno
                        warning.ReviewingParms = True
                    End If

                ElseIf ReviewParms.changeparm >= 301 And ReviewParms.changeparm <= 305 Then
                    ' Codes 301 to 305 map to chain changeparm - 300, so 303 edits chain 3 using
                    ' StartingValue(2). Both test labels are refreshed before showing.
                    Inits.chainno = (ReviewParms.changeparm - 300)
                    Inits.test1label.Text = DichotomousTestParms(0).label
                    Inits.test2label.Text = DichotomousTestParms(1).label
                    Inits.prev.Text = StartingValue(Inits.chainno - 1).prev
                    Inits.prevmean.Text = StartingValue(Inits.chainno - 1).prevmean
                    Inits.prevsd.Text = StartingValue(Inits.chainno - 1).prevsd
                    Inits.nonprevmean.Text = StartingValue(Inits.chainno - 1).nonprevmean
                    Inits.nonprevsd.Text = StartingValue(Inits.chainno - 1).nonprevsd
                    Inits.s1.Text = StartingValue(Inits.chainno - 1).s1
                    Inits.c1.Text = StartingValue(Inits.chainno - 1).c1
                    Inits.s2.Text = StartingValue(Inits.chainno - 1).s2
                    Inits.c2.Text = StartingValue(Inits.chainno - 1).c2
                    Do
                        Inits.ShowDialog()
                        If Inits.DialogResult <> Windows.Forms.DialogResult.OK Then
                            Do
                                warning.ShowDialog()
                            Loop Until warning.DialogResult = Windows.Forms.DialogResult.Retry Or warning.DialogResult = Windows.Forms.DialogResult.Cancel
                            If warning.DialogResult = Windows.Forms.DialogResult.Cancel Then
                                Cancel(Outfile.VB)
                            End If
                        End If
                    Loop Until Inits.DialogResult = Windows.Forms.DialogResult.OK
                    StartingValue(Inits.chainno - 1).prev = Inits.prev.Text
                    StartingValue(Inits.chainno - 1).prevmean = Inits.prevmean.Text
                    StartingValue(Inits.chainno - 1).prevsd = Inits.prevsd.Text
                    StartingValue(Inits.chainno - 1).nonprevmean = Inits.nonprevmean.Text
                    StartingValue(Inits.chainno - 1).nonprevsd = Inits.nonprevsd.Text
                    StartingValue(Inits.chainno - 1).s1 = Inits.s1.Text
                    StartingValue(Inits.chainno - 1).c1 = Inits.c1.Text
                    StartingValue(Inits.chainno - 1).s2 = Inits.s2.Text
                    StartingValue(Inits.chainno - 1).c2 = Inits.c2.Text
                End If
            Loop Until ReviewParms.DialogResult = Windows.Forms.DialogResult.OK And ReviewParms.changeparm < 0

            FileOpen(1, Outfile.VB, OpenMode.Output)
            ' location is set empty at the start of main, so the flag is True only when a
            ' directory is needed and location is non-empty by now; the path line follows only in
            ' that case.
            UseAlternateTemporaryDirectory = AltTempDir.needed And AltTempDir.location.Length > 0
            PrintLine(1, UseAlternateTemporaryDirectory)
            If UseAlternateTemporaryDirectory Then PrintLine(1, AltTempDir.location)
            PrintLine(1, ItalianStyle)
            PrintLine(1, NDichotomousTests)
            PrintLine(1, ContinuousTestCol)
            PrintLine(1, InputDataFile.DataFile.Text)
            PrintLine(1, ReviewParms.OutputFileLocation.Text)
            PrintLine(1, ContinuousTest.DoNotPlotROC.Checked)
            ' The ROC settings are written only when a plot is requested; after Kmodeby comes
            ' either the KBY value or the integer Klen.
            If Not ContinuousTest.DoNotPlotROC.Checked Then
                PrintLine(1, DecimalStr(ContinuousTest.K0.Text, False))
                PrintLine(1, DecimalStr(ContinuousTest.K1.Text, False))
                PrintLine(1, ContinuousTest.Kmodeby.Checked)
                If ContinuousTest.Kmodeby.Checked Then
                    PrintLine(1, DecimalStr(ContinuousTest.KBY.Text, False))
                Else
                    PrintLine(1, CInt(ContinuousTest.Klen.Text))
                End If
            End If
            PrintLine(1, LargerValuesInDiseasedGroup)
            PrintLine(1, Prev.DiseaseLabel.Text)
            ' The prevalence writes its flag and then the pair that matches it, like each
            ' BetaParms entry below.
            PrintLine(1, Prev.DefinedThroughMoments)
            If Prev.DefinedThroughMoments Then
                PrintLine(1, DecimalStr(Prev.mu, False))
                PrintLine(1, DecimalStr(Prev.sigma, False))
            Else
                PrintLine(1, DecimalStr(Prev.alpha.Text, False))
                PrintLine(1, DecimalStr(Prev.beta.Text, False))
            End If
            PrintLine(1, ContinuousTest.TestLabel.Text)
            PrintLine(1, DecimalStr(ContinuousTest.mumeannonprev.Text, False))
            PrintLine(1, DecimalStr(ContinuousTest.mumeanprev.Text, False))
            ' For each group, 0 then 1, the precision flag precedes its scale value.
            PrintLine(1, ContinuousTest.ScaleDefinedThroughPrecision(0))
            PrintLine(1, DecimalStr(ContinuousTest.ScaleParm(0), False))
            PrintLine(1, ContinuousTest.ScaleDefinedThroughPrecision(1))
            PrintLine(1, DecimalStr(ContinuousTest.ScaleParm(1), False))
            ' Order is lower nonprev, lower prev, upper nonprev, upper prev, grouped by bound
            ' rather than by group.
            PrintLine(1, DecimalStr(ContinuousTest.sdlowernonprev.Text, False))
            PrintLine(1, DecimalStr(ContinuousTest.sdlowerprev.Text, False))
            PrintLine(1, DecimalStr(ContinuousTest.sduppernonprev.Text, False))
            PrintLine(1, DecimalStr(ContinuousTest.sdupperprev.Text, False))
            ' Seven lines per test, the same shape as a record of the previous tests list read
            ' earlier: label, sensitivity flag and two numbers, specificity flag and two numbers.
            For testno = 1 To NDichotomousTests
                PrintLine(1, DichotomousTestParms(testno - 1).label)
                PrintLine(1, DichotomousTestParms(testno - 1).sens.DefinedThroughMoments)
                If DichotomousTestParms(testno - 1).sens.DefinedThroughMoments Then
                    PrintLine(1, DecimalStr(DichotomousTestParms(testno - 1).sens.mu, False))
                    PrintLine(1, DecimalStr(DichotomousTestParms(testno - 1).sens.sigma, False))
                Else
                    PrintLine(1, DecimalStr(DichotomousTestParms(testno - 1).sens.alpha, False))
                    PrintLine(1, DecimalStr(DichotomousTestParms(testno - 1).sens.beta, False))
                End If
                PrintLine(1, DichotomousTestParms(testno - 1).spec.DefinedThroughMoments)
                If DichotomousTestParms(testno - 1).spec.DefinedThroughMoments Then
                    PrintLine(1, DecimalStr(DichotomousTestParms(testno - 1).spec.mu, False))
                    PrintLine(1, DecimalStr(DichotomousTestParms(testno - 1).spec.sigma, False))
                Else
                    PrintLine(1, DecimalStr(DichotomousTestParms(testno - 1).spec.alpha, False))
                    PrintLine(1, DecimalStr(DichotomousTestParms(testno - 1).spec.beta, False))
                End If
            Next testno
            PrintLine(1, NChains)
            ' Burn-in is written before the iteration count; CInt rounds a fractional entry and
            ' throws on non-numeric text.
            PrintLine(1, CInt(Gibbs.burnin.Text))
            PrintLine(1, CInt(Gibbs.niter.Text))
            PrintLine(1, Gibbs.DoNotMonitorIndividualProbs.Checked)
            ' Written negated, so True here means generated inits and no per-chain lines follow.
            PrintLine(1, Not UserInits)
            If UserInits Then
                For chainno = 1 To NChains
                    ' Per chain: prev, nonprevmean, prevmean, nonprevsd, prevsd (nonprev before
                    ' prev), then s1 and c1 with at least one test and s2 and c2 with two.
                    ' Example: one test and three chains give 7 lines per chain, 21 in all.
                    PrintLine(1, DecimalStr(StartingValue(chainno - 1).prev, False))
                    PrintLine(1, DecimalStr(StartingValue(chainno - 1).nonprevmean, False))
                    PrintLine(1, DecimalStr(StartingValue(chainno - 1).prevmean, False))
                    PrintLine(1, DecimalStr(StartingValue(chainno - 1).nonprevsd, False))
                    PrintLine(1, DecimalStr(StartingValue(chainno - 1).prevsd, False))
                    If NDichotomousTests > 0 Then
                        PrintLine(1, DecimalStr(StartingValue(chainno - 1).s1, False))
                        PrintLine(1, DecimalStr(StartingValue(chainno - 1).c1, False))
                        If NDichotomousTests > 1 Then
                            PrintLine(1, DecimalStr(StartingValue(chainno - 1).s2, False))
                            PrintLine(1, DecimalStr(StartingValue(chainno - 1).c2, False))
                        End If
                    End If
                Next chainno
            End If
            FileClose(1)
        End If

    End Sub

    ''' <summary>
    ''' Returns to the startup directory so a relative result path resolves as at launch, overwrites
    ''' the result file with the single line CANCELLED, and ends the process. It never returns, and
    ''' the dialog loops in main rely on that because they have no other exit on Cancel. It uses
    ''' file number 1 like every other reader and writer here.
    ''' </summary>
    Public Sub Cancel(ByVal outfile As String)
        ChDir(CWD)
        FileOpen(1, outfile, OpenMode.Output)
        PrintLine(1, "CANCELLED")
        FileClose(1)
        End
    End Sub

    ''' <summary>
    ''' Converts z with CDbl in the current culture and rounds with Math.Round to 4 places
    ''' (midpoints go to the even digit), so "0.123456" shows as 0.1235. When cond is False or z is
    ''' empty the target is cleared; a non-numeric z makes CDbl throw.
    ''' </summary>
    Private Sub PrintInits(ByRef target As String, ByVal z As String, ByVal cond As Boolean)
        Dim DEC As Integer = 4
        If cond And Len(z) > 0 Then
            target = Math.Round(CDbl(z), DEC)
        Else
            target = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Method of moments for a beta distribution: with mean f and standard deviation g, a = f²(1 -
    ''' f)/g² - f and b = a(1/f - 1). Example: f = 0.5, g = 0.1 gives a = 12.5 - 0.5 = 12 and b =
    ''' 12; Beta(12, 12) has mean 0.5 and variance 144/(576·25) = 0.01. Double arithmetic does not
    ''' throw, so g = 0 yields infinities rather than an exception. CStr formats the results with
    ''' the local decimal mark.
    ''' </summary>
    Public Sub ComputeBetaParms(ByRef alpha As String, ByRef beta As String, ByVal mu As String, ByVal sigma As String)
        Dim f, g, a, b As Double
        f = CDbl(mu)
        g = CDbl(sigma)
        a = f * f * (1 - f) / g / g - f
        b = a * ((1 / f) - 1)
        alpha = CStr(a)
        beta = CStr(b)
    End Sub

    ''' <summary>
    ''' With local True (the default) and ItalianStyle, periods become commas: "0.25" gives "0,25".
    ''' Otherwise, and always when local is False, commas become periods: "0,25" gives "0.25". Every
    ''' character is replaced, not just the first.
    ''' </summary>
    Public Function DecimalStr(ByVal x As String, Optional ByVal local As Boolean = True) As String
        If local And ItalianStyle Then
            DecimalStr = Replace(x, ".", ",")
        Else
            DecimalStr = Replace(x, ",", ".")
        End If
    End Function

    ''' <summary>
    ''' Returns True when x, or y if non-empty, contains the non-local decimal mark. In a period
    ''' locale "1,5" gives True and "1.5" gives False. The period is escaped because an unescaped
    ''' "." in a regex matches any character.
    ''' </summary>
    Public Function ForbiddenDecimalCharacter(ByVal x As String, Optional ByVal y As String = "") As Boolean
        Dim result As Boolean = True
        If (Not ItalianStyle And Text.RegularExpressions.Regex.IsMatch(x, ",")) Or (ItalianStyle And Text.RegularExpressions.Regex.IsMatch(x, "\.")) Then
            result = False
        End If
        If result And Len(y) > 0 Then
            If (Not ItalianStyle And Text.RegularExpressions.Regex.IsMatch(y, ",")) Or (ItalianStyle And Text.RegularExpressions.Regex.IsMatch(y, "\.")) Then
                result = False
            End If
        End If
        ForbiddenDecimalCharacter = Not result
    End Function

    ''' <summary>
    ''' IsNumeric guards CDbl. "4" and "4.0" give True, "4.5" gives False, and "" or "abc" give
    ''' False.
    ''' </summary>
    Public Function IsIntegerStr(ByVal xtxt As String) As Boolean
        Dim result As Boolean = False
        If IsNumeric(xtxt) Then result = (CDbl(xtxt) Mod 1) = 0
        IsIntegerStr = result
    End Function

    ''' <summary>
    ''' A comma/period problem takes precedence and shows the locale message, the integer variant
    ''' when OnlyIntegers, ignoring altmsg. Otherwise altmsg is shown under bartitle, or under the
    ''' default MsgBox title when bartitle is empty.
    ''' </summary>
    Public Sub PopUpErrorMsg(ByVal AnyCommaInNumEntry As Boolean, ByVal altmsg As String, Optional ByVal bartitle As String = "Invalid entry", Optional ByVal OnlyIntegers As Boolean = False)
        If AnyCommaInNumEntry Then
            If OnlyIntegers Then
                MsgBox(AnyCommaInNumericEntryMsg4Integers, MsgBoxStyle.Exclamation, "Ambiguous values")
            Else
                MsgBox(AnyCommaInNumericEntryMsg, MsgBoxStyle.Exclamation, "Ambiguous values")
            End If
        ElseIf Len(bartitle) > 0 Then
            MsgBox(altmsg, MsgBoxStyle.Exclamation, bartitle)
        Else
            MsgBox(altmsg)
        End If
    End Sub

    ''' <summary>
    ''' Downloads the page at Pkg.ChangeLog, pulls a version string from a marker comment, and, when
    ''' that version is newer than Pkg.CurrentVersion, consults the DoNotAskMeAgain file to decide
    ''' whether to report it through MoreRecentVersionAvailable and MoreRecentVersion.
    ''' </summary>
    Private Sub CheckPackageMoreRecentVersionAvailability(ByVal pkgname As String)
        Dim presumed As String = String.Empty
        Dim wc As New System.Net.WebClient()
        Dim html As String = String.Empty
        Try
            ' Any download failure is caught, leaving html empty, so the check quietly reports no
            ' new version.
            html = System.Text.Encoding.ASCII.GetString(wc.DownloadData(Pkg.ChangeLog))
        Catch ex As Exception
            MoreRecentVersionAvailable = False
        End Try
        If html.Length > 0 Then
            ' Matches a marker such as "<!-- Current version: 1.2.3 -->", with optional spaces;
            ' group 1 keeps the digits and dots.
            Dim m As Match = Regex.Match(html, "<!--\s*Current version:\s*([\d\.]+)\s*-->")
            If m.Success Then
                presumed = m.Groups(1).Value
            Else
                MoreRecentVersionAvailable = False
            End If
        Else
            MoreRecentVersionAvailable = False
        End If
        ' Integer And Boolean is a bitwise And once True becomes -1, so the test passes only for a
        ' non-empty presumed version that compares newer. Both sides are evaluated, so the
        ' comparison also runs when presumed is empty.
        If presumed.Length And VersionOnTheWebIsMoreRecent(presumed) Then
            ' A listed version suppresses the prompt. If the file exists but does not list this
            ' version, the file is deleted below, so later runs start with no suppressed versions.
            If System.IO.File.Exists(Outfile.DoNotAskMeAgain) Then
                MoreRecentVersionAvailable = True
                FileOpen(1, Outfile.DoNotAskMeAgain, OpenMode.Input)
                Do
                    If LineInput(1) = presumed Then
                        MoreRecentVersionAvailable = False
                        Exit Do
                    End If
                Loop While Not EOF(1)
                FileClose(1)
                If MoreRecentVersionAvailable Then
                    IO.File.Delete(Outfile.DoNotAskMeAgain)
                End If
            Else
                MoreRecentVersionAvailable = True
            End If
            If MoreRecentVersionAvailable Then
                MoreRecentVersion = presumed
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares dot-separated parts left to right as integers, so "1.10" is newer than "1.9". A
    ''' missing part counts as -1: "1.2.1" is newer than "1.2", and "1.2" is not newer than "1.2.0".
    ''' Identical strings return False without any comparison, and so do strings whose parts are
    ''' all equal, such as "01.2." and "1.2".
    ''' </summary>
    Public Function VersionOnTheWebIsMoreRecent(ByVal wwwVersion As String) As Boolean
        Dim result As Boolean = False
        Dim finished As Boolean = False
        Dim m As Match
        Dim CurrentVersion As String = Pkg.CurrentVersion
        ' Identical strings skip the loop. Otherwise each pass splits one dot-separated part off
        ' each string, as an Integer or -1 when that string is exhausted.
        If wwwVersion <> CurrentVersion Then
            Do Until finished
                m = Regex.Match(wwwVersion, "\.")
                Dim wwwSubVersion As Integer
                If m.Success Then
                    ' The substring is converted implicitly to Integer, so leading zeros vanish
                    ' and "01" equals "1".
                    wwwSubVersion = wwwVersion.Substring(0, m.Index)
                    wwwVersion = wwwVersion.Substring(m.Index + 1)
                ElseIf wwwVersion.Length > 0 Then
                    wwwSubVersion = CInt(wwwVersion)
                    wwwVersion = String.Empty
                Else
                    wwwSubVersion = -1
                End If
                m = Regex.Match(CurrentVersion, "\.")
                Dim PackageSubVersion As Integer
                If m.Success Then
                    PackageSubVersion = CurrentVersion.Substring(0, m.Index)
                    CurrentVersion = CurrentVersion.Substring(m.Index + 1)
                ElseIf CurrentVersion.Length > 0 Then
                    PackageSubVersion = CInt(CurrentVersion)
                    CurrentVersion = String.Empty
                Else
                    PackageSubVersion = -1
                End If
                ' The first differing part decides the result. Example: "2.0" against "1.5" stops
                ' at 2 > 1 and returns True. The loop also stops when both strings are used up
                ' with all parts equal.
                If wwwSubVersion <> PackageSubVersion Then
                    result = (wwwSubVersion > PackageSubVersion)
                    finished = True
                ElseIf wwwVersion.Length = 0 And CurrentVersion.Length = 0 Then
                    finished = True
                End If
            Loop
        End If
        VersionOnTheWebIsMoreRecent = result
    End Function

    ''' <summary>
    ''' The greedy ".*\." matches up to the last period, so e is the lowercased text after it, or
    ''' the whole name when there is no period. Example: "report.HTM" is returned unchanged,
    ''' "report.txt" becomes "report.txt.html", and "report" becomes "report.html". With "odc" only
    ''' an "odc" ending counts.
    ''' </summary>
    Public Function ForcedHtmlExtension(ByVal fname As String, Optional ByVal forcedExtension As String = "html") As String
        Dim extre As New System.Text.RegularExpressions.Regex(".*\.")
        Dim m As System.Text.RegularExpressions.Match = extre.Match(fname)
        Dim e As String = fname.Substring(m.Length).ToLower()
        If forcedExtension = "html" Then
            If e = "html" Or e = "htm" Then
                ForcedHtmlExtension = fname
            Else
                ForcedHtmlExtension = fname & "." & forcedExtension
            End If
        ElseIf forcedExtension = "odc" Then
            If e = "odc" Then
                ForcedHtmlExtension = fname
            Else
                ForcedHtmlExtension = fname & "." & forcedExtension
            End If
        End If
    End Function

    ''' <summary>
    ''' Sets the label and shows the Flag form modally, so the caller blocks until the user closes
    ''' it.
    ''' </summary>
    Public Sub MyFlag(ByVal msg As String)
        Flag.lbl.Text = msg
        Flag.ShowDialog()
    End Sub

End Module
