''' <summary>Action 1: the wizard, from the data file to the parameter file.</summary>
Public Class WizardTests

    ''' <summary>
    ''' Four rows under a header of two yes/no columns and a score column; the last row has NA in
    ''' T2, so the data includes a missing value.
    ''' </summary>
    Public Const Data As String = "T1 T2 Score" & vbLf & "0 1 2.5" & vbLf & "1 1 3.7" & vbLf & "0 0 1.2" & vbLf & "1 NA 4.1"

    ''' <summary>The steps of a run with two yes/no tests, as far as the sampler settings.</summary>
    Public Shared Function ToSampler(ByVal s As Session) As String
        ' The data file is written before the script string is built, so the path that s.P gives
        ' for it already names an existing file when InputDataFile reads it.
        s.Write("data.txt", Data)
        ' Each script line names a form, then sets fields as name=value pairs and ends with
        ' !control, the button to press. The script stops after both DichotomousTest forms, so
        ' each test appends its own gibbs, inits and review steps.
        Return "InputDataFile: DataFile=" & s.P("data.txt") & "; Outfile=" & s.P("res.odc") & "; !Ok" & vbLf & _
            "Prevalence: DiseaseLabel=Flu; alpha=2; beta=8; !proceed" & vbLf & _
            "ContinuousTest: TestLabel=Score; mumeannonprev=1; mumeanprev=4; muscalenonprev=2; muscaleprev=3; " & _
            "sdlowernonprev=0; sduppernonprev=5; sdlowerprev=0; sdupperprev=6; K0=0; K1=5; KBY=0.5; !NextButton" & vbLf & _
            "DichotomousTest: DiagnosticTestLabel=A; SensAlpha=9; SensBeta=1; SpecAlpha=8; SpecBeta=2; !NextTest" & vbLf & _
            "DichotomousTest: DiagnosticTestLabel=B; SensAlpha=7; SensBeta=3; SpecAlpha=6; SpecBeta=4; !NextTest" & vbLf
    End Function

    <Fact>
    Public Sub FullRunWritesTheParameterFile()
        Dim s As New Session
        s.Run(ToSampler(s) & "gibbs: niter=1000; burnin=100; !Ok" & vbLf & "UseInits: !Rgen" & vbLf & "ReviewParms: !Ok", "1")
        ' Out follows the order the wizard stores values, not the order they were entered: the
        ' paths, then K0=0, K1=5, KBY=0.5, the prevalence prior, the continuous test, each yes/no
        ' test, and finally 1 chain, burnin 100 and niter 1000 from the gibbs form.
        Assert.Equal({"False", "False", "2", "2", s.P("data.txt"), s.P("res.odc"), "False", "0", "5", "True", "0.5", _
                      "True", "Flu", "False", "2", "8", "Score", "1", "4", "False", "2", "False", "3", "0", "0", "5", "6", _
                      "A", "False", "9", "1", "False", "8", "2", "B", "False", "7", "3", "False", "6", "4", _
                      "1", "100", "1000", "False", "True"}, s.Out)
    End Sub

    ''' <summary>
    ''' The entry order is prevalence, the sensitivity and specificity pairs, then the means and
    ''' SDs.
    ''' </summary>
    Public Const Chain1 As String = "prev=0.3; s1=0.9; c1=0.8; s2=0.7; c2=0.6; prevmean=4; nonprevmean=1; prevsd=2; nonprevsd=1; !Ok"
    Public Const Chain2 As String = "prev=0.4; s1=0.8; c1=0.7; s2=0.6; c2=0.5; prevmean=3.5; nonprevmean=1.5; prevsd=1.5; nonprevsd=0.5; !Ok"
    ''' <summary>
    ''' Out stores each chain as prev, nonprevmean, prevmean, nonprevsd, prevsd, s1, c1, s2, c2. For
    ''' Chain1 that gives 0.3, 1, 4, 1, 2, 0.9, 0.8, 0.7, 0.6.
    ''' </summary>
    Public Shared ReadOnly ChainLines As String() = {"0.3", "1", "4", "1", "2", "0.9", "0.8", "0.7", "0.6", _
                                                     "0.4", "1.5", "3.5", "0.5", "1.5", "0.8", "0.7", "0.6", "0.5"}

    <Fact>
    Public Sub OwnStartingValuesForTwoChains()
        Dim s As New Session
        ' SelectedIndex=1 picks the second entry, two chains, so one Inits form follows for each
        ' chain. The ?name.Text steps write the control's text to the log.
        s.Run(ToSampler(s) & "gibbs: nchains.SelectedIndex=1; !Ok" & vbLf & "UseInits: ?myowninits.Text; !myowninits" & vbLf & _
              "Inits: ?toplabel.Text; " & Chain1 & vbLf & "Inits: ?toplabel.Text; " & Chain2 & vbLf & "ReviewParms: !Ok", "1")
        Assert.Contains("UseInits.myowninits.Text=Enter my own initial values  for all chains >>", s.Log)
        Assert.Contains("Inits.toplabel.Text=Enter initial values for each node below for chain # 1", s.Log)
        Assert.Contains("Inits.toplabel.Text=Enter initial values for each node below for chain # 2", s.Log)
        Dim out As String() = s.Out
        ' The first 41 lines match the full run. Unset iteration fields keep 500 and 20000, and
        ' the last flag is False here, where it was True with generated inits.
        Assert.Equal({"2", "500", "20000", "False", "False"}, out.Skip(41).Take(5))
        ' Each chain's nine values follow the gibbs block.
        Assert.Equal(ChainLines, out.Skip(46))
    End Sub

    <Fact>
    Public Sub ReviewChangesChainsThenInitsSource()
        Dim s As New Session
        ' The review page sends the run back to gibbs, then to the inits choice, and the results
        ' must still match entering everything in one pass.
        s.Run(ToSampler(s) & "gibbs: !Ok" & vbLf & "UseInits: !Rgen" & vbLf & "ReviewParms: !ChangeTech" & vbLf & _
              "gibbs: nchains.SelectedIndex=1; !Ok" & vbLf & "ReviewParms: !ChangeInitsSrc" & vbLf & _
              "UseInits: ?myowninits.Text; !myowninits" & vbLf & "Inits: " & Chain1 & vbLf & "Inits: " & Chain2 & vbLf & _
              "ReviewParms: ?lblGibbs.Text; !Ok", "1")
        ' On this return visit the button reads "Use" rather than the "Enter" wording from the
        ' first pass.
        Assert.Contains("UseInits.myowninits.Text=Use my own initial values  for all chains >>", s.Log)
        Assert.Contains("ReviewParms.lblGibbs.Text=Two chains run for 20000 iterations each", s.Log)
        Assert.Equal(ChainLines, s.Out.Skip(46))
    End Sub

    <Fact>
    Public Sub EqualMeansAskWhichGroupHasLargerValuesWithNoYesNoTest()
        Dim s As New Session
        ' A single Score column with no yes/no columns.
        s.Write("data.txt", "Score", "1.5", "2.5", "3")
        ' Both means are 2, so the wizard asks which group has larger values before it reaches
        ' gibbs.
        s.Run("InputDataFile: DataFile=" & s.P("data.txt") & "; Outfile=" & s.P("res.odc") & "; !Ok" & vbLf & _
              "Prevalence: DiseaseLabel=Flu; alpha=2; beta=8; !proceed" & vbLf & _
              "ContinuousTest: ?NextButton.Text; TestLabel=Score; mumeannonprev=2; mumeanprev=2; muscalenonprev=2; muscaleprev=3; " & _
              "sdlowernonprev=0; sduppernonprev=5; sdlowerprev=0; sdupperprev=6; DoNotPlotROC.Checked=True; !NextButton" & vbLf & _
              "LargerValuesInWhichGroup: ?lbl.Text; NonDiseased.Checked=True; !Go" & vbLf & _
              "gibbs: !Ok" & vbLf & "UseInits: !Rgen" & vbLf & "ReviewParms: ?LargerValues.Text; !Ok", "1")
        Assert.Contains("ContinuousTest.NextButton.Text=Proceed >>", s.Log)
        Assert.Contains("LargerValuesInWhichGroup.lbl.Text=Please indicate in which group SCORE is expected", s.Log)
        Assert.Contains("ReviewParms.LargerValues.Text=Larger values are expected to be observed in Non Diseased group.", s.Log)
        ' Where the full run had 2 and 2, this run has 0 and 0, matching no yes/no tests.
        Assert.Equal({"False", "False", "0", "0", s.P("data.txt"), s.P("res.odc"), "True", "False", "Flu"}, s.Out.Take(9))
        ' With no yes/no test blocks, the gibbs values start at index 23 instead of 41.
        Assert.Equal({"1", "500", "20000", "False", "True"}, s.Out.Skip(23))
    End Sub

    <Fact>
    Public Sub ClosingAStepAsksToContinueOrCancel()
        Dim s As New Session
        ' Closing a form raises the Warning form. Continue goes back to the same form, and Cancel
        ' ends the run.
        s.Run("InputDataFile: close" & vbLf & "Warning: !Continue" & vbLf & "InputDataFile: close" & vbLf & "Warning: !Cancel", "1")
        ' After Cancel, Out holds only the CANCELLED line.
        Assert.Equal({"CANCELLED"}, s.Out)
    End Sub
End Class
