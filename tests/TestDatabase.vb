Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works in a new folder on a subscriptions.mdb made from the schema, with a settings
''' store that holds none of the program's keys (HOME is the tests' own, see tests.runsettings).
''' </summary>
Public Module TestDatabase

    Public Sub NewDatabase()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "subscriptions.sql")))
        If GetAllSettings("WinSubscriptions", "Settings") IsNot Nothing Then DeleteSetting("WinSubscriptions")
    End Sub

    Public Function Execute(ByVal sql As String, ParamArray values() As Object) As Object
        Using conn As New SqliteConnection("Data Source=subscriptions.mdb")
            conn.Open()
            Using cmd As New SqliteCommand(sql, conn)
                For Each value As Object In values
                    cmd.Parameters.AddWithValue(Nothing, value)
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Sub AddRecord(ByVal naam As String, Optional ByVal categorie As Integer = 0)
        Execute("insert into subscrip (Naam, URL, Gebruiker, Wachtwoord, Ingangsdatum, Notes, Categorie) values (?, ?, 'gebruiker', 'geheim', '2024-01-02 00:00:00', '', ?)", _
                naam, "www." & naam.ToLower() & ".nl", categorie)
    End Sub

    ''' <summary>
    ''' The main window as the program opens it.
    ''' </summary>
    Public Function OpenMain() As frmMain
        Dim main As New frmMain()
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Runs action on the dialog of type T once it is open, from the dialog's own message loop.
    ''' </summary>
    Public Sub WhenOpen(Of T As Form)(ByVal action As Action(Of T))
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If dialog Is Nothing OrElse Not dialog.Visible Then Return
                                   timer.Dispose()
                                   action(dialog)
                               End Sub
        timer.Start()
    End Sub

End Module
