Public Class AssemblyInfo
    Dim myType As Type

Public Sub New()

    MyBase.New()
    myType = GetType(frmMain)

End Sub

Public ReadOnly Property AsmName() As String
   
   Get

     AsmName = myType.Assembly.GetName().Name
   
   End Get

End Property

Public ReadOnly Property AsmFQName() As String

    Get

        AsmFQName = myType.Assembly.GetName().FullName

    End Get

End Property

Public ReadOnly Property CodeBase() As String

    Get

        CodeBase = myType.Assembly.CodeBase

    End Get

End Property

Public ReadOnly Property Copyright() As String

    Get

        Dim ObjectType As Type
        Dim AttribType As Type

        Dim attributes() As Object
        Dim copyrightAttr As System.Reflection.AssemblyCopyrightAttribute

        ObjectType = myType
        AttribType = GetType(System.Reflection.AssemblyCopyrightAttribute)
        attributes = ObjectType.Assembly.GetCustomAttributes(AttribType, False)
        copyrightAttr = CType(attributes(0), System.Reflection.AssemblyCopyrightAttribute)
        Copyright = copyrightAttr.Copyright()

    End Get

End Property

Public ReadOnly Property Company() As String

    Get

        Dim ObjectType As Type
        Dim AttribType As Type

        Dim attributes() As Object
        Dim companyAttr As System.Reflection.AssemblyCompanyAttribute

        ObjectType = myType
        AttribType = GetType(System.Reflection.AssemblyCompanyAttribute)
        attributes = ObjectType.Assembly.GetCustomAttributes(AttribType, False)
        companyAttr = CType(attributes(0), System.Reflection.AssemblyCompanyAttribute)
        Company = companyAttr.Company()

    End Get

End Property

Public ReadOnly Property Description() As String

    Get

        Dim ObjectType As Type
        Dim AttribType As Type

        Dim attributes() As Object
        Dim descriptionAttr As System.Reflection.AssemblyDescriptionAttribute

        ObjectType = myType
        AttribType = GetType(System.Reflection.AssemblyDescriptionAttribute)
        attributes = ObjectType.Assembly.GetCustomAttributes(AttribType, False)
        descriptionAttr = CType(attributes(0), System.Reflection.AssemblyDescriptionAttribute)
        Description = descriptionAttr.Description()

    End Get

End Property

Public ReadOnly Property Product() As String

    Get

        Dim ObjectType As Type
        Dim AttribType As Type

        Dim attributes() As Object
        Dim productAttr As System.Reflection.AssemblyProductAttribute

        ObjectType = myType
        AttribType = GetType(System.Reflection.AssemblyProductAttribute)
        attributes = ObjectType.Assembly.GetCustomAttributes(AttribType, False)
        productAttr = CType(attributes(0), System.Reflection.AssemblyProductAttribute)
        Product = productAttr.Product()

    End Get

End Property

Public ReadOnly Property Title() As String

    Get

        Dim ObjectType As Type
        Dim AttribType As Type

        Dim attributes() As Object
        Dim product As System.Reflection.AssemblyTitleAttribute

        ObjectType = myType
        AttribType = GetType(System.Reflection.AssemblyTitleAttribute)
        attributes = ObjectType.Assembly.GetCustomAttributes(AttribType, False)
        product = CType(attributes(0), System.Reflection.AssemblyTitleAttribute)
        Title = product.Title()

    End Get

End Property

Public ReadOnly Property Version() As String

    Get

        Version = myType.Assembly.GetName().Version.ToString()

    End Get

End Property

End Class
