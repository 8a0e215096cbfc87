''' <summary>
''' Drives the overview dialog from the main window. Each test first registers a WhenOpen action and
''' then clicks the menu item that opens the modal dialog. The action does the test's work inside
''' the dialog, and the checks on the list and the database run once the dialog has closed.
''' </summary>
Public Class OverzichtTests

    ''' <summary>
    ''' Collects the Naam column of each row in row order, so the rows as loaded can be compared
    ''' before any edit.
    ''' </summary>
    Private Shared Function Names(ByVal table As DataTable) As String()
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Naam"))).ToArray()
    End Function

    <Fact>
    Public Sub ShowsTheRecordsAndSavesChangesOnOk()
        NewDatabase()
        AddRecord("Bank")
        AddRecord("Krant")
        Dim loaded As String() = Nothing
        Using main As frmMain = OpenMain()
            ' Registered before the menu click, because the dialog is modal and the action only
            ' runs from within its message loop.
            WhenOpen(Of frmOverzicht)(Sub(overzicht)
                                          Dim table As DataTable = overzicht.DataSet11.Tables(overzicht.DataGrid1.DataMember)
                                          loaded = Names(table)
                                          table.Rows(0)("Naam") = "Bankieren"
                                          ' Values fill the columns by position, so they must
                                          ' follow the table's column order; the first is left
                                          ' Nothing.
                                          table.Rows.Add(Nothing, "Webwinkel", "www.webwinkel.nl", "jan", "pw", Today, "", 2)
                                          overzicht.btnOK.PerformClick()
                                      End Sub)
            main.mnuOverzicht.PerformClick()
            Assert.True(main.Enabled)
            Assert.Equal(New String() {"Bankieren", "Krant", "Webwinkel"}, ListedNames(main))
        End Using
        ' Captured before the rename, so it holds the rows exactly as the dialog loaded them.
        Assert.Equal(New String() {"Bank", "Krant"}, loaded)
        ' Read straight from the database, showing that OK wrote the new row through and not just
        ' into the list.
        Assert.Equal("www.webwinkel.nl", Execute("select URL from subscrip where Naam = ?", "Webwinkel"))
    End Sub

    <Fact>
    Public Sub ARowAddedWithOnlyNameAndUrlCanBePicked()
        NewDatabase()
        Using main As frmMain = OpenMain()
            WhenOpen(Of frmOverzicht)(Sub(overzicht)
                                          Dim table As DataTable = overzicht.DataSet11.Tables("subscrip")
                                          Dim row As DataRow = table.NewRow()
                                          row("Naam") = "Webwinkel"
                                          row("URL") = "www.webwinkel.nl"
                                          table.Rows.Add(row)
                                          overzicht.btnOK.PerformClick()
                                      End Sub)
            main.mnuOverzicht.PerformClick()
            Pick(main, "Webwinkel")
            Assert.Equal({"Webwinkel", "www.webwinkel.nl", ""}, {main.txtNaam.Text, main.txtURL.Text, main.txtGebruiker.Text})
        End Using
    End Sub

    <Fact>
    Public Sub OkFailsWithoutOverwritingARowChangedSinceLoading()
        NewDatabase()
        AddRecord("Bank")
        Dim failure As Exception = Nothing
        Using main As frmMain = OpenMain()
            WhenOpen(Of frmOverzicht)(Sub(overzicht)
                                          overzicht.DataSet11.Tables("subscrip").Rows(0)("Naam") = "Mijn bank"
                                          ' Changes the stored row behind the dialog, so it no
                                          ' longer matches the original values the dialog loaded.
                                          Execute("update subscrip set Notes = ?", "elders gewijzigd")
                                          ' The exception is caught here, inside the dialog's
                                          ' loop, and Cancel then closes the dialog so the menu
                                          ' click can return.
                                          Try
                                              overzicht.btnOK.PerformClick()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                          overzicht.btnCancel.PerformClick()
                                      End Sub)
            main.mnuOverzicht.PerformClick()
        End Using
        Assert.IsType(Of DBConcurrencyException)(failure)
        Assert.Equal("Bank", Execute("select Naam from subscrip"))
    End Sub

End Class
