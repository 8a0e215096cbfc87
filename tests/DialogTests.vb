Imports System.Reflection

Public Class DialogTests

    <Fact>
    Public Sub AboutShowsTheAssemblysAttributes()
        NewDatabase()
        Dim shown As New List(Of String)
        Using main As frmMain = OpenMain()
            ' The handler is given before mnuAbout is clicked; it reads the six labels and closes
            ' the window with OK.
            WhenOpen(Of frmAbout)(Sub(about)
                                      shown.AddRange({about.lblTitle.Text, about.lblVersion.Text, about.lblDescription.Text, _
                                                      about.lblCompany.Text, about.lblProduct.Text, about.lblCopyright.Text})
                                      about.btnOK.PerformClick()
                                  End Sub)
            main.mnuAbout.PerformClick()
        End Using
        Dim program As Assembly = GetType(frmMain).Assembly
        Assert.Equal(New String() {
            program.GetCustomAttribute(Of AssemblyTitleAttribute)().Title,
            "Versie 1.0.0.2",
            program.GetCustomAttribute(Of AssemblyDescriptionAttribute)().Description,
            program.GetCustomAttribute(Of AssemblyCompanyAttribute)().Company,
            program.GetCustomAttribute(Of AssemblyProductAttribute)().Product,
            program.GetCustomAttribute(Of AssemblyCopyrightAttribute)().Copyright}, shown.ToArray())
    End Sub

    <Fact>
    Public Sub ChangedNamesAreStoredAndOfferedAtOnce()
        NewDatabase()
        Execute("insert into Wachtwoorden (Wachtwoord) values (?)", "oud")
        Using main As frmMain = OpenMain()
            WhenOpen(Of frmEditDefaults)(Sub(dialog)
                                             ' The blank middle line is left out on saving, so two
                                             ' names are stored.
                                             dialog.txtNamen.Text = "jan" & vbCrLf & vbCrLf & "piet@example.org"
                                             dialog.btnOK.PerformClick()
                                         End Sub)
            main.mnuEditGebruikernamen.PerformClick()
            ' The user box of the main window already holds the new list when the dialog closes.
            Assert.Equal(New String() {"jan", "piet@example.org"}, main.cbGebruiker.Items.Cast(Of String)().ToArray())
        End Using
        Assert.Equal(2L, Execute("select count(*) from Gebruikersnamen"))
        ' The password list was not edited, so OK leaves its row as it was.
        Assert.Equal("oud", Execute("select Wachtwoord from Wachtwoorden"))
    End Sub

End Class
