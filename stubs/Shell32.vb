' Stand-in for the Windows shell's Shell32 type library, which is not to be had here (no COM).
' It holds only the members SettingPaths.IsShortcut calls: Shell.NameSpace, Folder.ParseName and
' FolderItem.IsLink, which answers whether the file is a shortcut (.lnk) or a symbolic link.
Namespace Shell32

    Public Class Shell
        Public Function [NameSpace](ByVal folder As Object) As Folder
            Return New Folder(CStr(folder))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly path As String

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Public Function ParseName(ByVal name As String) As FolderItem
            Return New FolderItem(System.IO.Path.Combine(path, name))
        End Function
    End Class

    Public Class FolderItem
        Private ReadOnly path As String

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Public ReadOnly Property IsLink As Boolean
            Get
                Return System.IO.Path.GetExtension(path).ToLower = ".lnk" Or _
                    (System.IO.File.GetAttributes(path) And System.IO.FileAttributes.ReparsePoint) = System.IO.FileAttributes.ReparsePoint
            End Get
        End Property
    End Class

End Namespace
