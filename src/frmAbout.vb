''' <summary>
''' Fills an about box's window title and labels once, when it is built, from the texts of an
''' AssemblyInfo instance.
''' </summary>
Public Class frmAbout

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' The texts come from the assembly's attributes.
        Dim info As New AssemblyInfo()
        ' These assignments must follow InitializeComponent, which creates the labels they set.
        Me.Text = "Over " & info.Title
        lblTitle.Text = info.Title
        lblVersion.Text = "Versie " & info.Version
        lblDescription.Text = info.Description
        lblCompany.Text = info.Company
        lblProduct.Text = info.Product
        lblCopyright.Text = info.Copyright
    End Sub

End Class
