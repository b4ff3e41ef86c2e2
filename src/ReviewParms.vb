''' <summary>
''' A read-only summary dialog that shows the current model settings and lets the user pick one
''' section to go back and edit. The caller fills the public fields before showing the form. Load
''' turns those fields, plus the shared Prev and DichotomousTestParms objects, into text, hides the
''' rows of tests that are not in use, and moves group boxes according to ntests, nchains and
''' UserInits. Each Change button stores a code in changeparm and closes the form with OK, so after
''' ShowDialog the caller reads changeparm to decide which input screen to reopen.
''' </summary>
Public Class ReviewParms

    ''' <summary>
    ''' changeparm codes set by the click handlers: 0 prevalence, 1 and 2 dichotomous tests, 3
    ''' continuous test or ROC, 4 technical settings, 5 R, 201 initial-value source, and 301 to 305
    ''' chain 1 to 5. Load lays out 0 to 2 tests and names 1 to 5 chains.
    ''' </summary>
    Public ntests As Integer, changeparm As Integer = 1, nchains As Integer
    ''' <summary>
    ''' Kept as strings because they are only pasted verbatim into the Gibbs summary sentence.
    ''' </summary>
    Public niter, burnin As String
    Public UserInits, MonitoredIndivProbs As Boolean
    ''' <summary>
    ''' Two entries per array: index 1 feeds the "Prev" (diseased) labels and index 0 the "NonPrev"
    ''' labels; sd0 and sd1 are the lower and upper bounds of a uniform range for the SD.
    ''' </summary>
    Public mu(1), theta(1), sd0(1), sd1(1) As Double
    ''' <summary>
    ''' True means theta holds a precision; false means it holds a standard deviation (see
    ''' VerbatimNormalParms).
    ''' </summary>
    Public DefinedThroughPrecision(1) As Boolean
    Public DoNotPlotRoc As Boolean
    Public Kmodeby As Boolean
    ''' <summary>
    ''' K0 and K1 bound the ROC score range. Kmodeby selects whether KBY (a step) or Klen (a point
    ''' count) is shown.
    ''' </summary>
    Public K0, K1, KBY, Klen As String

    Private Sub ReviewParms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pixel positions and sizes; the defaults fit two tests and are shrunk or moved further
        ' down when fewer tests or chains are used.
        Dim MaxLabelLength As Integer = 50
        Dim XOffset As Integer = 8
        Dim yinititems As Integer = 224
        Dim xalgorithms As Integer = 368
        Dim yalgorithms As Integer = 496
        Dim wgroupboxes As Integer = 352
        Dim hinitconts As Integer = 248
        Dim xChangeCh1 As Integer = 104
        Dim yChangeCh1 As Integer = 16
        Dim xROC As Integer = 8
        Dim yROC As Integer = 480
        Dim dymain As Integer = 608
        Dim dxmain As Integer = 872
        Dim bylarger As String
        If LargerValuesInDiseasedGroup Then
            bylarger = "Diseased"
        Else
            bylarger = "Non Diseased"
        End If
        LargerValues.Text = "Larger values are expected to be observed in " & bylarger & " group."
        VPrevMean.Text = VerbatimNormalParms(DefinedThroughPrecision(1), mu(1), theta(1))
        VNonPrevMean.Text = VerbatimNormalParms(DefinedThroughPrecision(0), mu(0), theta(0))
        ' Bounds are only formatted, so a lower bound above the upper one is shown as given.
        VPrevSD.Text = VerbatimUniformParms(sd0(1), sd1(1))
        VNonPrevSD.Text = VerbatimUniformParms(sd0(0), sd1(0))

        ' Labels longer than MaxLabelLength characters are shortened.
        DefineLabel(lblTPrev.Text, Prev.DiseaseLabel.Text, "Prevalence", MaxLabelLength)
        ' Prev values come from text boxes as strings and are parsed inside VerbatimBetaParms.
        VPrev.Text = VerbatimBetaParms(Prev.DefinedThroughMoments, Prev.alpha.Text, Prev.beta.Text, Prev.mu, Prev.sigma)
        ' With no first test, every control of its row is hidden, including its per-chain
        ' initial-value labels for chains 1 to 5.
        If ntests >= 1 Then
            DefineLabel(lblTTest1.Text, DichotomousTestParms(0).label, "Dichotomous test 1", MaxLabelLength)
            VSens1.Text = VerbatimBetaParms(DichotomousTestParms(0).sens.DefinedThroughMoments, _
                                            DichotomousTestParms(0).sens.alpha, _
                                            DichotomousTestParms(0).sens.beta, _
                                            DichotomousTestParms(0).sens.mu, _
                                            DichotomousTestParms(0).sens.sigma)
            VSpec1.Text = VerbatimBetaParms(DichotomousTestParms(0).spec.DefinedThroughMoments, _
                                            DichotomousTestParms(0).spec.alpha, _
                                            DichotomousTestParms(0).spec.beta, _
                                            DichotomousTestParms(0).spec.mu, _
                                            DichotomousTestParms(0).spec.sigma)
        Else
            s10.Visible = False
            c10.Visible = False
            lblSens1.Visible = False
            lblSpec1.Visible = False
            lbl0Test1.Visible = False
            lblTTest1.Visible = False
            lblSens1Beta.Visible = False
            lblSpec1Beta.Visible = False
            VSens1.Visible = False
            VSpec1.Visible = False
            ChangeTest1.Visible = False
            s10ch1.Visible = False
            c10ch1.Visible = False
            s10ch2.Visible = False
            c10ch2.Visible = False
            s10ch3.Visible = False
            c10ch3.Visible = False
            s10ch4.Visible = False
            c10ch4.Visible = False
            s10ch5.Visible = False
            c10ch5.Visible = False
        End If
        ' Same pattern as test 1, using the second entry of DichotomousTestParms.
        If ntests >= 2 Then
            DefineLabel(lblTTest2.Text, DichotomousTestParms(1).label, "Dichotomous test 2", MaxLabelLength)
            VSens2.Text = VerbatimBetaParms(DichotomousTestParms(1).sens.DefinedThroughMoments, _
                                            DichotomousTestParms(1).sens.alpha, _
                                            DichotomousTestParms(1).sens.beta, _
                                            DichotomousTestParms(1).sens.mu, _
                                            DichotomousTestParms(1).sens.sigma)
            VSpec2.Text = VerbatimBetaParms(DichotomousTestParms(1).spec.DefinedThroughMoments, _
                                            DichotomousTestParms(1).spec.alpha, _
                                            DichotomousTestParms(1).spec.beta, _
                                            DichotomousTestParms(1).spec.mu, _
                                            DichotomousTestParms(1).spec.sigma)
        Else
            s20.Visible = False
            c20.Visible = False
            lblSens2.Visible = False
            lblSpec2.Visible = False
            lbl0Test2.Visible = False
            lblTTest2.Visible = False
            lblSens2Beta.Visible = False
            lblSpec2Beta.Visible = False
            VSens2.Visible = False
            VSpec2.Visible = False
            ChangeTest2.Visible = False
            s20ch1.Visible = False
            c20ch1.Visible = False
            s20ch2.Visible = False
            c20ch2.Visible = False
            s20ch3.Visible = False
            c20ch3.Visible = False
            s20ch4.Visible = False
            c20ch4.Visible = False
            s20ch5.Visible = False
            c20ch5.Visible = False
        End If
        ' Each missing test removes a row: the technical box moves up 88 pixels per test (496,
        ' 408, 320) and the initial-values box loses 32 pixels per test (248, 216, 184).
        If ntests = 0 Then
            yalgorithms = 320
            hinitconts = 184
        ElseIf ntests = 1 Then
            yalgorithms = 408
            hinitconts = 216
        End If

        ' A value outside 1 to 5 keeps whatever text lblGibbs already had, and the sentence below
        ' is appended to it.
        If nchains = 1 Then
            lblGibbs.Text = "One chain run for"
        ElseIf nchains = 2 Then
            lblGibbs.Text = "Two chains run for"
        ElseIf nchains = 3 Then
            lblGibbs.Text = "Three chains run for"
        ElseIf nchains = 4 Then
            lblGibbs.Text = "Four chains run for"
        ElseIf nchains = 5 Then
            lblGibbs.Text = "Five chains run for"
        End If
        ' Example: nchains 2, niter "5000", burnin "1000" gives "Two chains run for 5000
        ' iterations each after a burn-in of 1000 iterations".
        lblGibbs.Text = lblGibbs.Text & " " & niter & " iterations"
        If nchains > 1 Then lblGibbs.Text = lblGibbs.Text & " each"
        lblGibbs.Text = lblGibbs.Text & " after a burn-in of " & burnin & " iterations"
        If MonitoredIndivProbs Then
            lblMonitoredIndivProbs.Text = "Individual (estimated) probabilities of being disease positive are monitored"
        Else
            lblMonitoredIndivProbs.Text = "Individual (estimated) probabilities of being disease positive are NOT monitored"
        End If
        TechnicalSettings.Location = New Point(xalgorithms, yalgorithms)
        If UserInits Then
            ' ChangeCh1 is never hidden here. With a single chain it is moved beside the group
            ' box, 32 pixels lower for each test present (160, 192, 224).
            ChangeCh2.Visible = (nchains >= 2)
            ChangeCh3.Visible = (nchains >= 3)
            ChangeCh4.Visible = (nchains >= 4)
            ChangeCh5.Visible = (nchains >= 5)
            If nchains = 1 Then
                xChangeCh1 = 296
                If ntests = 0 Then
                    yChangeCh1 = 160
                ElseIf ntests = 1 Then
                    yChangeCh1 = 192
                ElseIf ntests = 2 Then
                    yChangeCh1 = 224
                End If
            End If
            ChangeCh1.Location = New Point(xChangeCh1, yChangeCh1)
        End If
        If UserInits Then
            ' A lone chain gets no "chain 1" caption, so chain1 shows only when there are two or
            ' more chains.
            chain1.Visible = (nchains > 1)
            chain2.Visible = (nchains >= 2)
            chain3.Visible = (nchains >= 3)
            chain4.Visible = (nchains >= 4)
            chain5.Visible = (nchains >= 5)
        End If
        ' The user-supplied group box and the R-generated notice occupy the same spot, so exactly
        ' one of them is made visible.
        If UserInits Then
            InitialValues.Visible = True
            InitialValues.Location = New Point(XOffset, yinititems)
            InitialValues.Size = New Size(wgroupboxes, hinitconts)
            RGeneratedInits.Visible = False
            ' Repeats the visibility rules set above for multi-chain runs, so the result is the
            ' same whichever block runs last.
            If nchains > 1 Then
                chain1.Visible = True
                chain2.Visible = True
                ChangeCh2.Visible = True
                If nchains >= 3 Then
                    chain3.Visible = True
                    ChangeCh3.Visible = True
                End If
                If nchains >= 4 Then
                    chain4.Visible = True
                    ChangeCh4.Visible = True
                End If
                If nchains >= 5 Then
                    chain5.Visible = True
                    ChangeCh5.Visible = True
                End If
            End If
        Else
            RGeneratedInits.Visible = True
            RGeneratedInits.Location = New Point(XOffset, yinititems)
            InitialValues.Visible = False
        End If
        ' Example: Kmodeby true, KBY "0.5", K0 "0", K1 "10" gives "ROC curve will be plotted at
        ' every 0.5 points (on continuous test scale) between scores 0 and 10."
        If DoNotPlotRoc Then
            lblROC.Text = "ROC curve will not be plotted."
        Else
            Dim dummy As String = "ROC curve will be plotted at "
            If Kmodeby Then
                dummy = dummy & "every " & KBY & " points (on continuous test scale)"
            Else
                dummy = dummy & Klen & " points"
            End If
            dummy = dummy & " between scores " & K0 & " and " & K1 & "."
            lblROC.Text = dummy
        End If

        If UserInits Then '480
            ' The ROC box moves up 24 pixels for each missing test: 480 for two tests, 456 for
            ' one, 432 for none. Without user initial values it sits at a fixed 304 instead.
            yROC = yROC - (2 - ntests) * 24
        Else
            yROC = 304
        End If
        ROC.Location = New Point(xROC, yROC)

        ' The form size is fixed and is not derived from the moved boxes.
        Me.Size = New Size(dxmain, dymain)
    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        ' Ok leaves changeparm untouched, so it keeps its initial 1 or any code stored by an
        ' earlier click on this instance.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Fills in whichever Beta description was not entered. From a and b: mean a/(a+b) and SD
    ''' sqrt(ab/(a+b+1))/(a+b). From mean and SD it applies the inverse. Example: a=2, b=3 gives
    ''' m=0.4 and s=sqrt(6/6)/5=0.2, and m=0.4, s=0.2 gives back a=0.16*0.6/0.04-0.4=2 and
    ''' b=2*(1/0.4-1)=3. A non-numeric string makes CDbl throw.
    ''' </summary>
    Private Function VerbatimBetaParms(ByVal DefinedThroughMoments As Boolean, ByVal a As String, ByVal b As String, ByVal m As String, ByVal s As String) As String
        Dim sbetaparms As String
        Dim alocal, blocal, mlocal, slocal As Double
        Dim nsign As Integer = 4
        If Not DefinedThroughMoments Then
            'parms have been input directly as a and b
            alocal = CDbl(a)
            blocal = CDbl(b)
            mlocal = alocal / (alocal + blocal)
            slocal = Math.Sqrt(alocal * blocal / (alocal + blocal + 1)) / (alocal + blocal)
        Else
            'parms have been input through mean and sd
            mlocal = CDbl(m)
            slocal = CDbl(s)
            alocal = mlocal * mlocal * (1 - mlocal) / slocal / slocal - mlocal
            blocal = alocal * (1 / mlocal - 1)
        End If
        ' All four values are rounded to 4 decimals for display only.
        sbetaparms = "( a=" & Math.Round(alocal, nsign) & ", b=" & Math.Round(blocal, nsign) & ")" & _
                     ";  m=" & Math.Round(mlocal, nsign) & ", s=" & Math.Round(slocal, nsign)
        Return sbetaparms
    End Function

    ''' <summary>
    ''' Converts between SD and precision with t = 1/s^2; for example, s=2 gives t=0.25, and t=0.25
    ''' gives s=2. The mean is always parsed as given.
    ''' </summary>
    Private Function VerbatimNormalParms(ByVal DefinedThroughPrecision As Boolean, _
                                         ByVal m As String, _
                                         ByVal theta As String) As String
        Dim snormalparms As String
        Dim slocal, tlocal, mlocal As Double
        Dim nsign1 As Integer = 4
        ' Precision gets 8 decimals because large SDs give very small precisions that 4 decimals
        ' would show as 0.
        Dim nsign2 As Integer = 8
        mlocal = CDbl(m)
        If DefinedThroughPrecision Then
            'parms have been input directly as m and theta
            tlocal = CDbl(theta)
            slocal = 1 / Math.Sqrt(tlocal)
        Else
            'parms have been input through m and s
            slocal = CDbl(theta)
            tlocal = 1 / (slocal * slocal)
        End If
        snormalparms = "( m=" & Math.Round(mlocal, nsign1) & ", s=" & Math.Round(slocal, nsign1) & ")" & _
                       ";  t=" & Math.Round(tlocal, nsign2)
        Return snormalparms
    End Function

    ''' <summary>
    ''' Only parses and rounds both bounds to 4 decimals, giving text such as "(0, 5)".
    ''' </summary>
    Private Function VerbatimUniformParms(ByVal lo As String, ByVal hi As String) As String
        Dim suniformparms As String
        Dim llocal, hlocal As Double
        Dim nsign As Integer = 4
        llocal = CDbl(lo)
        hlocal = CDbl(hi)
        suniformparms = "(" & Math.Round(llocal, nsign) & ", " & Math.Round(hlocal, nsign) & ")"
        Return suniformparms
    End Function

    ''' <summary>
    ''' Example with maxl 50: a 60-character text keeps its first 47 characters, loses any trailing
    ''' spaces, and gains "...", so the result never exceeds 50 characters. Shorter text is returned
    ''' unchanged.
    ''' </summary>
    Private Function ShortTxt(ByVal txt As String, ByVal maxl As Integer) As String
        If Len(txt) > maxl Then
            ShortTxt = RTrim(Mid(txt, 1, maxl - 3)) & "..."
        Else
            ShortTxt = txt
        End If
    End Function

    Private Sub ChangePrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePrev.Click
        changeparm = 0
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeTest1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeTest1.Click
        changeparm = 1
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeTest2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeTest2.Click
        changeparm = 2
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeCont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCont.Click
        changeparm = 3
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeTech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeTech.Click
        changeparm = 4
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub UseRInstead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseRInstead.Click
        changeparm = 5
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeInitsSrc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeInitsSrc.Click
        changeparm = 201
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeCh1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh1.Click
        changeparm = 301
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeCh2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh2.Click
        changeparm = 302
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeCh3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh3.Click
        changeparm = 303
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeCh4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh4.Click
        changeparm = 304
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChangeCh5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh5.Click
        changeparm = 305
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Callers pass a label's Text property ByRef, and Visual Basic writes the assigned value back
    ''' to the property when the call returns. An empty test label falls back to defaultlabel.
    ''' </summary>
    Private Sub DefineLabel(ByRef target As String, ByVal testlabel As String, ByVal defaultlabel As String, ByVal maxl As Integer)
        If (testlabel.Length > 0) Then
            target = ShortTxt(testlabel, maxl)
        Else
            target = defaultlabel
        End If
    End Sub

    Private Sub InputDataFile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles InputDataFile.LinkClicked
        ' Hands the link text to the shell, which opens the path with its associated program.
        System.Diagnostics.Process.Start(Me.InputDataFile.Text)
    End Sub

    Private Sub ChangeOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeOut.Click
        ' Only updates the displayed output path; the form stays open and changeparm is not
        ' changed. A cancelled dialog leaves FileName empty, so the old path is kept.
        Me.SaveFileDialog.Filter = "ODC file [WinBugs output] (*.odc)|*.odc"
        SaveFileDialog.ShowDialog()
        If SaveFileDialog.FileName.Length > 0 Then
            Me.OutputFileLocation.Text = ForcedHtmlExtension(SaveFileDialog.FileName, "odc")
        End If
        ' The file dialog can change the process working directory, so it is reset to CWD
        ' afterwards.
        ChDir(CWD)
    End Sub

    Private Sub ChangeROC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeROC.Click
        ' Shares code 3 with ChangeCont, so the caller reopens the same screen for either button.
        changeparm = 3
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Opens the manual path with its associated program; the form stays open.
        System.Diagnostics.Process.Start(InstructionsManual)
    End Sub
End Class
