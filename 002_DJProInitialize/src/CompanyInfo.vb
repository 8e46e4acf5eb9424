''' <summary>
''' Holds branding and licensing constants for three companies, and SetCompany copies one company's
''' set into the g_Display* globals, g_ProductNumber and g_RegistrationKey. The choice depends on
''' which marker text file (g_DraneZoFile, g_PrilerexSoftwareCompanyFile or g_QuasaZoFile) sits in
''' the executable's folder. Until SetCompany runs, the g_Display* strings and g_RegistrationKey are
''' Nothing and g_ProductNumber is 0, so it must run before any branded text is shown. The
''' assembly-info globals are filled when the module is first used and do not depend on SetCompany.
''' </summary>
Module CompanyInfo
    ''' <summary>
    ''' Each company constant pairs with its own contact set: g_DraneZo uses the Progressive
    ''' constants, g_PrilerexSoftwareCompany the Prilerex ones, g_QuasaZo the Virtual ones.
    ''' </summary>
    Friend Const g_DraneZo As String = "Northbrook Sound"
    Friend Const g_PrilerexSoftwareCompany As String = "Lakeshore Media"
    Friend Const g_QuasaZo As String = "Redfield Systems"
    Friend Const g_ProgressiveDjpTitle As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjpTitle As String = "EzDJPro"
    Friend Const g_VirtualDjpTitle As String = "Virtual DJ"
    Friend Const g_ProgressiveDjp3Title As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjp3Title As String = "EzDJPro 3"
    Friend Const g_VirtualDjp3Title As String = "Virtual DJ 3"
    Friend Const g_ProgressiveVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_PrilerexVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_VirtualVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_ProgressiveEmail As String = "mailto:sales@northbrook-sound.example"
    Friend Const g_PrilerexEmail As String = "mailto:support@lakeshore-media.example"
    Friend Const g_VirtualEmail As String = "mailto:info@redfield-systems.example"
    Friend Const g_PrilerexPhone As String = "555-555-0102"
    Friend Const g_ProgressivePhone As String = "555-555-0101"
    Friend Const g_VirtualPhone As String = "555-555-0103"
    Friend Const g_ProgressiveWeb As String = "http://www.northbrook-sound.example"
    Friend Const g_PrilerexWeb As String = "http://www.lakeshore-media.example"
    Friend Const g_VirtualWeb As String = "http://www.redfield-systems.example"
    Friend Const g_ProgressiveAddress As String = "100 Example Street"
    Friend Const g_PrilerexAddress As String = "P.O. Box 1000"
    Friend Const g_VirtualAddress As String = "200 Sample Avenue Suite 10"
    Friend Const g_ProgressiveCity As String = "Springfield, ST 00001"
    Friend Const g_PrilerexCity As String = "Riverton, ST 00002"
    Friend Const g_VirtualCity As String = "Fairview, ST 00003"
    ''' <summary>
    ''' Product numbers differ for each company and product line, but SetCompany assigns only the
    ''' Djp3 trio (16, 17 and 18) to g_ProductNumber.
    ''' </summary>
    Friend Const g_PrilerexDjpProductNumber As Short = 10S
    Friend Const g_ProgressiveDjpProductNumber As Short = 11S
    Friend Const g_VirtualDjpProductNumber As Short = 14S
    Friend Const g_PrilerexVcmProductNumber As Short = 13S
    Friend Const g_ProgressiveVcmProductNumber As Short = 12S
    Friend Const g_VirtualVcmProductNumber As Short = 15S
    Friend Const g_PrilerexDjp3ProductNumber As Short = 16S
    Friend Const g_ProgressiveDjp3ProductNumber As Short = 17S
    Friend Const g_VirtualDjp3ProductNumber As Short = 18S
    ''' <summary>
    ''' These registry paths have no hive name, so they are relative to whichever root key they are
    ''' opened under. SetCompany always picks g_Djp3RegistrationKey.
    ''' </summary>
    Friend Const g_DjpRegistrationKey As String = "Software\System Software\Quartz\DJP"
    Friend Const g_VcmRegistrationKey As String = "Software\AppDataHigh\Sandstone\MCV"
    Friend Const g_Djp3RegistrationKey As String = "Software\System Software\Quartz\DJP3"
    Friend Const g_DraneZoFile As String = "DraneZo.txt"
    Friend Const g_PrilerexSoftwareCompanyFile As String = "PrilerexSoftwareCompany.txt"
    Friend Const g_QuasaZoFile As String = "QuasaZo.txt"
    ''' <summary>
    ''' These suffixes, like g_ProgramName, begin with a space so they can be appended directly to a
    ''' name and still read as a separate word.
    ''' </summary>
    Friend Const g_Manager As String = " Manager"
    Friend Const g_Downloader As String = " Podcast Downloader"
    Friend Const g_Weather As String = " Weather"

    Friend g_DisplayCompanyName, g_DisplayProductTitle, g_DisplayEmailAddress, g_DisplayWebAddress As String
    Friend g_DisplayPhoneNumber, g_DisplayAddress, g_DisplayCity, g_RegistrationKey As String
    Friend g_CompanyName As String = My.Application.Info.CompanyName
    Friend g_ProductName As String = My.Application.Info.ProductName
    Friend g_ProgramName As String = " " & My.Application.Info.AssemblyName
    Friend g_ProgramTitle As String = My.Application.Info.Title
    ''' <summary>
    ''' Declared Integer while the product-number constants are Short, so each assignment widens
    ''' without loss.
    ''' </summary>
    Friend g_ProductNumber As Integer

    ''' <summary>
    ''' Selects the reseller branding from marker files. The first match wins in the order DraneZo,
    ''' Prilerex, QuasaZo. With no marker present, QuasaZo branding is used.
    ''' </summary>
    Friend Sub SetCompany()
        ' The marker checks only resolve a company name. The Select Case below turns that name
        ' into the full set of globals, matching by string value.
        Dim CompanyName = ""
        ' Each path is built from the executable's folder. File.Exists returns False instead of
        ' throwing for a bad path or a denied permission, so an unreadable marker counts as
        ' absent.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & g_DraneZoFile) Then
            CompanyName = g_DraneZo
        ElseIf System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & g_PrilerexSoftwareCompanyFile) Then
            CompanyName = g_PrilerexSoftwareCompany
        ElseIf System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & g_QuasaZoFile) Then
            CompanyName = g_QuasaZo
        Else
            CompanyName = g_QuasaZo
        End If

        ' The Cases compare string contents, so the three company constants must stay distinct; if
        ' two held the same text, the earlier Case would take both. Example: with only
        ' PrilerexSoftwareCompany.txt present, CompanyName is g_PrilerexSoftwareCompany,
        ' g_DisplayProductTitle becomes g_PrilerexDjp3Title and g_ProductNumber becomes 16.
        Select Case CompanyName
            Case g_DraneZo
                g_DisplayCompanyName = g_DraneZo
                g_DisplayEmailAddress = g_ProgressiveEmail
                g_DisplayWebAddress = g_ProgressiveWeb
                g_DisplayPhoneNumber = g_ProgressivePhone
                g_DisplayAddress = g_ProgressiveAddress
                g_DisplayCity = g_ProgressiveCity
                g_DisplayProductTitle = g_ProgressiveDjp3Title
                g_ProductNumber = g_ProgressiveDjp3ProductNumber
                ' Every branch uses the same registry key; only the contact strings, title and
                ' product number differ by company.
                g_RegistrationKey = g_Djp3RegistrationKey
            Case g_PrilerexSoftwareCompany
                g_DisplayCompanyName = g_PrilerexSoftwareCompany
                g_DisplayEmailAddress = g_PrilerexEmail
                g_DisplayWebAddress = g_PrilerexWeb
                g_DisplayPhoneNumber = g_PrilerexPhone
                g_DisplayAddress = g_PrilerexAddress
                g_DisplayCity = g_PrilerexCity
                g_DisplayProductTitle = g_PrilerexDjp3Title
                g_ProductNumber = g_PrilerexDjp3ProductNumber
                g_RegistrationKey = g_Djp3RegistrationKey
            Case g_QuasaZo
                g_DisplayCompanyName = g_QuasaZo
                g_DisplayEmailAddress = g_VirtualEmail
                g_DisplayWebAddress = g_VirtualWeb
                g_DisplayPhoneNumber = g_VirtualPhone
                g_DisplayAddress = g_VirtualAddress
                g_DisplayCity = g_VirtualCity
                g_DisplayProductTitle = g_VirtualDjp3Title
                g_ProductNumber = g_VirtualDjp3ProductNumber
                g_RegistrationKey = g_Djp3RegistrationKey
            ' Mirrors the QuasaZo branch exactly, so any edit there should be copied here to keep
            ' the two identical.
            Case Else
                g_DisplayCompanyName = g_QuasaZo
                g_DisplayEmailAddress = g_VirtualEmail
                g_DisplayWebAddress = g_VirtualWeb
                g_DisplayPhoneNumber = g_VirtualPhone
                g_DisplayAddress = g_VirtualAddress
                g_DisplayCity = g_VirtualCity
                g_DisplayProductTitle = g_VirtualDjp3Title
                g_ProductNumber = g_VirtualDjp3ProductNumber
                g_RegistrationKey = g_Djp3RegistrationKey
        End Select
    End Sub

End Module
