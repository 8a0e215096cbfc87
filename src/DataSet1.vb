''' <summary>
''' The dataset of frmOverzicht: the table subscrip with the columns its adapter maps. The texts
''' of a new row start empty, as in the rows that frmMain inserts.
''' </summary>
Public Class DataSet1
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        With Tables.Add("subscrip")
            With .Columns.Add("ID", GetType(Integer))
                .AutoIncrement = True
                .AutoIncrementSeed = -1
                .AutoIncrementStep = -1
            End With
            .PrimaryKey = New DataColumn() {.Columns("ID")}
            .Columns.Add("Naam", GetType(String)).DefaultValue = ""
            .Columns.Add("URL", GetType(String)).DefaultValue = ""
            .Columns.Add("Gebruiker", GetType(String)).DefaultValue = ""
            .Columns.Add("Wachtwoord", GetType(String)).DefaultValue = ""
            .Columns.Add("Ingangsdatum", GetType(Date))
            .Columns.Add("Notes", GetType(String)).DefaultValue = ""
            .Columns.Add("Categorie", GetType(Integer))
        End With
    End Sub
End Class
