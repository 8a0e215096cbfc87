Option Strict On
Option Explicit On
Partial Class frmPreferences
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        saveWindow()
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnOkay As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cbHidePass As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowTooltips As System.Windows.Forms.CheckBox
    Friend WithEvents chkQuickEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkCat As System.Windows.Forms.CheckBox
    Friend WithEvents chkRecord As System.Windows.Forms.CheckBox
    Friend WithEvents chkSlim As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPreferences))
        Me.btnOkay = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbHidePass = New System.Windows.Forms.CheckBox()
        Me.cbShowTooltips = New System.Windows.Forms.CheckBox()
        Me.chkQuickEdit = New System.Windows.Forms.CheckBox()
        Me.chkCat = New System.Windows.Forms.CheckBox()
        Me.chkRecord = New System.Windows.Forms.CheckBox()
        Me.chkSlim = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btnOkay
        '
        Me.btnOkay.AccessibleDescription = resources.GetString("btnOkay.AccessibleDescription")
        Me.btnOkay.AccessibleName = resources.GetString("btnOkay.AccessibleName")
        Me.btnOkay.Anchor = CType(resources.GetObject("btnOkay.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOkay.BackgroundImage = CType(resources.GetObject("btnOkay.BackgroundImage"), System.Drawing.Image)
        Me.btnOkay.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOkay.Dock = CType(resources.GetObject("btnOkay.Dock"), System.Windows.Forms.DockStyle)
        Me.btnOkay.Enabled = CType(resources.GetObject("btnOkay.Enabled"), Boolean)
        Me.btnOkay.FlatStyle = CType(resources.GetObject("btnOkay.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnOkay.Font = CType(resources.GetObject("btnOkay.Font"), System.Drawing.Font)
        Me.btnOkay.Image = CType(resources.GetObject("btnOkay.Image"), System.Drawing.Image)
        Me.btnOkay.ImageAlign = CType(resources.GetObject("btnOkay.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOkay.ImageIndex = CType(resources.GetObject("btnOkay.ImageIndex"), Integer)
        Me.btnOkay.ImeMode = CType(resources.GetObject("btnOkay.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOkay.Location = CType(resources.GetObject("btnOkay.Location"), System.Drawing.Point)
        Me.btnOkay.Name = "btnOkay"
        Me.btnOkay.RightToLeft = CType(resources.GetObject("btnOkay.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnOkay.Size = CType(resources.GetObject("btnOkay.Size"), System.Drawing.Size)
        Me.btnOkay.TabIndex = CType(resources.GetObject("btnOkay.TabIndex"), Integer)
        Me.btnOkay.Text = resources.GetString("btnOkay.Text")
        Me.btnOkay.TextAlign = CType(resources.GetObject("btnOkay.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnOkay, resources.GetString("btnOkay.ToolTip"))
        Me.btnOkay.Visible = CType(resources.GetObject("btnOkay.Visible"), Boolean)
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
        Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = CType(resources.GetObject("btnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCancel.Enabled = CType(resources.GetObject("btnCancel.Enabled"), Boolean)
        Me.btnCancel.FlatStyle = CType(resources.GetObject("btnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCancel.Font = CType(resources.GetObject("btnCancel.Font"), System.Drawing.Font)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = CType(resources.GetObject("btnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.ImageIndex = CType(resources.GetObject("btnCancel.ImageIndex"), Integer)
        Me.btnCancel.ImeMode = CType(resources.GetObject("btnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = CType(resources.GetObject("btnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
        Me.btnCancel.TabIndex = CType(resources.GetObject("btnCancel.TabIndex"), Integer)
        Me.btnCancel.Text = resources.GetString("btnCancel.Text")
        Me.btnCancel.TextAlign = CType(resources.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnCancel, resources.GetString("btnCancel.ToolTip"))
        Me.btnCancel.Visible = CType(resources.GetObject("btnCancel.Visible"), Boolean)
        '
        'cbHidePass
        '
        Me.cbHidePass.AccessibleDescription = resources.GetString("cbHidePass.AccessibleDescription")
        Me.cbHidePass.AccessibleName = resources.GetString("cbHidePass.AccessibleName")
        Me.cbHidePass.Anchor = CType(resources.GetObject("cbHidePass.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbHidePass.Appearance = CType(resources.GetObject("cbHidePass.Appearance"), System.Windows.Forms.Appearance)
        Me.cbHidePass.BackgroundImage = CType(resources.GetObject("cbHidePass.BackgroundImage"), System.Drawing.Image)
        Me.cbHidePass.CheckAlign = CType(resources.GetObject("cbHidePass.CheckAlign"), System.Drawing.ContentAlignment)
        Me.cbHidePass.Checked = True
        Me.cbHidePass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbHidePass.Dock = CType(resources.GetObject("cbHidePass.Dock"), System.Windows.Forms.DockStyle)
        Me.cbHidePass.Enabled = CType(resources.GetObject("cbHidePass.Enabled"), Boolean)
        Me.cbHidePass.FlatStyle = CType(resources.GetObject("cbHidePass.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cbHidePass.Font = CType(resources.GetObject("cbHidePass.Font"), System.Drawing.Font)
        Me.cbHidePass.Image = CType(resources.GetObject("cbHidePass.Image"), System.Drawing.Image)
        Me.cbHidePass.ImageAlign = CType(resources.GetObject("cbHidePass.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cbHidePass.ImageIndex = CType(resources.GetObject("cbHidePass.ImageIndex"), Integer)
        Me.cbHidePass.ImeMode = CType(resources.GetObject("cbHidePass.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbHidePass.Location = CType(resources.GetObject("cbHidePass.Location"), System.Drawing.Point)
        Me.cbHidePass.Name = "cbHidePass"
        Me.cbHidePass.RightToLeft = CType(resources.GetObject("cbHidePass.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbHidePass.Size = CType(resources.GetObject("cbHidePass.Size"), System.Drawing.Size)
        Me.cbHidePass.TabIndex = CType(resources.GetObject("cbHidePass.TabIndex"), Integer)
        Me.cbHidePass.Text = resources.GetString("cbHidePass.Text")
        Me.cbHidePass.TextAlign = CType(resources.GetObject("cbHidePass.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.cbHidePass, resources.GetString("cbHidePass.ToolTip"))
        Me.cbHidePass.Visible = CType(resources.GetObject("cbHidePass.Visible"), Boolean)
        '
        'cbShowTooltips
        '
        Me.cbShowTooltips.AccessibleDescription = resources.GetString("cbShowTooltips.AccessibleDescription")
        Me.cbShowTooltips.AccessibleName = resources.GetString("cbShowTooltips.AccessibleName")
        Me.cbShowTooltips.Anchor = CType(resources.GetObject("cbShowTooltips.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbShowTooltips.Appearance = CType(resources.GetObject("cbShowTooltips.Appearance"), System.Windows.Forms.Appearance)
        Me.cbShowTooltips.BackgroundImage = CType(resources.GetObject("cbShowTooltips.BackgroundImage"), System.Drawing.Image)
        Me.cbShowTooltips.CheckAlign = CType(resources.GetObject("cbShowTooltips.CheckAlign"), System.Drawing.ContentAlignment)
        Me.cbShowTooltips.Dock = CType(resources.GetObject("cbShowTooltips.Dock"), System.Windows.Forms.DockStyle)
        Me.cbShowTooltips.Enabled = CType(resources.GetObject("cbShowTooltips.Enabled"), Boolean)
        Me.cbShowTooltips.FlatStyle = CType(resources.GetObject("cbShowTooltips.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cbShowTooltips.Font = CType(resources.GetObject("cbShowTooltips.Font"), System.Drawing.Font)
        Me.cbShowTooltips.Image = CType(resources.GetObject("cbShowTooltips.Image"), System.Drawing.Image)
        Me.cbShowTooltips.ImageAlign = CType(resources.GetObject("cbShowTooltips.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cbShowTooltips.ImageIndex = CType(resources.GetObject("cbShowTooltips.ImageIndex"), Integer)
        Me.cbShowTooltips.ImeMode = CType(resources.GetObject("cbShowTooltips.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbShowTooltips.Location = CType(resources.GetObject("cbShowTooltips.Location"), System.Drawing.Point)
        Me.cbShowTooltips.Name = "cbShowTooltips"
        Me.cbShowTooltips.RightToLeft = CType(resources.GetObject("cbShowTooltips.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbShowTooltips.Size = CType(resources.GetObject("cbShowTooltips.Size"), System.Drawing.Size)
        Me.cbShowTooltips.TabIndex = CType(resources.GetObject("cbShowTooltips.TabIndex"), Integer)
        Me.cbShowTooltips.Text = resources.GetString("cbShowTooltips.Text")
        Me.cbShowTooltips.TextAlign = CType(resources.GetObject("cbShowTooltips.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.cbShowTooltips, resources.GetString("cbShowTooltips.ToolTip"))
        Me.cbShowTooltips.Visible = CType(resources.GetObject("cbShowTooltips.Visible"), Boolean)
        '
        'chkQuickEdit
        '
        Me.chkQuickEdit.AccessibleDescription = resources.GetString("chkQuickEdit.AccessibleDescription")
        Me.chkQuickEdit.AccessibleName = resources.GetString("chkQuickEdit.AccessibleName")
        Me.chkQuickEdit.Anchor = CType(resources.GetObject("chkQuickEdit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkQuickEdit.Appearance = CType(resources.GetObject("chkQuickEdit.Appearance"), System.Windows.Forms.Appearance)
        Me.chkQuickEdit.BackgroundImage = CType(resources.GetObject("chkQuickEdit.BackgroundImage"), System.Drawing.Image)
        Me.chkQuickEdit.CheckAlign = CType(resources.GetObject("chkQuickEdit.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkQuickEdit.Dock = CType(resources.GetObject("chkQuickEdit.Dock"), System.Windows.Forms.DockStyle)
        Me.chkQuickEdit.Enabled = CType(resources.GetObject("chkQuickEdit.Enabled"), Boolean)
        Me.chkQuickEdit.FlatStyle = CType(resources.GetObject("chkQuickEdit.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkQuickEdit.Font = CType(resources.GetObject("chkQuickEdit.Font"), System.Drawing.Font)
        Me.chkQuickEdit.Image = CType(resources.GetObject("chkQuickEdit.Image"), System.Drawing.Image)
        Me.chkQuickEdit.ImageAlign = CType(resources.GetObject("chkQuickEdit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkQuickEdit.ImageIndex = CType(resources.GetObject("chkQuickEdit.ImageIndex"), Integer)
        Me.chkQuickEdit.ImeMode = CType(resources.GetObject("chkQuickEdit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkQuickEdit.Location = CType(resources.GetObject("chkQuickEdit.Location"), System.Drawing.Point)
        Me.chkQuickEdit.Name = "chkQuickEdit"
        Me.chkQuickEdit.RightToLeft = CType(resources.GetObject("chkQuickEdit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkQuickEdit.Size = CType(resources.GetObject("chkQuickEdit.Size"), System.Drawing.Size)
        Me.chkQuickEdit.TabIndex = CType(resources.GetObject("chkQuickEdit.TabIndex"), Integer)
        Me.chkQuickEdit.Text = resources.GetString("chkQuickEdit.Text")
        Me.chkQuickEdit.TextAlign = CType(resources.GetObject("chkQuickEdit.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.chkQuickEdit, resources.GetString("chkQuickEdit.ToolTip"))
        Me.chkQuickEdit.Visible = CType(resources.GetObject("chkQuickEdit.Visible"), Boolean)
        '
        'chkCat
        '
        Me.chkCat.AccessibleDescription = resources.GetString("chkCat.AccessibleDescription")
        Me.chkCat.AccessibleName = resources.GetString("chkCat.AccessibleName")
        Me.chkCat.Anchor = CType(resources.GetObject("chkCat.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkCat.Appearance = CType(resources.GetObject("chkCat.Appearance"), System.Windows.Forms.Appearance)
        Me.chkCat.BackgroundImage = CType(resources.GetObject("chkCat.BackgroundImage"), System.Drawing.Image)
        Me.chkCat.CheckAlign = CType(resources.GetObject("chkCat.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkCat.Dock = CType(resources.GetObject("chkCat.Dock"), System.Windows.Forms.DockStyle)
        Me.chkCat.Enabled = CType(resources.GetObject("chkCat.Enabled"), Boolean)
        Me.chkCat.FlatStyle = CType(resources.GetObject("chkCat.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkCat.Font = CType(resources.GetObject("chkCat.Font"), System.Drawing.Font)
        Me.chkCat.Image = CType(resources.GetObject("chkCat.Image"), System.Drawing.Image)
        Me.chkCat.ImageAlign = CType(resources.GetObject("chkCat.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkCat.ImageIndex = CType(resources.GetObject("chkCat.ImageIndex"), Integer)
        Me.chkCat.ImeMode = CType(resources.GetObject("chkCat.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkCat.Location = CType(resources.GetObject("chkCat.Location"), System.Drawing.Point)
        Me.chkCat.Name = "chkCat"
        Me.chkCat.RightToLeft = CType(resources.GetObject("chkCat.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkCat.Size = CType(resources.GetObject("chkCat.Size"), System.Drawing.Size)
        Me.chkCat.TabIndex = CType(resources.GetObject("chkCat.TabIndex"), Integer)
        Me.chkCat.Text = resources.GetString("chkCat.Text")
        Me.chkCat.TextAlign = CType(resources.GetObject("chkCat.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.chkCat, resources.GetString("chkCat.ToolTip"))
        Me.chkCat.Visible = CType(resources.GetObject("chkCat.Visible"), Boolean)
        '
        'chkRecord
        '
        Me.chkRecord.AccessibleDescription = resources.GetString("chkRecord.AccessibleDescription")
        Me.chkRecord.AccessibleName = resources.GetString("chkRecord.AccessibleName")
        Me.chkRecord.Anchor = CType(resources.GetObject("chkRecord.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkRecord.Appearance = CType(resources.GetObject("chkRecord.Appearance"), System.Windows.Forms.Appearance)
        Me.chkRecord.BackgroundImage = CType(resources.GetObject("chkRecord.BackgroundImage"), System.Drawing.Image)
        Me.chkRecord.CheckAlign = CType(resources.GetObject("chkRecord.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkRecord.Checked = True
        Me.chkRecord.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRecord.Dock = CType(resources.GetObject("chkRecord.Dock"), System.Windows.Forms.DockStyle)
        Me.chkRecord.Enabled = CType(resources.GetObject("chkRecord.Enabled"), Boolean)
        Me.chkRecord.FlatStyle = CType(resources.GetObject("chkRecord.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkRecord.Font = CType(resources.GetObject("chkRecord.Font"), System.Drawing.Font)
        Me.chkRecord.Image = CType(resources.GetObject("chkRecord.Image"), System.Drawing.Image)
        Me.chkRecord.ImageAlign = CType(resources.GetObject("chkRecord.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkRecord.ImageIndex = CType(resources.GetObject("chkRecord.ImageIndex"), Integer)
        Me.chkRecord.ImeMode = CType(resources.GetObject("chkRecord.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkRecord.Location = CType(resources.GetObject("chkRecord.Location"), System.Drawing.Point)
        Me.chkRecord.Name = "chkRecord"
        Me.chkRecord.RightToLeft = CType(resources.GetObject("chkRecord.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkRecord.Size = CType(resources.GetObject("chkRecord.Size"), System.Drawing.Size)
        Me.chkRecord.TabIndex = CType(resources.GetObject("chkRecord.TabIndex"), Integer)
        Me.chkRecord.Text = resources.GetString("chkRecord.Text")
        Me.chkRecord.TextAlign = CType(resources.GetObject("chkRecord.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.chkRecord, resources.GetString("chkRecord.ToolTip"))
        Me.chkRecord.Visible = CType(resources.GetObject("chkRecord.Visible"), Boolean)
        '
        'chkSlim
        '
        Me.chkSlim.AccessibleDescription = resources.GetString("chkSlim.AccessibleDescription")
        Me.chkSlim.AccessibleName = resources.GetString("chkSlim.AccessibleName")
        Me.chkSlim.Anchor = CType(resources.GetObject("chkSlim.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSlim.Appearance = CType(resources.GetObject("chkSlim.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSlim.BackgroundImage = CType(resources.GetObject("chkSlim.BackgroundImage"), System.Drawing.Image)
        Me.chkSlim.CheckAlign = CType(resources.GetObject("chkSlim.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSlim.Checked = True
        Me.chkSlim.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSlim.Dock = CType(resources.GetObject("chkSlim.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSlim.Enabled = CType(resources.GetObject("chkSlim.Enabled"), Boolean)
        Me.chkSlim.FlatStyle = CType(resources.GetObject("chkSlim.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSlim.Font = CType(resources.GetObject("chkSlim.Font"), System.Drawing.Font)
        Me.chkSlim.Image = CType(resources.GetObject("chkSlim.Image"), System.Drawing.Image)
        Me.chkSlim.ImageAlign = CType(resources.GetObject("chkSlim.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSlim.ImageIndex = CType(resources.GetObject("chkSlim.ImageIndex"), Integer)
        Me.chkSlim.ImeMode = CType(resources.GetObject("chkSlim.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSlim.Location = CType(resources.GetObject("chkSlim.Location"), System.Drawing.Point)
        Me.chkSlim.Name = "chkSlim"
        Me.chkSlim.RightToLeft = CType(resources.GetObject("chkSlim.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSlim.Size = CType(resources.GetObject("chkSlim.Size"), System.Drawing.Size)
        Me.chkSlim.TabIndex = CType(resources.GetObject("chkSlim.TabIndex"), Integer)
        Me.chkSlim.Text = resources.GetString("chkSlim.Text")
        Me.chkSlim.TextAlign = CType(resources.GetObject("chkSlim.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.chkSlim, resources.GetString("chkSlim.ToolTip"))
        Me.chkSlim.Visible = CType(resources.GetObject("chkSlim.Visible"), Boolean)
        '
        'frmPreferences
        '
        Me.AcceptButton = Me.btnOkay
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSlim)
        Me.Controls.Add(Me.cbShowTooltips)
        Me.Controls.Add(Me.cbHidePass)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOkay)
        Me.Controls.Add(Me.chkQuickEdit)
        Me.Controls.Add(Me.chkCat)
        Me.Controls.Add(Me.chkRecord)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmPreferences"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)

    End Sub

End Class
