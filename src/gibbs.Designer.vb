Partial Class gibbs
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Dim components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents burnin As System.Windows.Forms.TextBox
    Friend WithEvents niter As System.Windows.Forms.TextBox
    Friend WithEvents nchains As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents DoNotMonitorIndividualProbs As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Ok = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.burnin = New System.Windows.Forms.TextBox
        Me.niter = New System.Windows.Forms.TextBox
        Me.nchains = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.DoNotMonitorIndividualProbs = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Specify number of burn-in iterations, monitored iterations and Markov chains"
        '
        'Ok
        '
        Me.Ok.BackColor = System.Drawing.SystemColors.Desktop
        Me.Ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ok.Location = New System.Drawing.Point(24, 208)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(296, 40)
        Me.Ok.TabIndex = 4
        Me.Ok.Text = "Enter initial values >>"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Burn-in iterations"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Monitored iterations"
        '
        'burnin
        '
        Me.burnin.Location = New System.Drawing.Point(136, 80)
        Me.burnin.Name = "burnin"
        Me.burnin.Size = New System.Drawing.Size(48, 20)
        Me.burnin.TabIndex = 1
        Me.burnin.Text = "500"
        Me.burnin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'niter
        '
        Me.niter.Location = New System.Drawing.Point(136, 112)
        Me.niter.Name = "niter"
        Me.niter.Size = New System.Drawing.Size(48, 20)
        Me.niter.TabIndex = 2
        Me.niter.Text = "20000"
        Me.niter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nchains
        '
        Me.nchains.DisplayMember = "1,2,3,4,5"
        Me.nchains.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.nchains.Location = New System.Drawing.Point(256, 112)
        Me.nchains.Name = "nchains"
        Me.nchains.Size = New System.Drawing.Size(56, 21)
        Me.nchains.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(216, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 24)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Number of Markov chains to run"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2})
        Me.MenuItem1.Text = "Help"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Me.MenuItem2.Text = "View Instructions (.pdf)"
        '
        'DoNotMonitorIndividualProbs
        '
        Me.DoNotMonitorIndividualProbs.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DoNotMonitorIndividualProbs.Location = New System.Drawing.Point(24, 160)
        Me.DoNotMonitorIndividualProbs.Name = "DoNotMonitorIndividualProbs"
        Me.DoNotMonitorIndividualProbs.Size = New System.Drawing.Size(296, 40)
        Me.DoNotMonitorIndividualProbs.TabIndex = 6
        Me.DoNotMonitorIndividualProbs.Text = "Do not monitor (estimated) individual probabilities of being disease positive "
        Me.DoNotMonitorIndividualProbs.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'gibbs
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(344, 273)
        Me.Controls.Add(Me.DoNotMonitorIndividualProbs)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nchains)
        Me.Controls.Add(Me.niter)
        Me.Controls.Add(Me.burnin)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.Label1)
        Me.Location = New System.Drawing.Point(50, 50)
        Me.Menu = Me.MainMenu1
        Me.Name = "gibbs"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gibbs sampler specifications"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
