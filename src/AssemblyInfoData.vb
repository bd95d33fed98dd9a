Imports System.Reflection

Public Class AssemblyInfoData

    Public Shared Function AssemblyName(ByVal AsmType As Type) As String
        Return AsmType.Assembly.GetName().Name
    End Function

    Public Shared Function AssemblyCopyright(ByVal AsmType As Type) As String
        Dim CustomAttributes() As Object
        ' The attribute must be declared on the assembly: GetCustomAttributes returns an empty
        ' array when it is absent, and reading element 0 then throws IndexOutOfRangeException. The
        ' same rule holds for the company, description, product and title readers below.
        CustomAttributes = AsmType.Assembly.GetCustomAttributes(GetType(AssemblyCopyrightAttribute), False)
        Dim AsmAttribute As AssemblyCopyrightAttribute
        AsmAttribute = DirectCast(CustomAttributes(0), AssemblyCopyrightAttribute)
        Return AsmAttribute.Copyright
    End Function

    Public Shared Function AssemblyCompany(ByVal AsmType As Type) As String
        Dim CustomAttributes() As Object
        CustomAttributes = AsmType.Assembly.GetCustomAttributes(GetType(AssemblyCompanyAttribute), False)
        Dim AsmAttribute As AssemblyCompanyAttribute
        AsmAttribute = DirectCast(CustomAttributes(0), AssemblyCompanyAttribute)
        Return AsmAttribute.Company
    End Function

    Public Shared Function AssemblyDescription(ByVal AsmType As Type) As String
        Dim CustomAttributes() As Object
        CustomAttributes = AsmType.Assembly.GetCustomAttributes(GetType(AssemblyDescriptionAttribute), False)
        Dim AsmAttribute As AssemblyDescriptionAttribute
        AsmAttribute = DirectCast(CustomAttributes(0), AssemblyDescriptionAttribute)
        Return AsmAttribute.Description
    End Function

    Public Shared Function AssemblyProduct(ByVal AsmType As Type) As String
        Dim CustomAttributes() As Object
        CustomAttributes = AsmType.Assembly.GetCustomAttributes(GetType(AssemblyProductAttribute), False)
        Dim AsmAttribute As AssemblyProductAttribute
        AsmAttribute = DirectCast(CustomAttributes(0), AssemblyProductAttribute)
        Return AsmAttribute.Product
    End Function

    Public Shared Function AssemblyTitle(ByVal AsmType As Type) As String
        Dim CustomAttributes() As Object
        CustomAttributes = AsmType.Assembly.GetCustomAttributes(GetType(AssemblyTitleAttribute), False)
        Dim AsmAttribute As AssemblyTitleAttribute
        AsmAttribute = DirectCast(CustomAttributes(0), AssemblyTitleAttribute)
        Return AsmAttribute.Title
    End Function

    Public Shared Function AssemblyVersion(ByVal AsmType As Type) As String
        ' Version.ToString gives all four version components joined by dots.
        Return AsmType.Assembly.GetName().Version.ToString()
    End Function

End Class
