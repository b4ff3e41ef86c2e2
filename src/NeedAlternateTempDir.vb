' Dialog in which the user picks a replacement temporary directory. The path must be shorter than
' AltTempDir.lmax characters and must not be read-only. A valid choice goes into the shared
' AltTempDir.location, and Ok accepts the dialog only after a location is set.
Option Strict Off
Option Explicit On

Imports System.Text.RegularExpressions

Public Class NeedAlternateTempDir

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub NeedAlternateTempDir_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the label's placeholders with the package name and the length limit.
        Label1.Text = Regex.Replace(Regex.Replace(Label1.Text, "_PKG_", Pkg.Name), "_NCHARS_", CStr(AltTempDir.lmax))
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        Dim pathLengthOk As Boolean = False, selectedDir As String
        FolderBrowserDialog1.ShowDialog()
        selectedDir = FolderBrowserDialog1.SelectedPath

        ' An empty SelectedPath, as after cancelling the browser, leaves the current choice
        ' unchanged.
        If selectedDir.Length > 0 Then
            ' The comparison is strict, so a path of exactly lmax characters is rejected.
            If selectedDir.Length < AltTempDir.lmax Then pathLengthOk = True

            If pathLengthOk Then
                If IsWritableDirectory(selectedDir) Then
                    AltTempDir.location = selectedDir
                    lblAltTempDir.Text = selectedDir
                Else
                    MsgBox("Selected directory (" & selectedDir & ") is not writable.", MsgBoxStyle.Critical, Pkg.Name & " temporary files")
                End If
            Else
                MsgBox("Selected directory path (" & selectedDir & ") is " & CStr(selectedDir.Length) & " characters long, which exceeds allowed length.", , Pkg.Name & " temporary files")
            End If
        End If
    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        ' Setting DialogResult closes a dialog shown modally. Without a location, the dialog stays
        ' open.
        If AltTempDir.location.Length > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Temporary directory not selected.", MsgBoxStyle.Critical, Pkg.Name & " temporary files")
        End If
    End Sub

    ''' <summary>
    ''' Only the ReadOnly attribute is checked. The directory is not written to.
    ''' </summary>
    Private Function IsWritableDirectory(ByVal path As String) As Boolean
        Dim dirInfo As New System.IO.DirectoryInfo(path)

        'Return true if Read Only flag is not set
        IsWritableDirectory = ((dirInfo.Attributes And System.IO.FileAttributes.ReadOnly) <> System.IO.FileAttributes.ReadOnly)
    End Function
End Class
