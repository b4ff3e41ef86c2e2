''' <summary>
''' One start of the program as its caller makes it: a folder of its own, the 15 positional
''' arguments pointing into it, and the Driver working the dialogs from a script.
''' </summary>
Public Class Session
    Public ReadOnly Dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "jobtests-" & Guid.NewGuid.ToString("N"))
    ''' <summary>Positional arguments 1 to 15, as Module1.main reads them; index 0 is unused.</summary>
    Public ReadOnly Args As String()
    Public Log As String = String.Empty
    ''' <summary>More environment variables for the Driver.</summary>
    Public ReadOnly Env As New Dictionary(Of String, String)

    Public Sub New()
        IO.Directory.CreateDirectory(Dir)
        Args = {Nothing, "DiagTest", "1.0", "http://localhost/", P("changelog.html"), P("donotask.txt"), _
                P("inputs.txt"), P("outputs.txt"), P("manual.pdf"), P("install.pdf"), P("tests.txt"), _
                P("diseases.txt"), P("conttests.txt"), P("out.txt"), "False", Dir}
    End Sub

    Public Function P(ByVal name As String) As String
        Return IO.Path.Combine(Dir, name)
    End Function

    Public Sub Write(ByVal name As String, ByVal ParamArray lines As String())
        IO.File.WriteAllLines(P(name), lines)
    End Sub

    ''' <summary>The lines of Outfile.VB, trimmed.</summary>
    Public Function Out() As String()
        Return Array.ConvertAll(IO.File.ReadAllLines(Args(13)), Function(l) l.Trim)
    End Function

    ''' <summary>
    ''' Starts the program with the action code and its extras, works it through the script's steps
    ''' and waits for it to end; fails when a step could not be applied or was left over.
    ''' </summary>
    Public Sub Run(ByVal script As String, ByVal action As String, ByVal ParamArray extras As String())
        IO.File.WriteAllText(P("script.txt"), script)
        Dim here As String = IO.Path.GetDirectoryName(New Uri(GetType(Session).Assembly.CodeBase).LocalPath)
        Dim all As New List(Of String) From {IO.Path.Combine(here, "Driver.exe")}
        all.AddRange(Args.Skip(1)) : all.Add(action) : all.AddRange(extras)
        Dim info As New ProcessStartInfo("mono", String.Join(" ", all.Select(Function(a) """" & a & """")))
        info.UseShellExecute = False
        info.RedirectStandardError = True
        info.WorkingDirectory = Dir
        info.EnvironmentVariables("DRIVER_SCRIPT") = P("script.txt")
        info.EnvironmentVariables("DRIVER_LOG") = P("driver.log")
        ' The rules on decimal marks are met here in a locale whose decimal mark is a period.
        info.EnvironmentVariables("LC_ALL") = "C.UTF-8"
        For Each pair In Env
            info.EnvironmentVariables(pair.Key) = pair.Value
        Next
        Using proc As Process = Process.Start(info)
            Dim errors As Threading.Tasks.Task(Of String) = proc.StandardError.ReadToEndAsync()
            If Not proc.WaitForExit(60000) Then proc.Kill() : proc.WaitForExit()
            If IO.File.Exists(P("driver.log")) Then Log = IO.File.ReadAllText(P("driver.log"))
            Assert.True(proc.ExitCode = 0 And Not Log.Contains("STUCK") And Not Log.Contains("UNUSED"), Log & errors.Result)
        End Using
    End Sub
End Class
