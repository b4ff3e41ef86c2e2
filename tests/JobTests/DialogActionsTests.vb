''' <summary>Actions 3, 4, 7 and 8: one dialog each.</summary>
Public Class DialogActionsTests

    <Fact>
    Public Sub ErrorReportShowsBothFiles()
        Dim s As New Session
        ' Action 3 takes the main output file and the log file as its two extras and shows each
        ' one in its link.
        s.Run("ErrorMsg: ?MainOutputFile.Text; ?logfile.Text; !Ok", "3", s.P("main.odc"), s.P("run.log"))
        Assert.Contains("ErrorMsg.MainOutputFile.Text=" & s.P("main.odc"), s.Log)
        Assert.Contains("ErrorMsg.logfile.Text=" & s.P("run.log"), s.Log)
    End Sub

    <Fact>
    Public Sub SetPathsWritesRThenWinBUGS()
        Dim s As New Session
        ' Action 4 writes its two extras to the output file, R's path before WinBUGS's.
        s.Run("SettingPaths: !Ok", "4", "/opt/R/bin/R.exe", "/opt/WinBUGS14/WinBUGS14.exe")
        Assert.Equal({"/opt/R/bin/R.exe", "/opt/WinBUGS14/WinBUGS14.exe"}, s.Out)
    End Sub

    <Fact>
    Public Sub OutputFilesListsTheRocColumn()
        Dim s As New Session
        ' The asserts tie ODC to the third extra, ROCplot to the eighth and LRatios to the
        ' twelfth; with these twelve extras the sensitivity/specificity group is shown.
        s.Run("ProgramCompleted: ?ODC.Text; ?GrpSensSpec.Visible; ?ROCplot.Text; ?LRatios.Text; !Ok", "7", _
              "False", "main.log", "out.odc", "log.txt", "prev.txt", "False", "False", "roc.png", "roc.txt", "coords.txt", "pv.txt", "lr.txt")
        Assert.Contains("ProgramCompleted.ODC.Text=out.odc", s.Log)
        Assert.Contains("ProgramCompleted.GrpSensSpec.Visible=True", s.Log)
        Assert.Contains("ProgramCompleted.ROCplot.Text=roc.png", s.Log)
        Assert.Contains("ProgramCompleted.LRatios.Text=lr.txt", s.Log)
    End Sub

    <Fact>
    Public Sub OutputFilesWithoutRocDropTheRocColumn()
        Dim s As New Session
        ' With only seven extras and no ROC files, the group is hidden and PrevPcnt shows the
        ' fifth extra.
        s.Run("ProgramCompleted: ?GrpSensSpec.Visible; ?PrevPcnt.Text; ?panelTrap060.Visible; !Ok", "7", _
              "True", "main.log", "out.odc", "log.txt", "prev.txt", "False", "True")
        Assert.Contains("ProgramCompleted.GrpSensSpec.Visible=False", s.Log)
        Assert.Contains("ProgramCompleted.PrevPcnt.Text=prev.txt", s.Log)
        Assert.Contains("ProgramCompleted.panelTrap060.Visible=True", s.Log)
    End Sub

    <Fact>
    Public Sub WinBUGSKeyNoticeOpens()
        Dim s As New Session
        ' A ?Text op with no control reads the form's own caption.
        s.Run("DownloadWinBUGSImmortalityKey: ?Text; !Ok", "8")
        Assert.Contains("DownloadWinBUGSImmortalityKey.Text=WinBUGS immortality key", s.Log)
    End Sub

    <Fact>
    Public Sub MyFlagShowsTheMessage()
        Dim s As New Session
        ' DRIVER_FLAG makes the Driver call Module1.MyFlag with this text instead of main.
        s.Env("DRIVER_FLAG") = "Check the data file."
        s.Run("Flag: ?lbl.Text; !Ok", "1")
        Assert.Contains("Flag.lbl.Text=Check the data file.", s.Log)
    End Sub
End Class
