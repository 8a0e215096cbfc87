Imports System.IO
Imports System.Reflection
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
    ''' Picks a name in the list, as a click on it does.
    ''' </summary>
    Public Sub Pick(ByVal main As frmMain, ByVal naam As String)
        main.lstSubscriptions.SelectedItem = naam
    End Sub

    Public Function ListedNames(ByVal main As frmMain) As String()
        Return main.lstSubscriptions.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' Raises an event of control as Windows Forms does, through its protected On... method.
    ''' </summary>
    Public Sub Raise(ByVal control As Control, ByVal onEvent As String, ByVal e As EventArgs)
        control.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Runs action on the dialog of type T once it is open, from the dialog's own message loop.
    ''' </summary>
    Public Sub WhenOpen(Of T As Form)(ByVal action As Action(Of T))
        WhenOpen(Function(f) TypeOf f Is T, Sub(f) action(CType(f, T)))
    End Sub

    ''' <summary>
    ''' Answers the next message box with its button of that text, and adds its message to said.
    ''' </summary>
    Public Sub AnswerMessageBox(ByVal button As String, ByVal said As List(Of String))
        WhenOpen(Function(f) f.GetType().Name = "MessageBoxForm",
                 Sub(box)
                     said.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                     CType(box.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text = button).PerformClick()
                 End Sub)
    End Sub

    Private Sub WhenOpen(ByVal find As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) find(f) AndAlso f.Visible)
                                   If dialog Is Nothing Then Return
                                   timer.Dispose()
                                   action(dialog)
                               End Sub
        timer.Start()
    End Sub

End Module
