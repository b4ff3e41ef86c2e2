''' <summary>
''' Modal choice between initial values generated in R and the user's own. The caller sets nchains
''' and ReviewingParms before showing it. Either button closes it with OK, and the caller then reads
''' RGenerated to learn which one was picked.
''' </summary>
Public Class UseInits
    Inherits System.Windows.Forms.Form
    Public nchains As Integer
    Public RGenerated As Boolean = False
    Public ReviewingParms As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Rgen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rgen.Click
        RGenerated = True
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub myowninits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myowninits.Click
        RGenerated = False
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub UseInits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim eltxt As String
        If Not ReviewingParms Then
            eltxt = "Enter"
        Else
            eltxt = "Use"
        End If

        eltxt += " my own initial values "
        ' With ReviewingParms False and nchains 3, the button reads "Enter my own initial values
        ' for all chains >>". With one chain the suffix is left out.
        If nchains > 1 Then
            eltxt += " for all chains"
        End If
        myowninits.Text = eltxt & " >>"
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Process.Start(InstructionsManual)
    End Sub

End Class
