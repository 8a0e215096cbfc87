Imports System.Data.SqlClient

Public Class frmOverzicht

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Rows changed in the database since loading make Update throw before Dispose, so the form
        ' stays open. Under Mono the owner stays disabled unless DialogResult ends the dialog first.
        SqlDataAdapter1.Update(DataSet11)
        Me.DialogResult = DialogResult.OK
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' DialogResult.Cancel closes a modal form; unsaved edits are dropped.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    End Sub

    Private Sub frmOverzicht_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SqlDataAdapter1.Fill(Me.DataSet11)
    End Sub
End Class
