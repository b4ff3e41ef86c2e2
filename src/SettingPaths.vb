''' <summary>
''' Collects the paths of the R and WinBUGS executables, chosen with a file dialog or dropped onto
''' the matching button, and shows them in the R and WinBugs labels. Ok writes both paths as two
''' lines, R first, to the file named by Outfile.VB and then ends the whole application. The dialogs
''' and the save reset the working directory to CWD.
''' </summary>
Public Class SettingPaths
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub WinBugsBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WinBugsBrowse.Click

        OpenFileDialog2.Filter = "Executable files (*.exe)|*.exe"
        ' Cancelled, the dialog leaves the label as it was.
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            WinBugs.Text = OpenFileDialog2.FileName
        End If
        ' Opening a file dialog can change the process working directory, so it is reset to CWD
        ' whether or not a file was chosen.
        ChDir(CWD)
    End Sub

    Private Sub RBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBrowse.Click

        OpenFileDialog1.Filter = "Executable files (*.exe)|*.exe"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            R.Text = OpenFileDialog1.FileName
        End If
        ChDir(CWD)
    End Sub
    Private Sub Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ok.Click
        ' Both labels only need to be non-empty; the paths are not checked to exist.
        If R.Text.Length > 0 And WinBugs.Text.Length > 0 Then
            ' Changing to CWD first makes a relative Outfile.VB path resolve against CWD. File 1
            ' is closed before End, which stops the application outright instead of returning to
            ' the caller.
            ChDir(CWD)
            FileOpen(1, Outfile.VB, OpenMode.Output)
            PrintLine(1, R.Text)
            PrintLine(1, WinBugs.Text)
            FileClose(1)
            End
        Else
            MsgBox("Paths to R and WinBUGS must both be specified.")
        End If

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Process.Start(InstallInstructions)
    End Sub

    Private Sub MyLabel_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RBrowse.DragEnter, WinBugsBrowse.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Without this the effect stays at none and the button refuses the drop, so DragDrop
            ' fires only for file lists.
            e.Effect = DragDropEffects.All
        End If
    End Sub
    Private Sub RBrowse_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RBrowse.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Only the first of several dropped files is used.
            Dim filepath As String = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            ' Shortcuts are recognised by the .lnk extension alone.
            If IO.Path.GetExtension(filepath).ToLower = ".lnk" Then
                MsgBox("Sorry, shortcuts are not allowed." & vbCrLf & vbCrLf & _
                "Please drag-and-drop the relevant .exe file onto button or click it to browse to .exe file.", MsgBoxStyle.Exclamation, "Shortcuts not allowed")
                Exit Sub
            Else
                ' Any other file name, such as Rgui.exe, is ignored without a message.
                If IO.Path.GetFileName(filepath).ToLower = "r.exe" Then
                    R.Text = filepath
                End If
            End If
        End If
    End Sub
    Private Sub WinBUGSBrowse_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles WinBugsBrowse.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim filepath As String = CType(e.Data.GetData(DataFormats.FileDrop), _
            String())(0)
            If IO.Path.GetExtension(filepath).ToLower = ".lnk" Then
                MsgBox("Sorry, shortcuts are not allowed." & vbCrLf & vbCrLf & _
                "Please drag-and-drop the relevant .exe file onto button or click it to browse to .exe file.", MsgBoxStyle.Exclamation, "Shortcuts not allowed")
                Exit Sub
            Else
                ' Any path containing winbugs, in any case, is accepted, so C:\WinBUGS\tool.exe
                ' qualifies through its folder name alone. Drops that do not match are silently
                ' ignored.
                If System.Text.RegularExpressions.Regex.Match(filepath, "winbugs", System.Text.RegularExpressions.RegexOptions.IgnoreCase).Success Then
                    WinBugs.Text = filepath
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns False for a missing file. Otherwise it asks the Windows Shell for the item within
    ''' its folder and returns the item's IsLink flag.
    ''' </summary>
    Private Function IsShortcut(ByVal strPath As String) As Boolean
        ' When using shortcuts, need to interrogate their value using Shell object
        If Not System.IO.File.Exists(strPath) Then _
          Return False
        Dim strFolder As String = System.IO.Path.GetDirectoryName(strPath)
        Dim strFile As String = System.IO.Path.GetFileName(strPath)
        Dim objShell As New Shell32.Shell
        Dim objFolder As Shell32.Folder
        Dim objItem As Shell32.FolderItem
        objFolder = objShell.NameSpace(strFolder)
        objItem = objFolder.ParseName(strFile)
        IsShortcut = objItem.IsLink
    End Function

End Class
