''' <summary>
''' The dataset of frmOverzicht: the table subscrip with the columns its adapter maps.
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
            .Columns.Add("Naam", GetType(String))
            .Columns.Add("URL", GetType(String))
            .Columns.Add("Gebruiker", GetType(String))
            .Columns.Add("Wachtwoord", GetType(String))
            .Columns.Add("Ingangsdatum", GetType(Date))
            .Columns.Add("Notes", GetType(String))
            .Columns.Add("Categorie", GetType(Integer))
        End With
    End Sub
End Class
