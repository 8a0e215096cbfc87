Option Explicit On

''' <summary>
''' Persists a form's window state, position and size through SaveSetting and GetSetting, keyed by
''' the program name and section given to the constructor.
''' </summary>
Public Class clsWindow
    Private mProgName As String
    Private mRegSection As String

    Public Sub New(ByVal progname As String, ByVal regsection As String)
        MyBase.New()
        Me.mProgName = progname
        Me.mRegSection = regsection
    End Sub

    Public Sub saveWindow(ByVal winState As System.Windows.Forms.FormWindowState, ByVal winLocation As System.Drawing.Point, ByVal winSize As System.Drawing.Size)

        ' A minimized state is skipped entirely, so the last non-minimized values stay stored.
        If winState = FormWindowState.Minimized Then
            'Do not save this window
        Else
            SaveSetting(mProgName, mRegSection, "winState", winState)
            ' Bounds are written only for Normal, so a maximized window keeps its earlier normal
            ' position and size in the settings.
            If winState = FormWindowState.Normal Then
                saveWindow(winLocation, winSize)
            End If
        End If

    End Sub

    Public Sub saveWindow(ByVal winLocation As System.Drawing.Point, ByVal winSize As System.Drawing.Size)
        SaveSetting(mProgName, mRegSection, "winX", winLocation.X)
        SaveSetting(mProgName, mRegSection, "winY", winLocation.Y)
        SaveSetting(mProgName, mRegSection, "winW", winSize.Width)
        SaveSetting(mProgName, mRegSection, "winH", winSize.Height)
    End Sub

    Public Sub saveWindow(ByVal winLocation As System.Drawing.Point)
        SaveSetting(mProgName, mRegSection, "winX", winLocation.X)
        SaveSetting(mProgName, mRegSection, "winY", winLocation.Y)
    End Sub

    Public Sub getWindow(ByRef winState As System.Windows.Forms.FormWindowState, ByRef winLocation As System.Drawing.Point, ByRef winSize As System.Drawing.Size)
        getWindow(winLocation, winSize)
        Try
            ' With no stored value, CInt of the empty default throws and the catch leaves winState
            ' as the caller passed it.
            winState = CInt(GetSetting(mProgName, mRegSection, "winState", ""))
        Catch ex As Exception
        End Try
    End Sub

    Public Sub getWindow(ByRef winLocation As System.Drawing.Point, ByRef winSize As System.Drawing.Size)
        Dim x, y, w, h As Integer
        Try
            ' A missing key returns the empty default, whose conversion to Integer throws; both
            ' ByRef arguments are assigned only after all four reads succeed, so they stay
            ' unchanged rather than half-filled.
            x = GetSetting(mProgName, mRegSection, "winX", "")
            y = GetSetting(mProgName, mRegSection, "winY", "")
            w = GetSetting(mProgName, mRegSection, "winW", "")
            h = GetSetting(mProgName, mRegSection, "winH", "")
            winLocation = New Point(x, y)
            winSize = New Size(w, h)
        Catch ex As Exception

        End Try
    End Sub


    Public Sub getWindow(ByRef winLocation As System.Drawing.Point)
        Dim x, y As Integer
        Try
            ' Same rule as above: a missing or non-numeric value leaves winLocation untouched.
            x = GetSetting(mProgName, mRegSection, "winX", "")
            y = GetSetting(mProgName, mRegSection, "winY", "")
            winLocation = New Point(x, y)
        Catch ex As Exception

        End Try
    End Sub

End Class
