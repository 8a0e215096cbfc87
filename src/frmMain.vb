' Main window for a list of stored account records, each with a name, URL, user name, password,
' notes and category. objSubscr supplies the rows; fillList copies their names into
' lstSubscriptions, and populateBoxes shows the selected row in the detail fields. BeginEdit and
' EndEdit switch those fields between read-only and editable. doSave and doDelete write through
' objSubscr and then reload the list with the category that is checked in the menu. Shared fields
' carry the current state: actCat and actID hold the remembered category and record, curId holds
' the record on screen, and newlyAddedName holds a just-created record to select. The constructor
' must load the settings and culture before InitializeComponent, and must mark the controls ready
' after it. Preferences and the last category and record are kept with SaveSetting and GetSetting
' under progName.
Imports System.Globalization          ' -> namespace of CultureInfo
Imports System.Threading
Public Class frmMain

#Region "property"

    ' when isAddingNew wordt op true gezet wil ik weergeven dat er een
    ' nieuw record wordt aangemaakt
    Private newlyAddedName As String = ""
    ''' <summary>
    ''' Texts that ClearForm puts into the user combo and the password combo for a new record.
    ''' getDefaults reads them from the settings and storeDefaults writes them back.
    ''' </summary>
    Private strDefaultUserText As String = ""
    Private strDefaultEmailText As String = ""
    ''' <summary>
    ''' strDefaultEmailText is only read by getDefaults and written by storeDefaults.
    ''' </summary>
    Private strDefaultPasswordText As String = ""
    ''' <summary>
    ''' UI culture name passed to setCulture. It stays "NL" until getDefaults reads a stored Culture
    ''' value.
    ''' </summary>
    Private strCulture As String = "NL"

    ''' <summary>
    ''' Used as the window caption, as the key for clsWindow and as the application name for every
    ''' SaveSetting and GetSetting call.
    ''' </summary>
    Public progName As String = "WinSubscriptions"

    Private newRow As Integer
    ''' <summary>
    ''' List index recorded by doSave and doDelete when they act on the selected record.
    ''' </summary>
    Private editedIndex As Integer
    ''' <summary>
    ''' ALLES means no category filter.
    ''' </summary>
    Private actCat As Integer = ALLES
    ''' <summary>
    ''' ID of the record to select. populateBoxes updates it on every selection, fillList selects
    ''' the row whose ID matches it, getCatAndId restores it and storeSettings saves it.
    ''' </summary>
    Private actID As Integer
    ''' <summary>
    ''' ID of the record shown in the detail fields. EditDetails and DeleteRecord receive it.
    ''' </summary>
    Private curId As Integer
    ''' <summary>
    ''' fillList returns at once until initAfterInitComponent sets this, so nothing fills the list
    ''' before the controls exist.
    ''' </summary>
    Private componentsHaveInitialized As Boolean = False
    Private isAddingNewValue As Boolean

    ''' <summary>
    ''' True between BeginEdit and EndEdit. textDragDrop and drag2Copy accept dropped text only
    ''' while it is set.
    ''' </summary>
    Private isEditing As Boolean
    ''' <summary>
    ''' The flags below are preferences. getDefaults loads them, doPreferencesDialog shows and
    ''' changes them, and storeDefaults saves them. boolOnthoudCategorie and boolOnthoudRecord
    ''' decide whether getCatAndId restores the category and the record. slimWeergeven hides an
    ''' empty notes field.
    ''' </summary>
    Private boolHidePass As Boolean = True
    Private boolShowTooltips As Boolean = False
    Private quickEdit As Boolean = False
    Private boolOnthoudCategorie As Boolean = False
    Private boolOnthoudRecord As Boolean = True
    Private boolShowID As Boolean = False
    Private slimWeergeven As Boolean = False

    ''' <summary>
    ''' Category codes. They are passed to getSubscriptions, and each is also the cbCategorie index
    ''' stored in the Categorie column. ALLES is -1, below every real code, so frmMain_Load can test
    ''' actCat &gt; ALLES to find a real category.
    ''' </summary>
    Private Const ALLES As Integer = -1
    Private Const DEV As Integer = 0
    Private Const PROVIDER As Integer = 1
    Private Const WERK As Integer = 2
    Private Const OVERIG As Integer = 3
    Private Const P2P As Integer = 4

#End Region

#Region "public property"

    ''' <summary>
    ''' populateBoxes reads SubscrList.Rows at the same index as the list selection. The list must
    ''' therefore be filled, in order, from this same table.
    ''' </summary>
    Private objSubscr As New Subscriptions()

    Public Property isAddingNew() As Boolean
        Get
            isAddingNew = isAddingNewValue
        End Get
        Set(ByVal Value As Boolean)
            ' Besides storing the flag, the setter shows "Nieuw" in the status label while a new
            ' record is being entered, and blanks the label otherwise.
            isAddingNewValue = Value
            If isAddingNewValue Then
                nieuw.Text = "Nieuw"
            Else
                nieuw.Text = ""
            End If
        End Set
    End Property

    Private objWindow As WinSubscriptions.clsWindow
    Private myName As String = "mainWindow"

    ''' <summary>
    ''' The window itself is restored once it is shown (getWindow), after the form's autoscaling.
    ''' </summary>
    Private Sub init()
        ' Created after InitializeComponent; saveWindow and getWindow both depend on this object.
        objWindow = New clsWindow(progName, myName)
    End Sub

    Private Sub saveWindow()
        ' Hands the current window state, location and size to objWindow under progName and
        ' myName.
        objWindow.saveWindow(Me.WindowState, Me.Location, Me.Size)
    End Sub

    Private Sub getWindow()
        objWindow.getWindow(Me.WindowState, Me.Location, Me.Size)
    End Sub

