Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        saveWindow() ' before you lose it!
        exitBeforeDisposing()
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

#Region "objects"

    Friend WithEvents lstSubscriptions As System.Windows.Forms.ListBox
    Friend WithEvents lblGebruiker As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblURL As System.Windows.Forms.Label
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents sorteerveld As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuVerwijder As System.Windows.Forms.MenuItem
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNaam As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents btnCopyPassword As System.Windows.Forms.Button
    Friend WithEvents btnCopyGebruiker As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuContextEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuContextDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuContextNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPreferences As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNieuw As System.Windows.Forms.MenuItem
    Friend WithEvents cbCategorie As System.Windows.Forms.ComboBox
    Friend WithEvents mnuOverzicht As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBewerk As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopyGebruiker As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopyPassword As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGotoURL As System.Windows.Forms.MenuItem
    Friend WithEvents lblCategorie As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBewerk2 As System.Windows.Forms.MenuItem
    Friend WithEvents btnNaam2Url As System.Windows.Forms.Button
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents mnuFind As System.Windows.Forms.MenuItem
    Friend WithEvents btnStopIncrSrch As System.Windows.Forms.Button
    Friend WithEvents cbGebruiker As System.Windows.Forms.ComboBox
    Friend WithEvents mnuEditGebruikernamen As System.Windows.Forms.MenuItem
    Friend WithEvents cbPassword As System.Windows.Forms.ComboBox
    Friend WithEvents txtGebruiker As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents items As System.Windows.Forms.StatusBarPanel
    Friend WithEvents nieuw As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDevelopment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuProvider As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWerk As System.Windows.Forms.MenuItem
    Friend WithEvents mnuP2P As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOverig As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAlles As System.Windows.Forms.MenuItem

