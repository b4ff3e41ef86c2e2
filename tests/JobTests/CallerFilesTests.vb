''' <summary>
''' Jobs that rest on the files the caller hands over: saved priors, recent files, the change log
''' and the alternate temporary folder.
''' </summary>
Public Class CallerFilesTests

    ''' <summary>
    ''' Finishes the wizard after a test's own steps: OK on the sampler settings, Rgen for starting
    ''' values, then OK on the review; the Driver takes each vbLf-separated line as one step.
    ''' </summary>
    Private Const ToEnd As String = "gibbs: !Ok" & vbLf & "UseInits: !Rgen" & vbLf & "ReviewParms: !Ok"
    ''' <summary>
    ''' Closes the data-file step and cancels the Warning that follows, so the run ends at the first
    ''' wizard step.
    ''' </summary>
    Private Const CancelAtData As String = "InputDataFile: close" & vbLf & "Warning: !Cancel"

    <Fact>
    Public Sub SavedPriorsFillTheFormsAndReachTheFile()
        Dim s As New Session
        s.Write("data.txt", WizardTests.Data)
        ' Each file holds 21 records, of which the lists show the first 20.
        Dim old As Func(Of Integer, String(), String()) = Function(n, record) Enumerable.Repeat(record, n).SelectMany(Function(r) r).ToArray
        ' Flu is the second record, so SelectedIndex=1 on the prevalence list picks it; the 19 Old
        ' records make 21 records in all, and the list is expected to show 20 of them.
        s.Write("diseases.txt", {"Malaria", "False", "3", "7", "Flu", "True", "0.2", "0.1"}.Concat(old(19, {"Old", "False", "1", "1"})).ToArray)
        ' Each record has seven fields and Rapid comes first, so index 0 picks Rapid; once Rapid
        ' is left out of the second list, index 0 there picks Slide.
        s.Write("tests.txt", {"Rapid", "False", "9", "1", "True", "0.9", "0.05", "Slide", "False", "8", "2", "False", "7", "3"}.Concat( _
                old(19, {"Old", "False", "1", "1", "False", "1", "1"})).ToArray)
        ' ELISA's record has 17 fields, and only the first 11 of them are expected in the
        ' parameter file.
        s.Write("conttests.txt", {"ELISA", "1", "4", "False", "2", "True", "0.25", "0", "0", "5", "6", "0", "5", "0.5", "", "True", "False"}.Concat( _
                old(20, {"Old", "1", "4", "False", "2", "False", "3", "0", "0", "5", "6", "0", "5", "0.5", "", "True", "False"})).ToArray)
        ' The last argument, "1", is the action code; each ?path op writes Form.path=value to the
        ' Driver log that the asserts read.
        s.Run("InputDataFile: DataFile=" & s.P("data.txt") & "; Outfile=" & s.P("res.odc") & "; !Ok" & vbLf & _
              "Prevalence: ?PreviousDiseases.Items.Count; PreviousDiseases.SelectedIndex=1; !proceed" & vbLf & _
              "ContinuousTest: ?WhichPrevious.Items.Count; WhichPrevious.SelectedIndex=0; ?muscalenonprev.Text; !NextButton" & vbLf & _
              "DichotomousTest: ?WhichPrevious.Items.Count; WhichPrevious.SelectedIndex=0; !NextTest" & vbLf & _
              "DichotomousTest: ?WhichPrevious.Items.Count; WhichPrevious.SelectedIndex=0; !NextTest" & vbLf & ToEnd, "1")
        Assert.Contains("Prevalence.PreviousDiseases.Items.Count=20", s.Log)
        Assert.Contains("ContinuousTest.WhichPrevious.Items.Count=20", s.Log)
        ' The non-diseased scale is shown as a precision, like the diseased one, but kept as its s.d.
        Assert.Contains("ContinuousTest.muscalenonprev.Text=0.25", s.Log)
        ' The first test's label is left out of the second test's list.
        Assert.Contains("DichotomousTest.WhichPrevious.Items.Count=20" & vbLf & "DichotomousTest.WhichPrevious.Items.Count=19", s.Log)
        ' The slice holds six leading lines, then Flu's four fields, ELISA's eleven, and Rapid's
        ' and Slide's seven each: 6+4+11+7+7 = 35.
        Assert.Equal({"False", "0", "5", "True", "0.5", "True", "Flu", "True", "0.2", "0.1", "ELISA", "1", "4", _
                      "False", "2", "True", "0.25", "0", "0", "5", "6", _
                      "Rapid", "False", "9", "1", "True", "0.9", "0.05", "Slide", "False", "8", "2", "False", "7", "3"}, _
                     s.Out.Skip(6).Take(35))
    End Sub

    <Fact>
    Public Sub ConverterTurnsMeanAndSdIntoBetaParameters()
        Dim s As New Session
        Dim steps As String() = WizardTests.ToSampler(s).Split(CChar(vbLf))
        ' Mean 0.2 and s.d. 0.1 give alpha+beta = 0.2·0.8/0.01 − 1 = 15, so alpha is 3 and beta is
        ' 12; mean 0.8 gives the mirror values, 12 and 3.
        steps(1) = "Prevalence: DiseaseLabel=Flu; !momentstoparms" & vbLf & "Moments2Parms: mu=0.2; sigma=0.1; !Ok" & vbLf & _
                   "Prevalence: ?alpha.Text; ?beta.Text; !proceed"
        steps(3) = "DichotomousTest: !momentstoparmsSens" & vbLf & "Moments2Parms: mu=0.8; sigma=0.1; !Ok" & vbLf & _
                   "DichotomousTest: ?SensAlpha.Text; ?SensBeta.Text; DiagnosticTestLabel=A; SpecAlpha=8; SpecBeta=2; !NextTest"
        s.Run(String.Join(vbLf, steps) & ToEnd, "1")
        Assert.Contains("Prevalence.alpha.Text=3" & vbLf & "Prevalence.beta.Text=12" & vbLf, s.Log)
        Assert.Contains("DichotomousTest.SensAlpha.Text=12" & vbLf & "DichotomousTest.SensBeta.Text=3" & vbLf, s.Log)
        Dim out As String() = s.Out
        ' Where the converter was used, the file holds the label, True, and the mean and s.d.
        ' entered, not the 3 and 12 shown; a specificity typed as parameters follows as False, 8,
        ' 2.
        Assert.Equal({"Flu", "True", "0.2", "0.1"}, out.Skip(12).Take(4))
        Assert.Equal({"A", "True", "0.8", "0.1", "False", "8", "2"}, out.Skip(27).Take(7))
    End Sub

    <Fact>
    Public Sub RecentFilesBecomeMenuItems()
        Dim s As New Session
        s.Write("data.txt", WizardTests.Data)
        s.Write("data2.txt", WizardTests.Data)
        ' The missing file still gets a menu item, so three are counted; MenuItems(2) is the third
        ' item, data2.txt.
        s.Write("inputs.txt", s.P("data.txt"), s.P("missing.txt"), s.P("data2.txt"))
        s.Write("outputs.txt", s.P("res.odc"))
        ' ViewTempDir brings up a message box, which the MsgBox step answers before the data step
        ' is cancelled.
        s.Run("InputDataFile: ?mnuInput.MenuItems.Count; !mnuInput.MenuItems(2); !mnuOutput.MenuItems(1); " & _
              "?DataFile.Text; ?Outfile.Text; !ViewTempDir" & vbLf & "MsgBox: ok" & vbLf & CancelAtData, "1")
        Assert.Contains("InputDataFile.mnuInput.MenuItems.Count=3", s.Log)
        Assert.Contains("InputDataFile.DataFile.Text=" & s.P("data2.txt"), s.Log)
        Assert.Contains("InputDataFile.Outfile.Text=" & s.P("res.odc"), s.Log)
        Assert.Contains("MsgBox: Temporary files for DiagTest are saved to directory" & vbCrLf & s.Dir, s.Log)
    End Sub

    <Fact>
    Public Sub NewVersionNoticeIsRememberedOrEndsTheSession()
        Dim s As New Session
        ' The same version written otherwise is not newer.
        s.Write("changelog.html", "<!-- Current version: 01.0. -->")
        ' No NewVersionAvailable step is scripted, so if that dialog showed, the Driver would log
        ' STUCK and the run would fail.
        s.Run(CancelAtData, "1")
        s.Write("changelog.html", "<html><!-- Current version: 1.2 --></html>")
        s.Run("NewVersionAvailable: ?lblVersion.Text; IgnoreThisVersion.Checked=True; !Ignore4TheMoment" & vbLf & CancelAtData, "1")
        Assert.Contains("NewVersionAvailable.lblVersion.Text=Version 1.2 of DiagTest", s.Log)
        ' Args(5) is donotask.txt; ticking IgnoreThisVersion stores the version the user declined
        ' there.
        Assert.Equal({"1.2"}, IO.File.ReadAllLines(s.Args(5)))
        ' Asked not to be told again, the next start goes straight to the wizard.
        s.Run(CancelAtData, "1")
        ' A newer version than the one remembered is told again, and Exit ends the session.
        s.Write("changelog.html", "<!-- Current version: 1.10 -->")
        ' 1.10 counts as newer than the remembered 1.2 because the parts compare as numbers.
        s.Run("NewVersionAvailable: !btnClose", "1")
        Assert.Equal({"CANCELLED"}, s.Out)
        Assert.False(IO.File.Exists(s.Args(5)))
    End Sub

    <Fact>
    Public Sub AlternateTemporaryFolderHeadsTheParameterFile()
        Dim s As New Session
        s.Args(14) = "True"
        s.Args(15) = "200"
        IO.Directory.CreateDirectory(s.P("tmp"))
        ' The first OK comes with no folder chosen. Then the folder browser's SelectedPath is set
        ' and Browse is clicked, and the browser's own DialogForm is accepted through the okButton
        ' reached from its owner field.
        s.Run(WizardTests.ToSampler(s) & "gibbs: !Ok" & vbLf & "UseInits: !Rgen" & vbLf & _
              "NeedAlternateTempDir: !Ok" & vbLf & "MsgBox: ok" & vbLf & _
              "NeedAlternateTempDir: FolderBrowserDialog1.SelectedPath=" & s.P("tmp") & "; !Browse" & vbLf & _
              "DialogForm: !owner.okButton" & vbLf & "NeedAlternateTempDir: ?lblAltTempDir.Text; !Ok" & vbLf & "ReviewParms: !Ok", "1")
        Assert.Contains("MsgBox: Temporary directory not selected.", s.Log)
        Assert.Equal({"True", s.P("tmp"), "False"}, s.Out.Take(3))
    End Sub
End Class