#End Region

    Public Sub New()
        ' The order below matters. Settings and culture are loaded before the controls are built,
        ' the controls are marked ready after they exist, and only then is the window helper
        ' created.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        initBeforeInitComponent()
        InitializeComponent()
        ' The controls now exist: this allows fillList, applies the tooltip preference and fills
        ' the user and password combos.
        initAfterInitComponent()
        init()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "initialisatie"

    Private Sub initBeforeInitComponent()
        ' frmMain_Load calls getDefaults again later.
        getDefaults()
        setCulture(strCulture)
        Me.Text = progName
    End Sub

    Private Sub initAfterInitComponent()
        componentsHaveInitialized = True
        ' Order on exit: window placement first, then the current category and record, then the
        ' same values under a second pair of keys.
        initDefaultsInGUI()
        setNamen()
        setWachtwoorden()
    End Sub

    Private Sub exitBeforeDisposing()
        saveWindow()
        storeSettings()
        saveSelectedTabAndID()
    End Sub

#End Region

#Region "events"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' EndEdit already reloads the fields from the selected row, which throws away anything
        ' typed. The second populateBoxes does the same again.
        EndEdit()
        populateBoxes()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        doBewerk()
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        ' Disposing the main form closes the window.
        Me.Dispose(True)
    End Sub

#Region "save"
    Private Sub doSave()
        ' Nothing is saved if the name or URL is empty. A new record goes to EditDetailsNew. An
        ' existing one goes to EditDetails with both its list index and its ID.
        If Not IsValidForm() Then Return
        If isAddingNew Then
            objSubscr.EditDetailsNew(txtNaam.Text, txtURL.Text, cbGebruiker.Text, cbPassword.Text, txtNotes.Text, cbCategorie.SelectedIndex)
            newlyAddedName = txtNaam.Text
        Else
            objSubscr.EditDetails(lstSubscriptions.SelectedIndex, curId, _
                txtNaam.Text, txtURL.Text, cbGebruiker.Text, cbPassword.Text, txtNotes.Text, cbCategorie.SelectedIndex)
            editedIndex = lstSubscriptions.SelectedIndex
            newlyAddedName = ""
        End If
        ' EndEdit resets isAddingNew before the list is reloaded.
        EndEdit()
        ' Reloading with the current filter lets fillList select the new record by exact name and
        ' clear newlyAddedName. If no exact match was found, gotoItem then selects the first item
        ' whose name starts with that text, ignoring case.
        getSubscriptionsNew()
        If newlyAddedName <> "" Then
            gotoItem(newlyAddedName)
            newlyAddedName = ""
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        doSave()
    End Sub
#End Region

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        doDelete()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        doNew()
    End Sub

#Region "copy"

    Private Sub btnCopyGebruiker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyGebruiker.Click
        ' Selecting everything first means SelectedText holds the combo's whole text. The second
        ' argument, True, keeps the data on the clipboard after the program exits.
        cbGebruiker.SelectAll()
        Clipboard.SetDataObject(cbGebruiker.SelectedText, True)
    End Sub

    Private Sub btnCopyPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyPassword.Click
        cbPassword.SelectAll()
        Clipboard.SetDataObject(cbPassword.SelectedText, True)
    End Sub

#End Region

    Private Sub mnuEditGebruikernamen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditGebruikernamen.Click
        getNamen()
    End Sub

    Private Sub mnuFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFind.Click
        doIncrementalSearch()
    End Sub

