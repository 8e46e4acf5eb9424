''' <summary>
''' Copies company, product and a three-part version string from the assembly info into public
''' globals; the caller fills the folder globals.
''' </summary>
Module InitializeApp
    Public g_Company, g_Product, g_Version, g_AppDataFolder, g_CommonAppDataFolder, g_ProgramFiles As String

    Public Sub InitApp()
        g_Company = My.Application.Info.CompanyName
        g_Product = My.Application.Info.ProductName
        g_Version = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
    End Sub

End Module
