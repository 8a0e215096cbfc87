Imports System.IO

Public Class MainWindowTests

    <Fact>
    Public Sub ViewFillsTheBoxesWithThePasswordHidden()
        NewDatabase()
        AddRecord("Bank", 2)
        ' Without a where clause this sets Notes on every row, which here is the only one.
        Execute("update subscrip set Notes = ?", "rekening")
        Using main As frmMain = OpenMain()
            Pick(main, "Bank")
            ' The password box shows asterisks instead of the stored text, and category 2 is shown
            ' by its name.
            Assert.Equal({"Bank", "www.bank.nl", "gebruiker", "********", "rekening", "Werk"},
                         {main.txtNaam.Text, main.txtURL.Text, main.txtGebruiker.Text, main.txtPassword.Text, main.txtNotes.Text, main.cbCategorie.Text})
        End Using
    End Sub

    <Fact>
    Public Sub NewInsertsTheRecordAndSelectsIt()
        NewDatabase()
        AddRecord("Bank")
        Using main As frmMain = OpenMain()
            main.btnNew.PerformClick()
            ' The label nieuw reads "Nieuw" while a new record is being entered and is cleared by
            ' a successful save.
            Assert.Equal("Nieuw", main.nieuw.Text)
            main.txtNaam.Text = "Krant"
            main.txtURL.Text = "http://www.krant.nl"
            main.cbGebruiker.Text = "lezer"
            main.cbPassword.Text = "nieuws"
            ' Index 3 of the category box is stored as Categorie 3.
            main.cbCategorie.SelectedIndex = 3
            main.btnSave.PerformClick()
            Assert.Equal({"Bank", "Krant"}, ListedNames(main))
            Assert.Equal("Krant", main.lstSubscriptions.SelectedItem)
            Assert.Equal("", main.nieuw.Text)
        End Using
        ' Ingangsdatum is expected to be today; the date() function and the || operator are
        ' SQLite's.
        Assert.Equal("www.krant.nl|lezer|nieuws|3|" & Today.ToString("yyyy-MM-dd"),
                     Execute("select URL || '|' || Gebruiker || '|' || Wachtwoord || '|' || Categorie || '|' || date(Ingangsdatum) from subscrip where Naam = ?", "Krant"))
    End Sub

    <Fact>
    Public Sub EditWritesTheChangedFieldsOfTheShownRecord()
        NewDatabase()
        AddRecord("Bank")
        AddRecord("Krant")
        Using main As frmMain = OpenMain()
            Pick(main, "Krant")
            ' The menu item starts editing the shown record, as btnEdit does.
            main.mnuBewerk2.PerformClick()
            main.txtURL.Text = "http://krant.example"
            ' The password is edited in cbPassword, since txtPassword shows asterisks when
            ' viewing.
            main.cbPassword.Text = "nieuw"
            main.txtNotes.Text = "abonnement"
            main.btnSave.PerformClick()
        End Using
        Assert.Equal("krant.example|nieuw|abonnement", Execute("select URL || '|' || Wachtwoord || '|' || Notes from subscrip where Naam = ?", "Krant"))
        ' Bank keeps the values it was added with, so Save writes only the shown record.
        Assert.Equal("www.bank.nl|geheim|", Execute("select URL || '|' || Wachtwoord || '|' || Notes from subscrip where Naam = ?", "Bank"))
    End Sub

    <Fact>
    Public Sub CancelShowsTheStoredRecordAgain()
        NewDatabase()
        AddRecord("Bank")
        Using main As frmMain = OpenMain()
            Pick(main, "Bank")
            main.btnEdit.PerformClick()
            main.txtNaam.Text = "Anders"
            ' Cancel brings back the stored name and makes txtNaam read-only again without
            ' writing.
            main.btnCancel.PerformClick()
            Assert.Equal("Bank", main.txtNaam.Text)
            Assert.True(main.txtNaam.ReadOnly)
        End Using
        Assert.Equal("Bank", Execute("select Naam from subscrip"))
    End Sub

    <Fact>
    Public Sub SaveWithoutNameOrWebsiteSaysSoAndSavesNothing()
        NewDatabase()
        Dim said As New List(Of String)
        Using main As frmMain = OpenMain()
            main.mnuNieuw.PerformClick()
            main.txtNaam.Text = "Krant"
            ' A message box answer is set up before each click that shows a message, and the texts
            ' shown are gathered in said.
            AnswerMessageBox("OK", said)
            main.btnSave.PerformClick()
            main.txtNaam.Text = ""
            main.txtURL.Text = "www.krant.nl"
            AnswerMessageBox("OK", said)
            main.btnSave.PerformClick()
            ' After both refusals the form is still in New mode and nothing has been inserted.
            Assert.Equal("Nieuw", main.nieuw.Text)
        End Using
        Assert.Equal({"Vul a.u.b. Naam en URL in.", "Vul a.u.b. Naam en URL in."}, said)
        Assert.Equal(0L, Execute("select count(*) from subscrip"))
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesTheRecordOnlyOnJa()
        NewDatabase()
        AddRecord("Bank")
        AddRecord("Krant")
        Dim said As New List(Of String)
        Using main As frmMain = OpenMain()
            Pick(main, "Krant")
            ' With No the record stays; btnDelete and mnuVerwijder both ask the same question.
            AnswerMessageBox("No", said)
            main.btnDelete.PerformClick()
            Assert.Equal({"Bank", "Krant"}, ListedNames(main))
            AnswerMessageBox("Yes", said)
            main.mnuVerwijder.PerformClick()
            Assert.Equal({"Bank"}, ListedNames(main))
        End Using
        Assert.Equal({"Wilt u 'Krant' verwijderen?", "Wilt u 'Krant' verwijderen?"}, said)
        Assert.Equal("Bank", Execute("select group_concat(Naam) from subscrip"))
    End Sub

    <Fact>
    Public Sub FilterShowsOneCategoryAndKeepsItAcrossAReload()
        NewDatabase()
        AddRecord("Bank", 1)
        AddRecord("Krant", 4)
        AddRecord("Provider", 1)
        Using main As frmMain = OpenMain()
            ' mnuProvider lists only category 1 and names the filter in sorteerveld; saving an
            ' edit reloads the list with the same filter.
            main.mnuProvider.PerformClick()
            Assert.Equal({"Bank", "Provider"}, ListedNames(main))
            Assert.Equal("Provider", main.sorteerveld.Text)
            Pick(main, "Bank")
            main.btnEdit.PerformClick()
            main.txtNotes.Text = "gewijzigd"
            main.btnSave.PerformClick()
            Assert.Equal({"Bank", "Provider"}, ListedNames(main))
            ' mnuP2P lists only category 4, and mnuAlles drops the filter.
            main.mnuP2P.PerformClick()
            Assert.Equal({"Krant"}, ListedNames(main))
            main.mnuAlles.PerformClick()
            Assert.Equal({"Bank", "Krant", "Provider"}, ListedNames(main))
        End Using
    End Sub

    <Fact>
    Public Sub SearchSelectsTheFirstNameStartingWithTheText()
        NewDatabase()
        AddRecord("Bank")
        AddRecord("Bankzaken")
        AddRecord("Krant")
        Using main As frmMain = OpenMain()
            main.mnuFind.PerformClick()
            Assert.True(main.txtFind.Visible)
            ' Matching is a case-insensitive prefix of the names, so "bANKZ" picks "Bankzaken"
            ' rather than "Bank".
            main.txtFind.Text = "bANKZ"
            Assert.Equal("Bankzaken", main.lstSubscriptions.SelectedItem)
            Assert.Equal(Color.Black, main.txtFind.ForeColor)
            ' No name starts with this text, which turns the box red.
            main.txtFind.Text = "Bankzakenboek"
            Assert.Equal(Color.Red, main.txtFind.ForeColor)
            main.txtFind.Text = "kr"
            Assert.Equal("Krant", main.lstSubscriptions.SelectedItem)
            main.btnStopIncrSrch.PerformClick()
            Assert.False(main.txtFind.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CopyPutsTheUserNameOrPasswordOnTheClipboard()
        NewDatabase()
        AddRecord("Bank")
        Using main As frmMain = OpenMain()
            Pick(main, "Bank")
            main.mnuCopyGebruiker.PerformClick()
            ' The copy items put the stored user name and password on the clipboard; while
            ' editing, btnCopyGebruiker copies the edited text.
            Assert.Equal("gebruiker", Clipboard.GetText())
            main.mnuCopyPassword.PerformClick()
            Assert.Equal("geheim", Clipboard.GetText())
            main.btnEdit.PerformClick()
            main.cbGebruiker.Text = "ander"
            main.btnCopyGebruiker.PerformClick()
            Assert.Equal("ander", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub WebsiteHandsTheAddressWithHttpToTheUrlHandler()
        NewDatabase()
        AddRecord("Bank")
        AddRecord("Krant")
        Execute("update subscrip set URL = ? where Naam = ?", "https://krant.example", "Krant")
        ' A script named xdg-open, put first on PATH, appends each argument it gets to the file
        ' opened, so the test sees what the program hands to the URL handler.
        Dim bin As String = Directory.CreateDirectory("bin").FullName
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & Path.Combine(bin, "opened") & """" & vbLf)
        Shell("chmod +x " & Path.Combine(bin, "xdg-open"), AppWinStyle.Hide, True)
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & searchPath)
        Try
            Using main As frmMain = OpenMain()
                Pick(main, "Bank")
                main.mnuGotoURL.PerformClick()
                Pick(main, "Krant")
                main.mnuGotoURL.PerformClick()
            End Using
            Dim opened As String = Path.Combine(bin, "opened")
            ' The script runs apart from the test, so the test waits up to 50 × 100 ms for both
            ' lines.
            For wait As Integer = 1 To 50
                If File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 2 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal({"http://www.bank.nl", "https://krant.example"}, File.ReadAllLines(opened).OrderBy(Function(line) line))
        Finally
            ' PATH is restored even when an assert fails.
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub

    <Fact>
    Public Sub NameToUrlMakesAWebsiteFromTheName()
        NewDatabase()
        Dim made As New List(Of String)
        Using main As frmMain = OpenMain()
            main.btnNew.PerformClick()
            main.txtNaam.Text = "De Bank"
            For i As Integer = 1 To 4
                main.btnNaam2Url.PerformClick()
                made.Add(main.txtURL.Text)
            Next
            main.txtURL.Text = "bank.com"
            main.btnNaam2Url.PerformClick()
            made.Add(main.txtURL.Text)
        End Using
        Assert.Equal({"DeBank", "www.DeBank.nl", "www.DeBank.com", "www.DeBank.com", "www.bank.com"}, made)
    End Sub

    <Fact>
    Public Sub DroppedTextReplacesABoxOnlyWhileEditing()
        NewDatabase()
        AddRecord("Bank")
        ' Raises OnDragDrop on the box directly, with the text as data.
        Dim drop = Sub(box As TextBox, text As String) Raise(box, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.Text, text), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Using main As frmMain = OpenMain()
            Pick(main, "Bank")
            drop(main.txtNaam, "Krant")
            ' Outside edit mode, the drop leaves the box unchanged.
            Assert.Equal("Bank", main.txtNaam.Text)
            main.btnEdit.PerformClick()
            drop(main.txtNaam, "De" & vbCrLf & "Krant")
            drop(main.txtNotes, "regel 1" & vbCrLf & "regel 2")
            ' While editing, line breaks are removed from the name but kept in the notes.
            Assert.Equal({"DeKrant", "regel 1" & vbCrLf & "regel 2"}, {main.txtNaam.Text, main.txtNotes.Text})
        End Using
    End Sub

End Class