#Region "menu"

    Private Sub mnuBewerk2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBewerk2.Click
        doBewerk()
    End Sub

    Private Sub mnuVerwijder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerwijder.Click
        doDelete()
    End Sub

    Private Sub mnuOverzicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOverzicht.Click
        ' Modal dialog. After it closes, the list is reloaded with the current category filter.
        With New frmOverzicht()
            .ShowDialog(Me)
            .Dispose()
        End With
        getSubscriptionsNew()
    End Sub

    Private Sub mnuCopyGebruiker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyGebruiker.Click
        ' Copies the combo text directly, which gives the same result as the button handler.
        Clipboard.SetDataObject(cbGebruiker.Text, True)
    End Sub

    Private Sub mnuCopyPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyPassword.Click
        Clipboard.SetDataObject(cbPassword.Text, True)
    End Sub

    Private Sub mnuGotoURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGotoURL.Click
        gotoURL()
    End Sub

    Private Sub mnuPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreferences.Click
        doPreferencesDialog()
    End Sub

    Private Sub mnuNieuw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNieuw.Click
        doNew()
    End Sub

    Private Sub mnuEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnd.Click
        Me.Dispose(True)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        With New frmAbout()
            .ShowDialog(Me)
            .Dispose()
        End With
    End Sub

#End Region

#Region "context"

    Private Sub mnuContextEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextEdit.Click
        ' Unlike doBewerk, this does not move the focus to the name field first.
        BeginEdit()
    End Sub

    Private Sub mnuContextDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextDelete.Click
        doDelete()
    End Sub

    Private Sub mnuContextNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextNew.Click
        doNew()
    End Sub

#End Region

#Region "text drag drop"

    Private Sub textDragDrop(ByVal theTextBox As TextBox, ByVal e As System.Windows.Forms.DragEventArgs)
        ' added in version 1.0.0.2
        Dim str As String = e.Data.GetData(DataFormats.Text).ToString()
        If Me.isEditing Then
            If Not theTextBox.Multiline Then
                str = Replace(str, vbCr, "")
                str = Replace(str, vbLf, "")
            End If
            theTextBox.Text = str
        End If
    End Sub

    Private Sub txtGebruiker_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

    End Sub

    Private Sub txtNaam_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtNaam.DragDrop
        textDragDrop(txtNaam, e)
    End Sub

    Private Sub txtURL_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtURL.DragDrop
        textDragDrop(txtURL, e)
    End Sub

    Private Sub txtNotes_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtNotes.DragDrop
        textDragDrop(txtNotes, e)
    End Sub
#End Region

#Region "textbox mousedown"

    Private Sub txtBoxInit(ByVal theControl As Control)
        ' frm's MouseDown eventhandler
        If Me.quickEdit Then BeginEdit()
        theControl.DoDragDrop(theControl.Text, DragDropEffects.Copy Or DragDropEffects.Move)
    End Sub

    Private Sub txtGebruiker_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txtBoxInit(cbGebruiker)
    End Sub

    Private Sub txtNaam_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNaam.MouseDown
        txtBoxInit(txtNaam)
    End Sub

    Private Sub txtURL_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtURL.MouseDown
        txtBoxInit(txtURL)
    End Sub

    Private Sub txtPassword_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txtBoxInit(cbPassword)
    End Sub

    Private Sub txtNotes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNotes.MouseDown
        txtBoxInit(txtNotes)
    End Sub

#End Region

#Region "text drag enter"

    Private Sub drag2Copy(ByVal e As DragEventArgs)
        ' changed in version 1.0.0.2
        If Me.isEditing Then
            If e.Data.GetDataPresent(DataFormats.Text) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub

    Private Sub txtGebruiker_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        drag2Copy(e)
    End Sub

    Private Sub txtNotes_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtNotes.DragEnter
        drag2Copy(e)
    End Sub

    Private Sub txtNaam_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtNaam.DragEnter
        drag2Copy(e)
    End Sub

    Private Sub txtURL_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtURL.DragEnter
        drag2Copy(e)
    End Sub

    Private Sub txtPassword_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        drag2Copy(e)
    End Sub

#End Region

    Private Sub rbProvider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        getSubscriptionsNew()
    End Sub

    Private Sub rbProvider_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        getSubscriptionsNew()
    End Sub

    Private Sub rbOverig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        getSubscriptionsNew()
    End Sub

    Private Sub rbAlles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        getSubscriptionsNew()
    End Sub

    Private Sub rbDev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        getSubscriptionsNew()
    End Sub

    Private Sub lstSubscriptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSubscriptions.SelectedIndexChanged
        ' Every change of selection refills the detail fields from the matching row.
        populateBoxes()
    End Sub

    Private Sub lnklblURL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        gotoURL()
    End Sub

    Private Sub txtURL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtURL.TextChanged
        If isAddingNew Then
        End If
    End Sub

#End Region

#Region "private module"

#Region "operations"

    Private Sub doBewerk()
        ' Moves the focus to the name field, then switches the form to edit mode.
        Me.txtNaam.Focus()
        BeginEdit()
    End Sub

