''' <summary>
''' Reads and writes the subscriptions database for the forms. getSubscriptions loads the subscrip
''' rows, either all of them or one category's, sorted by Naam, into a new DataSet through an
''' adapter it keeps. EditDetails and EditDetailsNew change or add a row in that set and send it
''' back through that adapter, so they need a load first. setItems and saveItems read and replace
''' the lists of user names and passwords, and DeleteRecord removes a record by ID. Database errors
''' are shown in a message box, not thrown.
''' </summary>
Public Class Subscriptions

    ''' <summary>
    ''' Nothing until the first load, and replaced on every load, including one whose Fill fails.
    ''' </summary>
    Protected dstSubscriptions As DataSet    ' Voor een verzameling gegevens
    ''' <summary>
    ''' Kept from the last load so that EditDetails and EditDetailsNew can attach their
    ''' UpdateCommand or InsertCommand and run Update on it.
    ''' </summary>
    Protected adpSubscriptions As OleDb.OleDbDataAdapter  ' Om de database uit te vragen; SELECT statement.
    Public ReadOnly Property datasetSubscr() As DataSet
        Get
            datasetSubscr = dstSubscriptions
        End Get
    End Property


    Public Const strDbFile As String = "subscriptions.mdb"
    Protected Const strConn As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;" & _
    "DATA SOURCE=subscriptions.mdb"
    Protected Const strTabel As String = "subscrip"
    Protected Const strTabelCat As String = "categories"

    Public ReadOnly Property RowsCount() As Integer
        Get
            RowsCount = dstSubscriptions.Tables(0).Rows.Count
        End Get
    End Property


    Public Sub New()
    End Sub

    Public ReadOnly Property SubscrList() As DataTable
        Get
            SubscrList = dstSubscriptions.Tables(strTabel)
        End Get
    End Property

    ''' <summary>
    ''' Clears itemcontainer and adds the second column of every row of tabel. tabel is joined into
    ''' the SQL, so it must be a table name.
    ''' </summary>
    Public Sub setItems(ByVal itemcontainer As System.Windows.Forms.ComboBox, ByVal tabel As String)
        Dim SqlConn As New System.Data.OleDb.OleDbConnection(strConn)
        Try
            Dim Sql As String = "select * from " & tabel
            Dim SqlCmd As New System.Data.OleDb.OleDbCommand(Sql, SqlConn)
            Dim SqlReader As System.Data.OleDb.OleDbDataReader

            'Open the database connection and obtain the data reader.

            SqlConn.Open()
            SqlReader = SqlCmd.ExecuteReader()

            itemcontainer.Items.Clear()

            While SqlReader.Read()
                ' GetString needs text here: a null in that column throws, and the box keeps only
                ' the items read before it.
                itemcontainer.Items.Add(SqlReader.GetString(1))
            End While

            SqlReader.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Fout")
        Finally
            SqlConn.Close()
        End Try
    End Sub

    Public Sub setNamen(ByVal namen As System.Windows.Forms.ComboBox)
        setItems(namen, "Gebruikersnamen")
    End Sub

    Public Sub setWachtwoorden(ByVal wachtwoorden As System.Windows.Forms.ComboBox)
        setItems(wachtwoorden, "Wachtwoorden")
    End Sub

    ''' <summary>
    ''' Replaces the texts of tabel by items, one row each; empty items are left out.
    ''' </summary>
    Public Sub saveItems(ByVal tabel As String, ByVal kolom As String, ByVal items() As String)
        Dim SqlConn As New OleDb.OleDbConnection(strConn)
        Try
            SqlConn.Open()
            ' Deletes every row, then inserts each nonblank item trimmed, so {"jan", "", " piet "}
            ' leaves "jan" and "piet". A failed insert leaves only the rows inserted before it.
            Dim SqlCmd As New OleDb.OleDbCommand("delete from " & tabel, SqlConn)
            SqlCmd.ExecuteNonQuery()
            For Each item As String In items
                If item.Trim() <> "" Then
                    ' The value is bound to the positional ?, while tabel and kolom are joined
                    ' into the text and so must come from code.
                    SqlCmd = New OleDb.OleDbCommand("insert into " & tabel & " (" & kolom & ") values (?)", SqlConn)
                    SqlCmd.Parameters.AddWithValue("@" & kolom, item.Trim())
                    SqlCmd.ExecuteNonQuery()
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Fout")
        Finally
            SqlConn.Close()
        End Try
    End Sub

    Public Sub saveNamen(ByVal namen() As String)
        saveItems("Gebruikersnamen", "Gebruikersnaam", namen)
    End Sub

    Public Sub saveWachtwoorden(ByVal wachtwoorden() As String)
        saveItems("Wachtwoorden", "Wachtwoord", wachtwoorden)
    End Sub

    ''' <summary>
    ''' A cat of -1 or below loads every category, and cat 2 gives "Select * from subscrip where
    ''' categorie=2 order by Naam". Returns False only when Fill fails, after showing the error
    ''' together with the SQL.
    ''' </summary>
    Public Function getSubscriptions(ByVal cat As Integer) As Boolean
        getSubscriptions = True
        Dim Sql As String = "Select * from subscrip"
        If cat > -1 Then
            Sql &= " where categorie=" & cat
        End If

        Sql &= " order by Naam"
        adpSubscriptions = New OleDb.OleDbDataAdapter(Sql, strConn)
        dstSubscriptions = New DataSet()
        Try
            adpSubscriptions.Fill(dstSubscriptions, strTabel)
        Catch e As Exception
            MsgBox(e.Message & vbCrLf & Sql, MsgBoxStyle.Critical, "Algemene fout")
            getSubscriptions = False
        End Try
    End Function

    Private Function stripHTTP(ByVal url As String) As String
        stripHTTP = url.Replace("http://", "")
    End Function

    ''' <summary>
    ''' RowNum is the row's position in the loaded set, which is sorted by Naam, and ID is its key.
    ''' The set is edited by position and the database by ID, so both must name one record.
    ''' </summary>
    Public Sub EditDetails(ByVal RowNum As Integer, ByVal ID As Integer, ByVal strNaam As String, ByVal strURL As String, ByVal strGebruiker As String, ByVal strPassword As String, ByVal strNotes As String, ByVal intCat As Integer)
        Dim r As DataRow
        r = dstSubscriptions.Tables(strTabel).Rows(RowNum)

        Dim SQL As String
        Dim dbConnection As OleDb.OleDbConnection = _
                  New OleDb.OleDbConnection(strConn)
        strURL = stripHTTP(strURL)
        ' Editing the DataSet row first marks it Modified, which is what makes Update below run
        ' UpdateCommand for it.
        With r
            .BeginEdit()
            .Item("Naam") = strNaam
            .Item("Gebruiker") = strGebruiker
            .Item("Wachtwoord") = strPassword
            .Item("Notes") = strNotes
            .Item("URL") = strURL
            .Item("Categorie") = intCat
            .EndEdit()
        End With

        ' The five ? are bound in the order the parameters are added below: Naam, Gebruiker,
        ' Wachtwoord, URL, Notes. Categorie and ID go into the text as integers.
        SQL = "Update subscrip set Naam=?" & _
              ",Gebruiker=?" & _
              ",Wachtwoord=?" & _
              ",URL=?" & _
              ",Notes=?" & _
              ",Categorie=" & intCat & _
              " where ID=" & ID

        Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQL, dbConnection)
        command.Parameters.AddWithValue("@Naam", If(strNaam, String.Empty))
        command.Parameters.AddWithValue("@Gebruiker", If(strGebruiker, String.Empty))
        command.Parameters.AddWithValue("@Wachtwoord", If(strPassword, String.Empty))
        command.Parameters.AddWithValue("@URL", If(strURL, String.Empty))
        command.Parameters.AddWithValue("@Notes", If(strNotes, String.Empty))
        adpSubscriptions.UpdateCommand = command
        Try
            ' The parameters carry fixed values, not source columns, so each Modified row in the
            ' table gets this same statement.
            adpSubscriptions.Update(dstSubscriptions, strTabel)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            System.Windows.Forms.MessageBox.Show(SQL)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the record to the loaded set with today as Ingangsdatum, which marks the row Added so
    ''' that Update runs InsertCommand for it.
    ''' </summary>
    Public Sub EditDetailsNew(ByVal strNaam As String, ByVal strURL As String, ByVal strGebruiker As String, ByVal strPassword As String, ByVal strNotes As String, ByVal intCat As Integer)
        Dim value() As Object
        Dim SQL As String
        Dim dbConnection As OleDb.OleDbConnection
        Dim datDatum As Date = Today

        strURL = stripHTTP(strURL)
        ' The values follow the loaded table's column order. The ID 0 stays in memory only, as the
        ' insert leaves ID for the database to give.
        value = New Object() {0, strNaam, strURL, strGebruiker, strPassword, datDatum, strNotes, intCat}
        dstSubscriptions.Tables(0).Rows.Add(value)

        dbConnection = New OleDb.OleDbConnection(strConn)

        SQL = "Insert into subscrip (Naam, URL, Gebruiker, Wachtwoord, Ingangsdatum, Notes, Categorie) values( " & _
                "?,?,?,?,?,?," & intCat & ")"

        Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQL, dbConnection)
        command.Parameters.AddWithValue("@Naam", If(strNaam, String.Empty))
        command.Parameters.AddWithValue("@URL", If(strURL, String.Empty))
        command.Parameters.AddWithValue("@Gebruiker", If(strGebruiker, String.Empty))
        command.Parameters.AddWithValue("@Wachtwoord", If(strPassword, String.Empty))
        command.Parameters.Add("@Ingangsdatum", OleDb.OleDbType.Date).Value = datDatum
        command.Parameters.AddWithValue("@Notes", If(strNotes, String.Empty))
        adpSubscriptions.InsertCommand = command
        Try
            adpSubscriptions.Update(dstSubscriptions, strTabel)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Function quote(ByVal s As String) As String
        Return """" & s & """"
    End Function

    ''' <summary>
    ''' Deletes in the database only; the loaded set keeps the record until the next load. A count
    ''' other than 1, such as 0 for an unknown ID, gives the not-found message.
    ''' </summary>
    Public Sub DeleteRecord(ByVal ID As Integer)
        Dim dbConnection As OleDb.OleDbConnection     '*** Database connection
        Dim sqlCmd As OleDb.OleDbCommand = Nothing   '*** SQL command class

        dbConnection = New OleDb.OleDbConnection(strConn)
        Try
            dbConnection.Open()                      'Open the database connection.
            sqlCmd = New OleDb.OleDbCommand("DELETE FROM subscrip WHERE ID = @ID", dbConnection)
            sqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = ID  'ID to delete
            Dim count As Integer = sqlCmd.ExecuteNonQuery()          'Execute the query.
            If count <> 1 Then                      'If the count is not equal 1 show
                'an error, the delete probably failed.
                MsgBox("Verwijderen is niet gelukt. ID " & ID & " niet gevonden.", MsgBoxStyle.Critical, "Wis")
            End If
        Catch ex As OleDb.OleDbException
            'The query failed. Catch the sql error and display an error message.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Fout")
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical, "Algemene fout")
        Finally
            dbConnection.Close()                 'close the database connection.
            If sqlCmd IsNot Nothing Then sqlCmd.Dispose()
            dbConnection.Dispose()
        End Try
    End Sub

End Class
