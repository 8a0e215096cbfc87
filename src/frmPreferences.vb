' Preferences form that exposes two check-box settings as Boolean properties and ties its screen
' position to a clsWindow helper. The constructor builds the controls, then init creates the
' helper from the parent's progName and MyName and passes it the form's Location.
Option Strict On
Option Explicit On
Public Class frmPreferences

    Private strCulture As String = "NL"

    Private Sub init(ByVal myParent As frmMain)


        ' MyName is already set here, because VB runs field initializers before the constructor
        ' body calls init.
        objWindow = New clsWindow(myParent.progName, MyName)


        getWindow()

    End Sub
    Private Sub saveWindow()

        objWindow.saveWindow(Me.Location)


    End Sub
    Private Sub getWindow()


        Call objWindow.getWindow(Me.Location)


    End Sub
    Private objWindow As clsWindow
    Private MyName As String = "prefWindow"

    ''' <summary>
    ''' The state lives only in cbHidePass, so reading or writing the property is the same as
    ''' reading or checking the box.
    ''' </summary>
    Public Property HidePass() As Boolean
        Get
            If Me.cbHidePass.Checked = True Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                Me.cbHidePass.Checked = True
            Else
                Me.cbHidePass.Checked = False
            End If
        End Set
    End Property
    Public Property ShowToolTips() As Boolean
        Get
            Return Me.cbShowTooltips.Checked
        End Get
        Set(ByVal Value As Boolean)
            Me.cbShowTooltips.Checked = Value
        End Set

    End Property

    ''' <summary>
    ''' InitializeComponent must run before init, because getWindow reads the form's Location.
    ''' </summary>
    Public Sub New(ByVal myParent As frmMain)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init(myParent)

    End Sub

    ''' <summary>
    ''' OK and Cancel both only close the form; neither keeps nor reverts the check-box values.
    ''' </summary>
    Private Sub btnOkay_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnOkay.Click

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