#End Region

    Private Sub getSubscriptionsNew()
        Dim iCat As Integer

        ' The checks run in order, so the last checked menu wins. If none is checked, iCat keeps
        ' 0, which is DEV.
        If mnuAlles.Checked Then iCat = ALLES
        If mnuDevelopment.Checked Then iCat = DEV
        If mnuProvider.Checked Then iCat = PROVIDER
        If mnuWerk.Checked Then iCat = WERK
        If mnuOverig.Checked Then iCat = OVERIG
        If mnuP2P.Checked Then iCat = P2P
        objSubscr.getSubscriptions(iCat)
        fillList()
        ' Returns the focus to the list after it has been refilled.
        lstSubscriptions.Select()
    End Sub

    Private Sub gotoURL()
        ' completed in version 1.0.0.2
        Dim txt As String
        txt = Trim(Me.txtURL.Text)
        Dim sToOpen As String
        If txt.Length > 3 Then
            If txt.Substring(0, 4).Equals("http") Then
                sToOpen = txt
            Else
                sToOpen = "http://" + txt
            End If
        Else
            sToOpen = "http://" + txt
        End If
        System.Diagnostics.Process.Start(sToOpen)
        lstSubscriptions.Select()
    End Sub

    ''' <summary>
    ''' The designer sets StartPosition to Manual, so the location restored here is kept. Restored
    ''' once the form is shown, the size is not scaled again, and the hidden edit controls follow it.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        getWindow()
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' First load, unfiltered. If getSubscriptions reports failure, an exception ends the Load
        ' handler.
        If Not objSubscr.getSubscriptions(ALLES) Then Throw New Exception
        fillList()
        Me.isAddingNew = False
        newlyAddedName = ""
        getDefaults()
        setPassChar(boolHidePass)
        ' Settings are read before this, so the preference flags decide whether the stored
        ' category and ID are applied.
        getCatAndId()
        ' For a restored real category, the matching menu item is checked and the list is reloaded
        ' with that filter. Otherwise the list is refilled so the restored actID can be selected.
        If actCat > ALLES Then
            ' Lijst selectie
            Select Case actCat
                Case DEV
                    Me.mnuDevelopment.Checked = True
                Case PROVIDER
                    Me.mnuProvider.Checked = True
                Case WERK
                    Me.mnuWerk.Checked = True
                Case OVERIG
                    Me.mnuOverig.Checked = True
                Case P2P
                    Me.mnuP2P.Checked = True
            End Select
            getSubscriptionsNew()
        Else
            If boolOnthoudRecord Then
                fillList()
            End If
        End If
        lstSubscriptions.Select()
    End Sub

#Region "display"

    Private Sub fillList()
        ' do not display if components are not ready yet
        If Not componentsHaveInitialized Then Return
        Dim dr As DataRow
        Dim drs() As DataRow
        Dim s As String
        Dim found As Boolean = False
        Dim i As Integer = 0
        ' Rebuilds the list from every row of SubscrList, adding trimmed names. When no new name
        ' is pending, the row whose ID equals actID is selected. Otherwise the first row whose
        ' name equals newlyAddedName is selected, and the name is cleared.
        lstSubscriptions.Items.Clear()
        drs = objSubscr.SubscrList.Select()
        s = newlyAddedName
        For Each dr In drs
            s = Trim(dr("Naam").ToString)
            lstSubscriptions.Items.Add(s)
            If Me.newlyAddedName = "" Then
                If CInt(dr("ID")) = actID Then
                    lstSubscriptions.SetSelected(i, True)
                    found = True
                End If
            Else
                If s.Equals(newlyAddedName) Then
                    lstSubscriptions.SetSelected(i, True)
                    found = True
                    newlyAddedName = ""
                End If
            End If
            i += 1
        Next
        ' When nothing was selected, the fields are cleared and every edit and delete command is
        ' disabled until populateBoxes enables them again.
        If Not found Then
            ClearForm()
            btnEdit.Enabled = False
            Me.mnuBewerk2.Enabled = False
            Me.mnuBewerk.Enabled = False
            Me.btnDelete.Enabled = False
            Me.mnuVerwijder.Enabled = False
        End If
        ' Shows the row count, for example "12 items".
        items.Text = lstSubscriptions.Items.Count & " items"
    End Sub

#End Region

    Private Sub setPassChar(ByVal hide As Boolean)
    End Sub

    Private Function toTrimStr(ByVal o As Object) As String
        ' The Object argument is converted to a string by VB's implicit conversion before it is
        ' trimmed.
        Return Trim(o)
    End Function

#Region "populate"

    Private Sub populateBoxes()
        Dim nIndex As Integer
        Dim dRow As DataRow

        ' With no selection (-1), the fields and buttons are left as they were.
        nIndex = lstSubscriptions.SelectedIndex
        If nIndex = -1 Then Exit Sub

        ' Enables again the edit and delete commands that fillList disables when nothing is
        ' selected.
        btnEdit.Enabled = True
        Me.mnuBewerk2.Enabled = True
        Me.mnuBewerk.Enabled = True
        Me.btnDelete.Enabled = True
        Me.mnuVerwijder.Enabled = True

        dRow = objSubscr.SubscrList.Rows(nIndex)
        ' Sets both IDs from the row: curId for saving and deleting, actID for restoring the
        ' selection.
        curId = dRow("ID")
        actID = dRow("ID")
        If (IsDBNull(dRow("Naam"))) Then
            txtNaam.Text = ""
        Else
            txtNaam.Text = toTrimStr(dRow("Naam"))
        End If
        txtURL.Text = toTrimStr(dRow("URL"))
        cbGebruiker.Text = toTrimStr(dRow("Gebruiker"))
        cbPassword.Text = toTrimStr(dRow("wachtwoord"))
        ' The read-only boxes mirror the combos. With hiding on, the password shows as eight
        ' asterisks whatever its length.
        txtGebruiker.Text = cbGebruiker.Text
        If boolHidePass Then
            txtPassword.Text = "********"
        Else
            txtPassword.Text = cbPassword.Text
        End If
        If (IsDBNull(dRow("Notes"))) Then
            ' Voorkom foutboodschap bij leeg veld in db
            txtNotes.Text = ""
        Else
            txtNotes.Text = toTrimStr(dRow("Notes"))
        End If
        If (IsDBNull(dRow("Categorie"))) Then
            ' Voorkom foutboodschap bij leeg veld in db
            cbCategorie.SelectedIndex = -1
        Else
            ' The stored category number is used directly as the combo index.
            Me.cbCategorie.SelectedIndex = dRow("Categorie")
        End If
        ' With slim display, the notes box and its label appear only when there are notes. Without
        ' it, their visibility is left as it was, and BeginEdit always shows them.
        If slimWeergeven Then
            If txtNotes.Text = "" Then
                Me.txtNotes.Visible = False
                Me.lblMemo.Visible = False
            Else
                Me.txtNotes.Visible = True
                Me.lblMemo.Visible = True
            End If
        End If
    End Sub

#End Region

    Private Function IsValidForm() As Boolean
        ' Both the name and the URL are required. The message uses the form caption as its title.
        If txtURL.Text = "" Or txtNaam.Text = "" Then
            MsgBox("Vul a.u.b. Naam en URL in.", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation, Me.Text)
            Return False
        Else
            Return True
        End If
    End Function

#Region "editing procedure"

    ' from version 1.0.0.2 replace readonly or enabled property:
    Private Sub BeginEdit()
        ' txtNaam.ReadOnly serves as the test for edit mode. A second call while already editing
        ' returns at once, for example on repeated quick-edit mouse presses.
        If Me.txtNaam.ReadOnly = False Then Return
        Me.btnSave.Visible = True
        Me.btnCancel.Visible = True
        setPassChar(boolHidePass)
        Me.txtNaam.ReadOnly = False
        Me.txtURL.ReadOnly = False
        Me.cbGebruiker.Enabled = True
        Me.cbPassword.Enabled = True
        Me.txtNotes.ReadOnly = False
        Me.cbCategorie.Enabled = True
        Me.btnEnd.Visible = False
        Me.btnEdit.Visible = False
        Me.btnNew.Visible = False
        Me.btnDelete.Visible = False
        ' Enter triggers Save while editing. EndEdit sets it back to Edit.
        Me.AcceptButton = Me.btnSave
        Me.cbCategorie.Visible = True
        Me.lblCategorie.Visible = True
        Me.isEditing = True
        ' Swaps the read-only display boxes for the editable user and password combos.
        Me.txtGebruiker.Visible = False
        Me.txtPassword.Visible = False
        Me.cbGebruiker.Visible = True
        Me.cbPassword.Visible = True
        Me.lblMemo.Visible = True
        Me.txtNotes.Visible = True
    End Sub

    ' from version 1.0.0.2 replace readonly or enabled property:
    Private Sub EndEdit()
        ' Undoes BeginEdit. It also clears the "Nieuw" status and reloads the fields from the
        ' selected row; with no selection, the fields keep their text.
        Me.btnSave.Visible = False
        Me.btnCancel.Visible = False
        Me.txtNaam.ReadOnly = True
        Me.txtURL.ReadOnly = True
        Me.cbGebruiker.Enabled = False
        Me.cbPassword.Enabled = False
        Me.txtNotes.ReadOnly = True
        Me.cbCategorie.Enabled = False
        Me.btnEnd.Visible = True
        Me.btnNew.Visible = True
        Me.btnEdit.Visible = True
        Me.btnDelete.Visible = True
        Me.cbCategorie.Visible = False
        Me.lblCategorie.Visible = False
        If isAddingNew Then Me.isAddingNew = False
        Me.AcceptButton = Me.btnEdit
        Me.lstSubscriptions.Select()
        Me.isEditing = False
        Me.txtGebruiker.Visible = True
        Me.txtPassword.Visible = True
        Me.cbGebruiker.Visible = False
        Me.cbPassword.Visible = False
        populateBoxes()
    End Sub

#End Region

    ''' <summary>
    ''' The user and password combos get the stored default texts rather than being blanked.
    ''' </summary>
    Public Sub ClearForm()
        Me.txtURL.Text = ""
        Me.cbGebruiker.Text = strDefaultUserText
        Me.cbPassword.Text = strDefaultPasswordText
        Me.txtNotes.Text = ""
        Me.txtNaam.Text = ""
        Me.cbCategorie.Text = ""
    End Sub