#End Region

    ' maakt het volgende meteen na start
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.lstSubscriptions = New System.Windows.Forms.ListBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuContextEdit = New System.Windows.Forms.MenuItem
        Me.mnuContextDelete = New System.Windows.Forms.MenuItem
        Me.mnuContextNew = New System.Windows.Forms.MenuItem
        Me.lblGebruiker = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblURL = New System.Windows.Forms.Label
        Me.lblMemo = New System.Windows.Forms.Label
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.txtURL = New System.Windows.Forms.TextBox
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnEnd = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCopyPassword = New System.Windows.Forms.Button
        Me.btnCopyGebruiker = New System.Windows.Forms.Button
        Me.btnNaam2Url = New System.Windows.Forms.Button
        Me.btnStopIncrSrch = New System.Windows.Forms.Button
        Me.txtNaam = New System.Windows.Forms.TextBox
        Me.lblCategorie = New System.Windows.Forms.Label
        Me.cbCategorie = New System.Windows.Forms.ComboBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuPreferences = New System.Windows.Forms.MenuItem
        Me.mnuOverzicht = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuEnd = New System.Windows.Forms.MenuItem
        Me.mnuBewerk = New System.Windows.Forms.MenuItem
        Me.mnuEditGebruikernamen = New System.Windows.Forms.MenuItem
        Me.mnuGotoURL = New System.Windows.Forms.MenuItem
        Me.mnuCopyGebruiker = New System.Windows.Forms.MenuItem
        Me.mnuCopyPassword = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuFind = New System.Windows.Forms.MenuItem
        Me.mnuNieuw = New System.Windows.Forms.MenuItem
        Me.mnuBewerk2 = New System.Windows.Forms.MenuItem
        Me.mnuVerwijder = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuDevelopment = New System.Windows.Forms.MenuItem
        Me.mnuProvider = New System.Windows.Forms.MenuItem
        Me.mnuWerk = New System.Windows.Forms.MenuItem
        Me.mnuP2P = New System.Windows.Forms.MenuItem
        Me.mnuOverig = New System.Windows.Forms.MenuItem
        Me.mnuAlles = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.cbGebruiker = New System.Windows.Forms.ComboBox
        Me.cbPassword = New System.Windows.Forms.ComboBox
        Me.txtGebruiker = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.items = New System.Windows.Forms.StatusBarPanel
        Me.nieuw = New System.Windows.Forms.StatusBarPanel
        Me.sorteerveld = New System.Windows.Forms.StatusBarPanel
        CType(Me.items, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nieuw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sorteerveld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstSubscriptions
        '
        Me.lstSubscriptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstSubscriptions.ContextMenu = Me.ContextMenu1
        Me.lstSubscriptions.HorizontalScrollbar = True
        Me.lstSubscriptions.Location = New System.Drawing.Point(16, 16)
        Me.lstSubscriptions.Name = "lstSubscriptions"
        Me.lstSubscriptions.Size = New System.Drawing.Size(152, 355)
        Me.lstSubscriptions.TabIndex = 0
        Me.lstSubscriptions.TabStop = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuContextEdit, Me.mnuContextDelete, Me.mnuContextNew})
        Me.ContextMenu1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'mnuContextEdit
        '
        Me.mnuContextEdit.Index = 0
        Me.mnuContextEdit.Text = "Be&werken"
        '
        'mnuContextDelete
        '
        Me.mnuContextDelete.Index = 1
        Me.mnuContextDelete.Text = "Ver&wijderen"
        '
        'mnuContextNew
        '
        Me.mnuContextNew.Index = 2
        Me.mnuContextNew.Text = "&Nieuw"
        '
        'lblGebruiker
        '
        Me.lblGebruiker.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGebruiker.Location = New System.Drawing.Point(184, 104)
        Me.lblGebruiker.Name = "lblGebruiker"
        Me.lblGebruiker.Size = New System.Drawing.Size(56, 16)
        Me.lblGebruiker.TabIndex = 0
        Me.lblGebruiker.Text = "Gebruiker"
        Me.ToolTip1.SetToolTip(Me.lblGebruiker, "Uw gebruikersnaam")
        '
        'lblPassword
        '
        Me.lblPassword.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPassword.Location = New System.Drawing.Point(184, 144)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(80, 16)
        Me.lblPassword.TabIndex = 0
        Me.lblPassword.Text = "Wachtwoord"
        Me.ToolTip1.SetToolTip(Me.lblPassword, "Uw password")
        '
        'lblURL
        '
        Me.lblURL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblURL.Location = New System.Drawing.Point(184, 56)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(48, 16)
        Me.lblURL.TabIndex = 0
        Me.lblURL.Text = "Website"
        Me.ToolTip1.SetToolTip(Me.lblURL, "Dit is de naam van de website waar u toegang toe wenst. Als u met iets anders wil" & _
                "t beginnen dan met http://www. moet u hier invullen: http:// (etcetera)")
        '
        'lblMemo
        '
        Me.lblMemo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMemo.Location = New System.Drawing.Point(184, 240)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(74, 16)
        Me.lblMemo.TabIndex = 0
        Me.lblMemo.Text = "Opmerkingen"
        Me.ToolTip1.SetToolTip(Me.lblMemo, "Hier staan  aanwijzingen over het nut van deze gegevens")
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.AllowDrop = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(184, 256)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ReadOnly = True
        Me.txtNotes.Size = New System.Drawing.Size(200, 96)
        Me.txtNotes.TabIndex = 7
        Me.txtNotes.Text = ""
        '
        'txtURL
        '
        Me.txtURL.AllowDrop = True
        Me.txtURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtURL.Location = New System.Drawing.Point(184, 72)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ReadOnly = True
        Me.txtURL.Size = New System.Drawing.Size(200, 20)
        Me.txtURL.TabIndex = 2
        Me.txtURL.Text = ""
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnEdit.Location = New System.Drawing.Point(264, 392)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(56, 23)
        Me.btnEdit.TabIndex = 11
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = "Bewe&rk"
        Me.ToolTip1.SetToolTip(Me.btnEdit, "Maak Naam, URL, Gebruiker, Password en Opmerkingen toegankelijk voor wijzigingen")
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(264, 392)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(56, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "&Bewaar"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Sla uw wijzgingen op")
        Me.btnSave.Visible = False
        '
        'btnEnd
        '
        Me.btnEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnd.BackColor = System.Drawing.SystemColors.Control
        Me.btnEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnEnd.Location = New System.Drawing.Point(328, 392)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(56, 23)
        Me.btnEnd.TabIndex = 12
        Me.btnEnd.TabStop = False
        Me.btnEnd.Text = "&Einde"
        Me.ToolTip1.SetToolTip(Me.btnEnd, "Verlaat het programma")
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel.Location = New System.Drawing.Point(320, 392)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "&Annuleer"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Bewaar uw wijzigingen niet")
        Me.btnCancel.Visible = False
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnNew.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNew.Location = New System.Drawing.Point(264, 360)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(56, 23)
        Me.btnNew.TabIndex = 9
        Me.btnNew.TabStop = False
        Me.btnNew.Text = "&Nieuw"
        Me.ToolTip1.SetToolTip(Me.btnNew, "Creer een nieuw record")
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDelete.Location = New System.Drawing.Point(328, 360)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(56, 23)
        Me.btnDelete.TabIndex = 10
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "&Wis"
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Verwijder het huidige record uit de database")
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(184, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Naam"
        Me.ToolTip1.SetToolTip(Me.Label1, "Vul hier de naam in")
        '
        'btnCopyPassword
        '
        Me.btnCopyPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyPassword.BackColor = System.Drawing.SystemColors.Control
        Me.btnCopyPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.btnCopyPassword.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCopyPassword.Location = New System.Drawing.Point(352, 144)
        Me.btnCopyPassword.Name = "btnCopyPassword"
        Me.btnCopyPassword.Size = New System.Drawing.Size(32, 16)
        Me.btnCopyPassword.TabIndex = 16
        Me.btnCopyPassword.TabStop = False
        Me.btnCopyPassword.Text = "copy"
        Me.ToolTip1.SetToolTip(Me.btnCopyPassword, "F9 Kopieer wachtwoord")
        '
        'btnCopyGebruiker
        '
        Me.btnCopyGebruiker.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyGebruiker.BackColor = System.Drawing.SystemColors.Control
        Me.btnCopyGebruiker.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.btnCopyGebruiker.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCopyGebruiker.Location = New System.Drawing.Point(352, 104)
        Me.btnCopyGebruiker.Name = "btnCopyGebruiker"
        Me.btnCopyGebruiker.Size = New System.Drawing.Size(32, 16)
        Me.btnCopyGebruiker.TabIndex = 15
        Me.btnCopyGebruiker.TabStop = False
        Me.btnCopyGebruiker.Text = "copy"
        Me.ToolTip1.SetToolTip(Me.btnCopyGebruiker, "F8 Kopieer gebruikersnaam ")
        '
        'btnNaam2Url
        '
        Me.btnNaam2Url.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNaam2Url.BackColor = System.Drawing.SystemColors.Control
        Me.btnNaam2Url.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.btnNaam2Url.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNaam2Url.Location = New System.Drawing.Point(352, 56)
        Me.btnNaam2Url.Name = "btnNaam2Url"
        Me.btnNaam2Url.Size = New System.Drawing.Size(32, 16)
        Me.btnNaam2Url.TabIndex = 15
        Me.btnNaam2Url.TabStop = False
        Me.btnNaam2Url.Text = "\/"
        Me.ToolTip1.SetToolTip(Me.btnNaam2Url, "Breng Naam over naar Website")
        '
        'btnStopIncrSrch
        '
        Me.btnStopIncrSrch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStopIncrSrch.Image = CType(resources.GetObject("btnStopIncrSrch.Image"), System.Drawing.Image)
        Me.btnStopIncrSrch.Location = New System.Drawing.Point(24, 376)
        Me.btnStopIncrSrch.Name = "btnStopIncrSrch"
        Me.btnStopIncrSrch.Size = New System.Drawing.Size(24, 23)
        Me.btnStopIncrSrch.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.btnStopIncrSrch, "Zoekvakje sluiten (F3)")
        Me.btnStopIncrSrch.Visible = False
        '
        'txtNaam
        '
        Me.txtNaam.AllowDrop = True
        Me.txtNaam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNaam.Location = New System.Drawing.Point(184, 32)
        Me.txtNaam.Name = "txtNaam"
        Me.txtNaam.ReadOnly = True
        Me.txtNaam.Size = New System.Drawing.Size(200, 20)
        Me.txtNaam.TabIndex = 1
        Me.txtNaam.Text = ""
        '
        'lblCategorie
        '
        Me.lblCategorie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCategorie.Location = New System.Drawing.Point(184, 192)
        Me.lblCategorie.Name = "lblCategorie"
        Me.lblCategorie.Size = New System.Drawing.Size(56, 16)
        Me.lblCategorie.TabIndex = 18
        Me.lblCategorie.Text = "Categorie"
        Me.lblCategorie.Visible = False
        '
        'cbCategorie
        '
        Me.cbCategorie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbCategorie.Enabled = False
        Me.cbCategorie.ItemHeight = 13
        Me.cbCategorie.Items.AddRange(New Object() {"Development", "Provider", "Werk", "Overig", "P2P"})
        Me.cbCategorie.Location = New System.Drawing.Point(184, 208)
        Me.cbCategorie.Name = "cbCategorie"
        Me.cbCategorie.Size = New System.Drawing.Size(200, 21)
        Me.cbCategorie.TabIndex = 8
        Me.cbCategorie.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnuBewerk, Me.MenuItem3, Me.MenuItem5, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPreferences, Me.mnuOverzicht, Me.mnuEditGebruikernamen, Me.MenuItem4, Me.mnuEnd})
        Me.MenuItem1.Text = "&Bestand"
        '
        'mnuPreferences
        '
        Me.mnuPreferences.Index = 0
        Me.mnuPreferences.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.mnuPreferences.Text = "&Voorkeuren..."
        '
        'mnuOverzicht
        '
        Me.mnuOverzicht.Index = 1
        Me.mnuOverzicht.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.mnuOverzicht.Text = "&Overzicht"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        '
        'mnuEnd
        '
        Me.mnuEnd.Index = 4
        Me.mnuEnd.Text = "Einde"
        '
        'mnuBewerk
        '
        Me.mnuBewerk.Index = 1
        Me.mnuBewerk.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuGotoURL, Me.mnuCopyGebruiker, Me.mnuCopyPassword})
        Me.mnuBewerk.Text = "&Acties"
        '
        'mnuEditGebruikernamen
        '
        Me.mnuEditGebruikernamen.Index = 2
        Me.mnuEditGebruikernamen.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.mnuEditGebruikernamen.Text = "Bewerk &namen en passwords"
        '
        'mnuGotoURL
        '
        Me.mnuGotoURL.Index = 0
        Me.mnuGotoURL.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.mnuGotoURL.Text = "Ga naar &Website"
        '
        'mnuCopyGebruiker
        '
        Me.mnuCopyGebruiker.Index = 1
        Me.mnuCopyGebruiker.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.mnuCopyGebruiker.Text = "Kopieer &Gebruiker"
        '
        'mnuCopyPassword
        '
        Me.mnuCopyPassword.Index = 2
        Me.mnuCopyPassword.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.mnuCopyPassword.Text = "Kopieer &Wachtwoord"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFind, Me.mnuNieuw, Me.mnuBewerk2, Me.mnuVerwijder})
        Me.MenuItem3.Text = "&Record"
        '
        'mnuFind
        '
        Me.mnuFind.Index = 0
        Me.mnuFind.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.mnuFind.Text = "&Zoek naam"
        '
        'mnuNieuw
        '
        Me.mnuNieuw.Index = 1
        Me.mnuNieuw.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.mnuNieuw.Text = "&Nieuw record"
        '
        'mnuBewerk2
        '
        Me.mnuBewerk2.Index = 2
        Me.mnuBewerk2.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.mnuBewerk2.Text = "Be&werken"
        '
        'mnuVerwijder
        '
        Me.mnuVerwijder.Index = 3
        Me.mnuVerwijder.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.mnuVerwijder.Text = "&Verwijderen"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDevelopment, Me.mnuProvider, Me.mnuWerk, Me.mnuP2P, Me.mnuOverig, Me.mnuAlles})
        Me.MenuItem5.Text = "&Filter"
        '
        'mnuDevelopment
        '
        Me.mnuDevelopment.Index = 0
        Me.mnuDevelopment.Text = "&Development"
        '
        'mnuProvider
        '
        Me.mnuProvider.Index = 1
        Me.mnuProvider.Text = "&Provider"
        '
        'mnuWerk
        '
        Me.mnuWerk.Index = 2
        Me.mnuWerk.Text = "&Werk"
        '
        'mnuP2P
        '
        Me.mnuP2P.Index = 3
        Me.mnuP2P.Text = "P&2P"
        '
        'mnuOverig
        '
        Me.mnuOverig.Index = 4
        Me.mnuOverig.Text = "&Overig"
        '
        'mnuAlles
        '
        Me.mnuAlles.Checked = True
        Me.mnuAlles.Index = 5
        Me.mnuAlles.Text = "&Alles"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 4
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbout})
        Me.MenuItem2.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 0
        Me.mnuAbout.Text = "Over..."
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtFind.Location = New System.Drawing.Point(48, 376)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.TabIndex = 27
        Me.txtFind.Text = ""
        Me.txtFind.Visible = False
        '
        'cbGebruiker
        '
        Me.cbGebruiker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbGebruiker.Enabled = False
        Me.cbGebruiker.ItemHeight = 13
        Me.cbGebruiker.Items.AddRange(New Object() {"gebruiker", "alias", "info@domein.example", "alias@provider.example"})
        Me.cbGebruiker.Location = New System.Drawing.Point(184, 120)
        Me.cbGebruiker.Name = "cbGebruiker"
        Me.cbGebruiker.Size = New System.Drawing.Size(200, 21)
        Me.cbGebruiker.TabIndex = 5
        Me.cbGebruiker.Visible = False
        '
        'cbPassword
        '
        Me.cbPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbPassword.Enabled = False
        Me.cbPassword.ItemHeight = 13
        Me.cbPassword.Items.AddRange(New Object() {"gebruiker", "alias", "info@domein.example", "alias@provider.example"})
        Me.cbPassword.Location = New System.Drawing.Point(184, 160)
        Me.cbPassword.Name = "cbPassword"
        Me.cbPassword.Size = New System.Drawing.Size(200, 21)
        Me.cbPassword.TabIndex = 6
        Me.cbPassword.Visible = False
        '
        'txtGebruiker
        '
        Me.txtGebruiker.AllowDrop = True
        Me.txtGebruiker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGebruiker.Location = New System.Drawing.Point(184, 120)
        Me.txtGebruiker.Name = "txtGebruiker"
        Me.txtGebruiker.ReadOnly = True
        Me.txtGebruiker.Size = New System.Drawing.Size(200, 20)
        Me.txtGebruiker.TabIndex = 3
        Me.txtGebruiker.Text = ""
        '
        'txtPassword
        '
        Me.txtPassword.AllowDrop = True
        Me.txtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Location = New System.Drawing.Point(184, 160)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.ReadOnly = True
        Me.txtPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtPassword.TabIndex = 4
        Me.txtPassword.Text = ""
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 409)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.items, Me.nieuw, Me.sorteerveld})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(392, 16)
        Me.StatusBar1.TabIndex = 29
        Me.StatusBar1.Text = "StatusBar1"
        '
        'items
        '
        Me.items.Width = 60
        '
        'nieuw
        '
        Me.nieuw.Width = 50
        '
        'sorteerveld
        '
        Me.sorteerveld.Width = 500
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnEdit
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(392, 425)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.btnStopIncrSrch)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.cbCategorie)
        Me.Controls.Add(Me.lblCategorie)
        Me.Controls.Add(Me.btnCopyGebruiker)
        Me.Controls.Add(Me.btnCopyPassword)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNaam)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.lblMemo)
        Me.Controls.Add(Me.lblURL)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.lblGebruiker)
        Me.Controls.Add(Me.lstSubscriptions)
        Me.Controls.Add(Me.btnNaam2Url)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.txtURL)
        Me.Controls.Add(Me.txtGebruiker)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.cbPassword)
        Me.Controls.Add(Me.cbGebruiker)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(310, 480)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.items, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nieuw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sorteerveld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
