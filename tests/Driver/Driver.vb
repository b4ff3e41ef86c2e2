Imports System.Reflection

''' <summary>
''' Test-only starter: works the program's dialogs as a user would, then calls Module1.main, which
''' reads this process's own command-line arguments (Module1.MyFlag instead, with DRIVER_FLAG's
''' text, where that is set). The steps come from the file named by DRIVER_SCRIPT, one a line,
''' "Form: op; op; ...", each applied to the next dialog of that name that comes on top ("MsgBox"
''' for a message box). An op is "path=value" (path is control or control.Property, Text by
''' default), "!path" (click), "?path" (write its value to the log), "close", or for a message box
''' "ok" / "cancel". DRIVER_LOG receives every message box text, the values asked for, "STUCK"
''' when no step could be applied for 20 seconds, and "UNUSED" when the program ends before every
''' step was applied.
''' </summary>
Module Driver
    Private Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
    Private steps As New List(Of String)
    Private nextStep As Integer
    Private lastProgress As Date
    Private log As String

    <STAThread()> _
    Sub Main()
        steps.AddRange(IO.File.ReadAllLines(Environment.GetEnvironmentVariable("DRIVER_SCRIPT")))
        steps.RemoveAll(Function(s) s.Trim.Length = 0)
        log = Environment.GetEnvironmentVariable("DRIVER_LOG")
        lastProgress = Now
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If nextStep < steps.Count Then Write("UNUSED from step " & nextStep + 1)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, AddressOf Tick
        t.Start()
        If Environment.GetEnvironmentVariable("DRIVER_FLAG") Is Nothing Then
            VB_BayesContinuousDiagnosticTest.Module1.main()
        Else
            VB_BayesContinuousDiagnosticTest.Module1.MyFlag(Environment.GetEnvironmentVariable("DRIVER_FLAG"))
        End If
    End Sub

    Private Sub Write(ByVal line As String)
        IO.File.AppendAllText(log, line & vbLf)
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim top As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Visible Then top = f
        Next
        If (Now - lastProgress).TotalSeconds > 20 Then
            Write("STUCK at step " & nextStep + 1 & If(top Is Nothing, "", " on " & top.GetType.Name & " " & top.Name))
            Environment.Exit(3)
        End If
        If top Is Nothing Or nextStep >= steps.Count Then Exit Sub
        Dim isMsgBox As Boolean = top.GetType.Name = "MessageBoxForm"
        Dim name As String = If(isMsgBox, "MsgBox", If(top.Name = "", top.GetType.Name, top.Name))
        Dim stepText As String = steps(nextStep)
        Dim colon As Integer = stepText.IndexOf(":")
        If stepText.Substring(0, colon).Trim <> name Then Exit Sub
        nextStep += 1
        lastProgress = Now
        If isMsgBox Then Write("MsgBox: " & CStr(top.GetType.GetField("msgbox_text", Flags).GetValue(top)))
        ' The ops run after this tick, so that a dialog they open does not hold the timer.
        top.BeginInvoke(New Action(Sub() Apply(top, name, stepText.Substring(colon + 1))))
    End Sub

    Private Sub Apply(ByVal form As Form, ByVal name As String, ByVal ops As String)
        For Each op As String In ops.Split(";"c)
            op = op.Trim
            If op = "close" Then
                form.Close()
            ElseIf op = "ok" Then
                form.DialogResult = DialogResult.OK
            ElseIf op = "cancel" Then
                form.DialogResult = DialogResult.Cancel
            ElseIf op.StartsWith("!") Then
                Dim target As Object = Resolve(form, op.Substring(1))
                CallByName(target, "PerformClick", CallType.Method)
            ElseIf op.StartsWith("?") Then
                Write(name & "." & op.Substring(1) & "=" & CStr(Resolve(form, op.Substring(1))))
            ElseIf op.Contains("=") Then
                Dim path As String = op.Substring(0, op.IndexOf("="))
                Dim value As String = op.Substring(op.IndexOf("=") + 1)
                If Not path.Contains(".") Then path &= ".Text"
                Dim owner As Object = Resolve(form, path.Substring(0, path.LastIndexOf(".")))
                Dim prop As PropertyInfo = owner.GetType.GetProperty(path.Substring(path.LastIndexOf(".") + 1))
                prop.SetValue(owner, Convert.ChangeType(value, prop.PropertyType))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Follows a path such as "mnuInput.MenuItems(1).Text" from the form through its fields and
    ''' properties, whatever their access, taking the Item of a collection where an index is given.
    ''' </summary>
    Private Function Resolve(ByVal start As Object, ByVal path As String) As Object
        Dim current As Object = start
        For Each part As String In path.Split("."c)
            Dim index As Integer = -1
            If part.EndsWith(")") Then
                index = CInt(part.Substring(part.IndexOf("(") + 1).TrimEnd(")"c))
                part = part.Substring(0, part.IndexOf("("))
            End If
            Dim t As Type = current.GetType
            Dim found As Boolean = False
            Do While t IsNot Nothing And Not found
                Dim p As PropertyInfo = t.GetProperty(part, Flags Or BindingFlags.DeclaredOnly)
                Dim f As FieldInfo = t.GetField(part, Flags Or BindingFlags.DeclaredOnly)
                If p IsNot Nothing AndAlso p.GetIndexParameters.Length = 0 Then
                    current = p.GetValue(current) : found = True
                ElseIf f IsNot Nothing Then
                    current = f.GetValue(current) : found = True
                End If
                t = t.BaseType
            Loop
            If Not found Then Throw New MissingMemberException(start.GetType.Name, part)
            If index >= 0 Then current = CallByName(current, "Item", CallType.Get, index)
        Next
        Return current
    End Function
End Module