#Region "operations"

    Private Sub doNew()
        ' BeginEdit may return early if the form is already editing. isEditing and isAddingNew are
        ' therefore set here too, so that doSave calls EditDetailsNew.
        ClearForm()
        BeginEdit()
        Me.isEditing = True
        Me.isAddingNew = True
        Me.txtNaam.Focus()
    End Sub

    Private Sub doDelete()
        ' Asks for confirmation using the record's name, deletes by curId and reloads the list
        ' with the current filter. editedIndex is lowered by one when it equals the last index of
        ' the new row count.
        editedIndex = lstSubscriptions.SelectedIndex
        If System.Windows.Forms.MessageBox.Show("Wilt u '" & txtNaam.Text & "' verwijderen?", "Subscriptions", MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question) = DialogResult.Yes Then
            objSubscr.DeleteRecord(curId)
            getSubscriptionsNew()
            Me.lstSubscriptions.Select()
            If editedIndex = objSubscr.RowsCount - 1 Then editedIndex -= 1
        End If
    End Sub

#End Region

#Region "preferences"

    Private Sub doPreferencesDialog()
        ' The dialog is seeded with the current values. They are copied back and saved only when
        ' it returns OK; any other result leaves every setting as it was.
        Dim objPreferencesDlg As New frmPreferences(Me)
        'initialize dialog with current settings
        objPreferencesDlg.HidePass = boolHidePass
        objPreferencesDlg.ShowToolTips = Me.boolShowTooltips
        objPreferencesDlg.chkQuickEdit.Checked = quickEdit
        objPreferencesDlg.chkCat.Checked = boolOnthoudCategorie
        objPreferencesDlg.chkRecord.Checked = boolOnthoudRecord
        objPreferencesDlg.chkSlim.Checked = slimWeergeven

        If objPreferencesDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' strCulture is not taken from the dialog, so this reapplies the culture already in
            ' use.
            setCulture(strCulture)
            boolHidePass = objPreferencesDlg.HidePass
            setPassChar(boolHidePass)
            boolShowTooltips = objPreferencesDlg.ShowToolTips
            ToolTip1.Active = boolShowTooltips
            quickEdit = objPreferencesDlg.chkQuickEdit.Checked
            boolOnthoudCategorie = objPreferencesDlg.chkCat.Checked
            boolOnthoudRecord = objPreferencesDlg.chkRecord.Checked
            slimWeergeven = objPreferencesDlg.chkSlim.Checked
            ' Saved at once so the next start sees the choices. populateBoxes then reapplies the
            ' masking and slim display to the current record.
            storeDefaults()
            ' populate, populate
            populateBoxes()
        End If
        objPreferencesDlg.Dispose()
    End Sub

