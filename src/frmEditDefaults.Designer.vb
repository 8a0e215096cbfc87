Partial Class frmEditDefaults
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblNamen As System.Windows.Forms.Label
    Friend WithEvents txtNamen As System.Windows.Forms.TextBox
    Friend WithEvents lblWachtwoorden As System.Windows.Forms.Label
    Friend WithEvents txtWachtwoorden As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblNamen = New System.Windows.Forms.Label
        Me.txtNamen = New System.Windows.Forms.TextBox
        Me.lblWachtwoorden = New System.Windows.Forms.Label
        Me.txtWachtwoorden = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblNamen
        '
        Me.lblNamen.Location = New System.Drawing.Point(16, 16)
        Me.lblNamen.Name = "lblNamen"
        Me.lblNamen.Size = New System.Drawing.Size(176, 16)
        Me.lblNamen.Text = "Gebruikersnamen"
        '
        'txtNamen
        '
        Me.txtNamen.AcceptsReturn = True
        Me.txtNamen.Location = New System.Drawing.Point(16, 32)
        Me.txtNamen.Multiline = True
        Me.txtNamen.Name = "txtNamen"
        Me.txtNamen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNamen.Size = New System.Drawing.Size(176, 200)
        Me.txtNamen.TabIndex = 0
        '
        'lblWachtwoorden
        '
        Me.lblWachtwoorden.Location = New System.Drawing.Point(208, 16)
        Me.lblWachtwoorden.Name = "lblWachtwoorden"
        Me.lblWachtwoorden.Size = New System.Drawing.Size(176, 16)
        Me.lblWachtwoorden.Text = "Wachtwoorden"
        '
        'txtWachtwoorden
        '
        Me.txtWachtwoorden.AcceptsReturn = True
        Me.txtWachtwoorden.Location = New System.Drawing.Point(208, 32)
        Me.txtWachtwoorden.Multiline = True
        Me.txtWachtwoorden.Name = "txtWachtwoorden"
        Me.txtWachtwoorden.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWachtwoorden.Size = New System.Drawing.Size(176, 200)
        Me.txtWachtwoorden.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(232, 248)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(312, 248)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Annuleer"
        '
        'frmEditDefaults
        '
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 288)
        Me.Controls.Add(Me.lblNamen)
        Me.Controls.Add(Me.txtNamen)
        Me.Controls.Add(Me.lblWachtwoorden)
        Me.Controls.Add(Me.txtWachtwoorden)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditDefaults"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub

End Class
