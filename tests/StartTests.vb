''' <summary>
''' Checks the main window's list and item count right after start.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ListsEveryRecordSortedByName()
        NewDatabase()
        AddRecord("Zoekmachine")
        AddRecord("bank")
        Using main As frmMain = OpenMain()
            ' Sorted ignoring case: an ordinal sort would put "Zoekmachine" before "bank", since
            ' "Z" precedes "b".
            Assert.Equal(New String() {"bank", "Zoekmachine"}, ListedNames(main))
            Assert.Equal("2 items", main.items.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpensOnAnEmptyDatabase()
        NewDatabase()
        Using main As frmMain = OpenMain()
            Assert.Empty(main.lstSubscriptions.Items)
            Assert.Equal("0 items", main.items.Text)
        End Using
    End Sub

End Class