#End Region

    Private Sub setCulture(ByVal culture As String)
        Try
            ' An unknown culture name throws, and the invariant culture (empty name) is used
            ' instead.
            Thread.CurrentThread.CurrentUICulture = New CultureInfo(culture)
        Catch
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("")
        End Try
    End Sub

#Region "Settings"

    Private Sub storeSettings()
        ' The checked menu decides actCat. If none is checked, actCat keeps its value. getCatAndId
        ' reads back these tabSelected and idSelected keys.
        If Me.mnuDevelopment.Checked Then
            actCat = DEV
        ElseIf Me.mnuProvider.Checked Then
            actCat = PROVIDER
        ElseIf Me.mnuWerk.Checked Then
            actCat = WERK
        ElseIf Me.mnuOverig.Checked Then
            actCat = OVERIG
        ElseIf Me.mnuP2P.Checked Then
            actCat = P2P
        ElseIf Me.mnuAlles.Checked Then
            actCat = ALLES
        End If
        SaveSetting(progName, "Settings", "tabSelected", actCat)
        SaveSetting(progName, "Settings", "idSelected", actID)
    End Sub

    Private Sub getCatAndId()
        ' Runs only when a category was saved earlier. Each restore flag decides whether its value
        ' is used, and the strings convert implicitly, so "2" becomes WERK.
        If GetSetting(progName, "Settings", "tabSelected") <> "" Then
            If boolOnthoudCategorie Then actCat = GetSetting(progName, "Settings", "tabSelected", "")
            If boolOnthoudRecord Then actID = GetSetting(progName, "Settings", "idSelected", "")
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored values only once storeDefaults has run, which always writes HidePass with a
    ''' value; on a first start the defaults stay. The Boolean fields convert from
    ''' the "True"/"False" strings written by storeDefaults. A value that does not convert raises,
    ''' and the catch skips the remaining keys, which keep their current values.
    ''' </summary>
    Private Sub getDefaults()
        Try
            'getting values from registry:
            If GetSetting(progName, "Settings", "HidePass") <> "" Then
                strDefaultUserText = GetSetting(progName, "Settings", "DefaultUserText", "")
                strDefaultPasswordText = GetSetting(progName, "Settings", "DefaultPasswordText", "")
                strCulture = GetSetting(progName, "Settings", "Culture", "")
                boolHidePass = GetSetting(progName, "Settings", "HidePass", "")
                boolShowTooltips = GetSetting(progName, "Settings", "ShowTooltips", "")
                boolShowID = GetSetting(progName, "Settings", "ShowID", "")
                quickEdit = GetSetting(progName, "Settings", "QuickEdit", "")
                strDefaultEmailText = GetSetting(progName, "Settings", "DefaultEmailText", "")
                boolOnthoudCategorie = GetSetting(progName, "Settings", "OnthoudCategorie", "")
                boolOnthoudRecord = GetSetting(progName, "Settings", "OnthoudRecord", "")
                slimWeergeven = GetSetting(progName, "Settings", "slimWeergeven", "")
            End If
        Catch ex As Exception
            'niets
        End Try
    End Sub

    Private Sub storeDefaults()
        Try
            ' Booleans are written as "True" or "False", the form getDefaults converts back. Any
            ' failure is shown in a message box.
            SaveSetting(progName, "Settings", "DefaultUserText", strDefaultUserText)
            SaveSetting(progName, "Settings", "DefaultPasswordText", strDefaultPasswordText)
            SaveSetting(progName, "Settings", "Culture", strCulture)
            SaveSetting(progName, "Settings", "HidePass", boolHidePass.ToString)
            SaveSetting(progName, "Settings", "ShowTooltips", boolShowTooltips.ToString())
            SaveSetting(progName, "Settings", "ShowID", boolShowID.ToString())
            SaveSetting(progName, "Settings", "QuickEdit", quickEdit.ToString)
            SaveSetting(progName, "Settings", "DefaultEmailText", strDefaultEmailText)
            SaveSetting(progName, "Settings", "OnthoudRecord", boolOnthoudRecord.ToString)
            SaveSetting(progName, "Settings", "OnthoudCategorie", boolOnthoudCategorie.ToString)
            SaveSetting(progName, "Settings", "slimWeergeven", slimWeergeven.ToString)
        Catch ex As Exception
            MessageBox.Show(ex.Message())
        End Try
    End Sub

    Private Sub saveSelectedTabAndID()
        ' These keys, selectedTab and selectedID, differ from the tabSelected and idSelected keys
        ' that getCatAndId reads.
        SaveSetting(progName, "Settings", "selectedTab", actCat.ToString)
        SaveSetting(progName, "Settings", "selectedID", actID.ToString)
    End Sub

