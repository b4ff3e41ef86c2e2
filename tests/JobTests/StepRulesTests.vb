''' <summary>
''' The checks each step makes before it lets the user go on, met through the dialogs; each message
''' box is answered and the step tried again.
''' </summary>
Public Class StepRulesTests

    ''' <summary>
    ''' Follows a form name, as in "Prevalence" &amp; CancelAt, so the run closes that step and
    ''' cancels the Warning, ending there.
    ''' </summary>
    Private Const CancelAt As String = ": close" & vbLf & "Warning: !Cancel"

    ''' <summary>The steps of the wizard up to the step named, from WizardTests.ToSampler.</summary>
    Private Shared Function Upto(ByVal s As Session, ByVal count As Integer) As String
        ' count is the number of step lines kept; the trailing vbLf lets further steps be
        ' appended.
        Return String.Join(vbLf, WizardTests.ToSampler(s).Split(CChar(vbLf)).Take(count)) & vbLf
    End Function

    Private Shared Function Messages(ByVal s As Session) As String()
        ' A message's own line breaks are vbCrLf or vbCr; the log's own are a bare vbLf.
        Return Text.RegularExpressions.Regex.Split(s.Log, "(?<!\r)\n").Where(Function(l) l.StartsWith("MsgBox: ")).Select(Function(l) l.Substring(8)).ToArray
    End Function

    <Fact>
    Public Sub DataFileChecks()
        Dim s As New Session
        ' The third line has two fields; the message calls it line #2 because the header is not
        ' counted.
        s.Write("fields.txt", "A B Score", "0 1 2.5", "1 2.5")
        s.Write("comma.txt", "A B Score", "0 1 2,5")
        s.Write("nocont.txt", "A B", "0 1", "1 0")
        s.Write("twocont.txt", "A B Score", "0 1.5 2.5", "1 0 3")
        ' Both "NA" and "." are taken as missing here, so A has no other value.
        s.Write("allna.txt", "A B Score", "NA 1 2.5", ". 0 3")
        s.Write("word.txt", "A B Score", "0 1 high")
        ' Runs of spaces and a blank last line are allowed.
        s.Write("good.txt", "A  B Score", "0 1  2.5", "1 NA 3", "")
        Dim script As String = String.Empty
        ' missing.txt is never written. Each rejection is answered and InputDataFile comes up
        ' again for the next file; good.txt passes the data checks but stops at the output
        ' location, since no Outfile was set.
        For Each name As String In {"missing.txt", "fields.txt", "comma.txt", "nocont.txt", "twocont.txt", "allna.txt", "word.txt", "good.txt"}
            script &= "InputDataFile: DataFile=" & s.P(name) & "; !Ok" & vbLf & "MsgBox: ok" & vbLf
        Next
        s.Run(script & "InputDataFile" & CancelAt, "1")
        ' One message per file, in the order tried; twocont.txt fails because B holds 1.5.
        Assert.Equal({"Please select an input data file (top File menu).", _
                      "Line #2 does not have 3 fields.", _
                      "Score contains a comma, which is not allowed, to avoid ambiguity." & vbCrLf & "Line 1: 2,5", _
                      "Input data file does not seem to include a continuous test. Use BayesDiagnosticTest instead for this analysis (see link, top right corner).", _
                      "Input data file contains more than one continuous variable (B and SCORE), which this program was not written for.", _
                      "Test A takes no value other than NA.", _
                      "Score contains a value that is neither numeric nor NA." & vbCrLf & "Line 1: high", _
                      "Select output location (see top File menu)."}, Messages(s))
    End Sub

    <Fact>
    Public Sub PrevalenceAndConverterChecks()
        Dim s As New Session
        ' Each retry changes only the fields it names, and the others keep their earlier values;
        ' the converter opens on the current alpha 1 and beta 2.
        s.Run(Upto(s, 1) & "Prevalence: alpha=0; beta=2; !proceed" & vbLf & "MsgBox: ok" & vbLf & _
              "Prevalence: alpha=1,5; !proceed" & vbLf & "MsgBox: ok" & vbLf & _
              "Prevalence: alpha=1; !momentstoparms" & vbLf & _
              "Moments2Parms: ?mu.Text; mu=1.2; sigma=0.1; !Ok" & vbLf & "MsgBox: ok" & vbLf & _
              "Moments2Parms: mu=0.5; sigma=0.6; !Ok" & vbLf & "MsgBox: ok" & vbLf & _
              "Moments2Parms: !Clear; !Ok" & vbLf & "Prevalence: ?alpha.Text; ?beta.Text" & vbLf & "Prevalence" & CancelAt, "1")
        ' alpha 1 and beta 2 give mean 1/3 and s.d. sqrt(2/4)/3.
        Assert.Contains("Moments2Parms.mu.Text=" & CStr(1 / 3), s.Log)
        ' Mean 0.5 and s.d. 0.6 give alpha+beta = 0.25/0.36 − 1, which is below 0, hence improper;
        ' this message breaks with vbCr, which Messages keeps inside one line.
        Assert.Equal({"Prevalence beta parameters must both be positive.", _
                      "To remove ambiguity, we do not allow commas in numeric input." & vbCrLf & "Please remove or replace with decimal point as needed.", _
                      "Prior mean must be between 0 and 1.", _
                      "Prior mean and s.d given lead to improper" & vbCr & "alpha and beta values: s.d. is too large" & vbCr & "for the mean specified."}, _
                     Messages(s))
        ' Cleared, the converter leaves the parameters as they were.
        Assert.Contains("Prevalence.alpha.Text=1" & vbLf & "Prevalence.beta.Text=2" & vbLf, s.Log)
    End Sub

    <Fact>
    Public Sub ContinuousTestChecksAndScaleToggle()
        Dim s As New Session
        Dim steps As String() = Upto(s, 3).Split(CChar(vbLf))
        ' Drops the step's closing click so that more settings can be added before NextButton.
        Dim good As String = steps(2).Substring(0, steps(2).Length - "; !NextButton".Length)
        ' Each retry fixes the last error and brings in the next: a lower s.d. limit of 7 above
        ' the upper, K0=6 putting the ROC start past its end, then 2.5 grid points. After Klen=11,
        ' NextButton is not clicked and the step is closed instead.
        s.Run(steps(0) & vbLf & steps(1) & vbLf & good & "; muscaleprev=-1; !NextButton" & vbLf & "MsgBox: ok" & vbLf & _
              "ContinuousTest: muscaleprev=3; sdlowerprev=7; !NextButton" & vbLf & "MsgBox: ok" & vbLf & _
              "ContinuousTest: sdlowerprev=0; sdlowernonprev=-1; !NextButton" & vbLf & "MsgBox: ok" & vbLf & _
              "ContinuousTest: sdlowernonprev=0; K0=6; !NextButton" & vbLf & "MsgBox: ok" & vbLf & _
              "ContinuousTest: K0=0; Kmodelen.Checked=True; Klen=2.5; !NextButton" & vbLf & "MsgBox: ok" & vbLf & _
              "ContinuousTest: Klen=11; !TauSigma; ?muscalenonprev.Text; ?lblprec0.Text; !TauSigma; ?muscalenonprev.Text; ?muscaleprev.Text" & vbLf & _
              "ContinuousTest" & CancelAt, "1")
        Assert.Equal({"Prior mean scale parameters (s.d.'s or precisions) must be positive for both Diseased and Non Diseased groups", _
                      "Upper limit for prior s.d. must be greater than Lower limit (Diseased group).", _
                      "Lower limit for prior s.d. must be non negative (Non Diseased group).", _
                      "ROC curve endpoints not consistent ('to' must be greater than 'From')", _
                      "Number of ROC curve grid points (# of points) must be a positive integer."}, Messages(s))
        ' s.d. 2 shows as precision 0.25, and the round trip gives back the numbers entered.
        Assert.Contains("ContinuousTest.muscalenonprev.Text=0.25" & vbLf & "ContinuousTest.lblprec0.Text=precision" & vbLf & _
                        "ContinuousTest.muscalenonprev.Text=2" & vbLf & "ContinuousTest.muscaleprev.Text=3" & vbLf, s.Log)
    End Sub

    <Fact>
    Public Sub YesNoTestChecks()
        Dim s As New Session
        ' SensBeta=2 alone still leaves SensAlpha at 0, so the same message comes twice; an empty
        ' SpecBeta is rejected like 0.
        s.Run(Upto(s, 3) & "DichotomousTest: SensAlpha=0; SensBeta=0; SpecAlpha=8; SpecBeta=2; !NextTest" & vbLf & "MsgBox: ok" & vbLf & _
              "DichotomousTest: SensBeta=2; !NextTest" & vbLf & "MsgBox: ok" & vbLf & _
              "DichotomousTest: SensAlpha=9; SensBeta=1; SpecBeta=0; !NextTest" & vbLf & "MsgBox: ok" & vbLf & _
              "DichotomousTest: SpecBeta=; !NextTest" & vbLf & "MsgBox: ok" & vbLf & _
              "DichotomousTest" & CancelAt, "1")
        Assert.Equal({"Sensitivity beta parameters must both be positive.", "Sensitivity beta parameters must both be positive.", _
                      "Specificity beta parameters must both be positive.", "Specificity beta parameters must both be positive."}, Messages(s))
    End Sub

    <Fact>
    Public Sub SamplerSettingsChecks()
        Dim s As New Session
        ' A comma gets its own message, ending "Please remove." rather than the longer advice of
        ' the Prevalence step; 2.5 fails as not an integer.
        s.Run(Upto(s, 5) & "gibbs: burnin=-1; !Ok" & vbLf & "MsgBox: ok" & vbLf & "gibbs: burnin=100; niter=1,000; !Ok" & vbLf & _
              "MsgBox: ok" & vbLf & "gibbs: niter=2.5; !Ok" & vbLf & "MsgBox: ok" & vbLf & "gibbs" & CancelAt, "1")
        Assert.Equal({"Number of burn-in, monitored iterations and Markov chains must be positive integers.", _
                      "To remove ambiguity, we do not allow commas in numeric input." & vbCrLf & "Please remove.", _
                      "Number of burn-in, monitored iterations and Markov chains must be positive integers."}, Messages(s))
    End Sub

    <Fact>
    Public Sub StartingValueChecks()
        Dim s As New Session
        ' Chain1 without its closing OK, so values can be changed before the click.
        Dim chain As String = "Inits: " & WizardTests.Chain1.Replace("; !Ok", "")
        ' prev 1.5 is outside [0,1]; prevmean 1 makes the two means equal; nonprevsd 9 is outside
        ' (0 - 5); nonprevmean 5 above prevmean 4 brings the warning, which is cancelled once and
        ' accepted on the next OK.
        s.Run(Upto(s, 5) & "gibbs: !Ok" & vbLf & "UseInits: !myowninits" & vbLf & _
              chain & "; prev=1.5; !Ok" & vbLf & "MsgBox: ok" & vbLf & _
              "Inits: prev=0.3; prevmean=1; !Ok" & vbLf & "MsgBox: ok" & vbLf & _
              "Inits: prevmean=4; nonprevsd=9; !Ok" & vbLf & "MsgBox: ok" & vbLf & _
              "Inits: nonprevsd=1; nonprevmean=5; !Ok" & vbLf & "MsgBox: cancel" & vbLf & _
              "Inits: !Ok" & vbLf & "MsgBox: ok" & vbLf & "ReviewParms: !Ok", "1")
        Dim msgs As String() = Messages(s)
        Assert.Equal({"All initial values for prevalence and dichotomous tests sensitivities and specificities must be in [0,1].", _
                      "Continuous test scores (SCORE) initial means must differ between Diseased and Non Diseased groups.", _
                      "Initial s.d. for continuous test scores (SCORE) in Non Diseased group must be in the range (0 - 5)."}, msgs.Take(3))
        ' The mean-direction warning: Cancel keeps the dialog open, OK takes the values.
        Assert.Equal(2, msgs.Skip(3).Count(Function(m) m.StartsWith("Initial value for continuous test score mean is lower in the Diseased group")))
        ' The lines after the first 46 hold the starting values taken, among them the 0.3, 5, 4
        ' and 1 entered here.
        Assert.Equal({"0.3", "5", "4", "1", "2", "0.9", "0.8", "0.7", "0.6"}, s.Out.Skip(46))
    End Sub
End Class
