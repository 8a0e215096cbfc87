''' <summary>
''' Edits the user names and passwords that the Gebruiker and Wachtwoord boxes of frmMain offer,
''' one per line. OK writes a changed list back and sets its flag; Annuleer changes nothing.
''' </summary>
Public Class frmEditDefaults

    Public namenVeranderd As Boolean = False
    Public wachtwoordenVeranderd As Boolean = False

    Private objSubscr As New Subscriptions()
    Private geladenNamen As String
    Private geladenWachtwoorden As String

    Public Sub New(ByVal myParent As frmMain)
        MyBase.New()
        InitializeComponent()

        Me.Text = myParent.progName & " - namen en passwords"
        txtNamen.Lines = getLines(AddressOf objSubscr.setNamen)
        txtWachtwoorden.Lines = getLines(AddressOf objSubscr.setWachtwoorden)
        geladenNamen = txtNamen.Text
        geladenWachtwoorden = txtWachtwoorden.Text
    End Sub

    ''' <summary>
    ''' Reads a list through the data layer's combo box filler.
    ''' </summary>
    Private Function getLines(ByVal setList As Action(Of ComboBox)) As String()
        Dim lijst As New ComboBox()
        setList(lijst)
        Return lijst.Items.Cast(Of String)().ToArray()
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtNamen.Text <> geladenNamen Then
            objSubscr.saveNamen(txtNamen.Lines)
            namenVeranderd = True
        End If
        If txtWachtwoorden.Text <> geladenWachtwoorden Then
            objSubscr.saveWachtwoorden(txtWachtwoorden.Lines)
            wachtwoordenVeranderd = True
        End If
    End Sub

End Class