#End Region

    Protected Sub initDefaultsInGUI()
        ' Applies the tooltip preference loaded before InitializeComponent.
        ToolTip1.Active = boolShowTooltips
    End Sub

    Private Sub btnNaam2Url_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNaam2Url.Click
        If Me.txtURL.Text = "" Then
            Me.txtURL.Text = txtNaam.Text.Replace(" ", "")
        Else
            If Me.txtURL.Text.IndexOf(".") = -1 Then
                Me.txtURL.Text = "www." + Me.txtURL.Text + ".nl"
            ElseIf Me.txtURL.Text.IndexOf(".nl") > -1 Then
                Me.txtURL.Text = Me.txtURL.Text.Replace(".nl", ".com")
            ElseIf Me.txtURL.Text.IndexOf("www") = -1 Then
                Me.txtURL.Text = "www." + Me.txtURL.Text
            End If
        End If
    End Sub

#Region "incr search"

    Private Sub doIncrementalSearch()
        ' Toggles the search box. Opening it focuses and selects its text; closing it returns the
        ' focus to the list.
        If Me.txtFind.Visible Then
            Me.txtFind.Visible = False
            Me.btnStopIncrSrch.Visible = False
            Me.lstSubscriptions.Select()
        Else
            Me.txtFind.Visible = True
            Me.btnStopIncrSrch.Visible = True
            Me.txtFind.Focus()
            Me.txtFind.SelectAll()
        End If
    End Sub

    Private Function fMatch(ByVal itemName As String, ByVal searchText As String) As Boolean
        Dim s1 As String
        Dim s2 As String
        ' Case-insensitive prefix test. A name shorter than the search text never matches, and an
        ' empty search text matches every name. For example, "ban" matches "Bank".
        If itemName.Length < searchText.Length Then Return False
        s1 = itemName.Substring(0, searchText.Length).ToUpper()
        s2 = searchText.ToUpper()
        If s1 = s2 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function gotoItem(ByVal s As String) As Boolean
        Dim i As Integer
        ' Selects the first matching item in list order. The selection change then refills the
        ' detail fields.
        For i = 0 To Me.lstSubscriptions.Items.Count - 1
            If fMatch(Me.lstSubscriptions.Items(i).ToString(), s) Then
                Me.lstSubscriptions.SetSelected(i, True)
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub txtFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        ' Empty text keeps the current selection and colour.
        If Me.txtFind.Text = "" Then Return
        If Not gotoItem(Me.txtFind.Text) Then
            ' Red means no name starts with the typed text.
            Me.txtFind.ForeColor = Color.Red
        Else
            Me.txtFind.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        Select Case e.KeyCode
            ' F3 closes the search and moves the focus to the list.
            Case Keys.F3
                endIncrementalSearch()
                ' naar lijst box gaan:
                Me.lstSubscriptions.Focus()
        End Select
    End Sub

    Private Sub endIncrementalSearch()
        Me.txtFind.Visible = False
        ' Clearing the text raises TextChanged, which returns early on an empty string.
        Me.txtFind.Text = ""
        Me.btnStopIncrSrch.Visible = False
    End Sub

    ''' <summary>
    ''' Moving the focus anywhere else also closes the search.
    ''' </summary>
    Private Sub txtFind_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.LostFocus
        endIncrementalSearch()
    End Sub

    Private Sub btnStopIncrSrch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopIncrSrch.Click
        endIncrementalSearch()
    End Sub

#End Region

    Private Sub rbP2P_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        getSubscriptionsNew()
    End Sub

#Region "combobox"

    Private Sub setNamen()
        ' objSubscr fills the user-name combo.
        objSubscr.setNamen(cbGebruiker)
    End Sub

    Private Sub setWachtwoorden()
        objSubscr.setWachtwoorden(cbPassword)
    End Sub

    Private Function getNamen() As Boolean
        ' Modal dialog for the stored names and passwords. Each combo list is reloaded only when
        ' the dialog reports that its part changed.
        With New frmEditDefaults(Me)
            .ShowDialog()
            .Dispose()
            If .namenVeranderd Then setNamen()
            If .wachtwoordenVeranderd Then setWachtwoorden()
        End With
    End Function

#End Region

#Region "filter"

    ''' <summary>
    ''' Each filter handler below clears every check, checks its own item, shows the filter name in
    ''' sorteerveld and reloads the list. This keeps exactly one filter checked.
    ''' </summary>
    Private Sub unCheckMenus()
        Me.mnuDevelopment.Checked = False
        Me.mnuProvider.Checked = False
        Me.mnuWerk.Checked = False
        Me.mnuP2P.Checked = False
        Me.mnuOverig.Checked = False
        Me.mnuAlles.Checked = False
    End Sub

    Private Sub mnuDevelopment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDevelopment.Click
        unCheckMenus()
        Me.mnuDevelopment.Checked = True
        Me.sorteerveld.Text = "Development"
        getSubscriptionsNew()
    End Sub

    Private Sub mnuProvider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProvider.Click
        unCheckMenus()
        Me.mnuProvider.Checked = True
        Me.sorteerveld.Text = "Provider"
        getSubscriptionsNew()
    End Sub

    Private Sub mnuWerk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWerk.Click
        unCheckMenus()
        Me.mnuWerk.Checked = True
        Me.sorteerveld.Text = "Werk"
        getSubscriptionsNew()
    End Sub

    Private Sub mnuP2P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuP2P.Click
        unCheckMenus()
        Me.mnuP2P.Checked = True
        Me.sorteerveld.Text = "P2P"
        getSubscriptionsNew()
    End Sub

    Private Sub mnuOverig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOverig.Click
        unCheckMenus()
        Me.mnuOverig.Checked = True
        Me.sorteerveld.Text = "Overig"
        getSubscriptionsNew()
    End Sub

    Private Sub mnuAlles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlles.Click
        unCheckMenus()
        Me.mnuAlles.Checked = True
        Me.sorteerveld.Text = "Alles"
        getSubscriptionsNew()
    End Sub

#End Region

    Private Sub txtGebruiker_MouseDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGebruiker.MouseDown
        ' These display boxes only switch to edit mode in quick-edit mode; they start no drag.
        If quickEdit Then BeginEdit()
    End Sub

    Private Sub txtPassword_MouseDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPassword.MouseDown
        If quickEdit Then BeginEdit()
    End Sub

#End Region

End Class
