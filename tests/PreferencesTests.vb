''' <summary>
''' Preferences, and what exit stores for the next start.
''' </summary>
Public Class PreferencesTests

    <Fact>
    Public Sub PreferencesApplyAtOnceAndHoldAfterARestart()
        NewDatabase()
        AddRecord("Bank")
        Using main As frmMain = OpenMain()
            Pick(main, "Bank")
            WhenOpen(Of frmPreferences)(Sub(prefs)
                                            prefs.cbHidePass.Checked = False
                                            prefs.cbShowTooltips.Checked = True
                                            prefs.chkQuickEdit.Checked = True
                                            prefs.chkSlim.Checked = True
                                            ' The dialog's position is stored as well, and the
                                            ' reopened dialog must come back at 120, 140.
                                            prefs.Location = New Point(120, 140)
                                            prefs.btnOkay.PerformClick()
                                        End Sub)
            main.mnuPreferences.PerformClick()
            Assert.Equal({"geheim", "True", "False"}, {main.txtPassword.Text, main.ToolTip1.Active.ToString(), main.txtNotes.Visible.ToString()})
        End Using
        Dim shown As Boolean() = Nothing
        Dim place As Point
        Using main As frmMain = OpenMain()
            Pick(main, "Bank")
            Assert.Equal({"geheim", "True", "False"}, {main.txtPassword.Text, main.ToolTip1.Active.ToString(), main.txtNotes.Visible.ToString()})
            ' With quick edit on, a left mouse-down on a field must unlock the fields for editing.
            Raise(main.txtGebruiker, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.False(main.txtNaam.ReadOnly)
            WhenOpen(Of frmPreferences)(Sub(prefs)
                                            shown = {prefs.cbHidePass.Checked, prefs.cbShowTooltips.Checked, prefs.chkQuickEdit.Checked, _
                                                     prefs.chkCat.Checked, prefs.chkRecord.Checked, prefs.chkSlim.Checked}
                                            place = prefs.Location
                                            prefs.btnCancel.PerformClick()
                                        End Sub)
            main.mnuPreferences.PerformClick()
        End Using
        ' The order is hide password, tooltips, quick edit, category, record and slim; record
        ' shows checked although this test never set it.
        Assert.Equal({False, True, True, False, True, True}, shown)
        Assert.Equal(New Point(120, 140), place)
    End Sub

    <Fact>
    Public Sub ExitStoresWindowCategoryAndRecordForTheNextStart()
        NewDatabase()
        AddRecord("Bank", 2)
        AddRecord("Krant", 2)
        AddRecord("Zee", 3)
        ' End is the exit that stores the window, category and record, so this window is closed
        ' through it rather than through a Using block.
        Dim main As frmMain = OpenMain()
        WhenOpen(Of frmPreferences)(Sub(prefs)
                                        prefs.chkCat.Checked = True
                                        prefs.btnOkay.PerformClick()
                                    End Sub)
        main.mnuPreferences.PerformClick()
        main.mnuWerk.PerformClick()
        Pick(main, "Krant")
        main.Location = New Point(30, 40)
        main.Size = New Size(420, 500)
        main.btnEnd.PerformClick()
        Using again As frmMain = OpenMain()
            Assert.Equal(New Rectangle(30, 40, 420, 500), again.Bounds)
            Assert.Equal({"Bank", "Krant"}, ListedNames(again))
            Assert.Equal("Krant", again.lstSubscriptions.SelectedItem)
        End Using
    End Sub

    <Fact>
    Public Sub AfterARestartAtALargerSizeSaveAndCancelStayAtTheBottomRight()
        NewDatabase()
        AddRecord("Bank")
        ' Measures the right margins of Save and Cancel and the bottom margin of Save; these stay
        ' as designed only if the buttons follow the bottom-right corner.
        Dim gaps = Function(f As frmMain) {f.ClientSize.Width - f.btnSave.Right, f.ClientSize.Width - f.btnCancel.Right, f.ClientSize.Height - f.btnSave.Bottom}
        Dim main As frmMain = OpenMain()
        Pick(main, "Bank")
        main.btnEdit.PerformClick()
        ' These are the margins at the designed size, taken in edit mode, which Cancel then leaves
        ' before the resize.
        Dim designed As Integer() = gaps(main)
        main.btnCancel.PerformClick()
        main.Size = New Size(600, 540)
        main.btnEnd.PerformClick()
        Using again As frmMain = OpenMain()
            Assert.Equal(New Size(600, 540), again.Size)
            again.btnEdit.PerformClick()
            Assert.Equal(designed, gaps(again))
        End Using
    End Sub

End Class
