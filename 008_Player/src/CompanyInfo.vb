''' <summary>
''' Holds application-wide branding data: per-brand constants for contact details, titles, product
''' numbers, registry key paths and marker file names, plus mutable display fields that SetCompany
''' fills by copying one brand's constants. SetCompany looks for marker files in the application
''' directory and, when none exists, falls back to the third brand, so every run ends with all nine
''' fields set. Every branch uses the 3-series title, product number and the DJP3 registry key.
''' Until SetCompany runs, those fields stay Nothing, so captions such as g_DisplayProductTitle
''' &amp; g_Manager would show only " Manager". The suffix constants and g_ProgramName start with a
''' space so they can be appended directly to a title.
''' </summary>
Module CompanyInfo
#Region "Global Constant Variables"
    Friend g_CompanyName As String = My.Application.Info.CompanyName
    Friend g_ProductName As String = My.Application.Info.ProductName
    Friend g_ProgramName As String = " " & My.Application.Info.AssemblyName
    Friend g_ProgramTitle As String = My.Application.Info.Title
#End Region
#Region " Global Company Variables"
    Friend g_DisplayCompanyName As String
    Friend g_DisplayProductTitle As String
    Friend g_DisplayEmailAddress As String
    Friend g_DisplayWebAddress As String
    Friend g_DisplayPhoneNumber As String
    Friend g_DisplayAddress As String
    Friend g_DisplayCity As String
    Friend g_ProductNumber As Integer
    Friend g_RegistrationKey As String
#End Region
#Region " Company Constant Variables"
    Friend Const g_ProgressiveConcepts As String = "Northgate Audio"
    Friend Const g_PrilerexSoftwareCompany As String = "Prilerex Software Company"
    Friend Const g_QuasaZo As String = "Bluefield Media"
#End Region
#Region "Player Constant Variables"
#Region "Title"
    Friend Const g_ProgressiveDjpTitle As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjpTitle As String = "EzDJPro"
    Friend Const g_VirtualDjpTitle As String = "Virtual DJ"
    Friend Const g_ProgressiveDjp3Title As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjp3Title As String = "EzDJPro 3"
    Friend Const g_VirtualDjp3Title As String = "Virtual DJ 3"
    Friend Const g_ProgressiveVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_PrilerexVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_VirtualVcmTitle As String = "Virtual Cart Machine"
#End Region
#Region "Email"
    Friend Const g_ProgressiveEmail As String = "mailto:info@northgate-audio.example"
    Friend Const g_PrilerexEmail As String = "mailto:support@prilerex-software.example"
    Friend Const g_VirtualEmail As String = "mailto:info@bluefield-media.example"
#End Region
#Region "Phone"
    Friend Const g_PrilerexPhone As String = "555-555-0100"
    Friend Const g_ProgressivePhone As String = "555-555-0101"
    Friend Const g_VirtualPhone As String = "555-555-0102"
#End Region
#Region "Web"
    Friend Const g_ProgressiveWeb As String = "http://www.northgate-audio.example"
    Friend Const g_PrilerexWeb As String = "http://www.prilerex-software.example"
    Friend Const g_VirtualWeb As String = "http://www.bluefield-media.example"
#End Region
#Region "Address"
    Friend Const g_ProgressiveAddress As String = _
    "100 Main Street"
    Friend Const g_PrilerexAddress As String = _
    "P.O. Box 1000"
    Friend Const g_VirtualAddress As String = _
    "200 Elm Street Suite 10"
#End Region
#Region "City"
    Friend Const g_ProgressiveCity As String = _
    "Springfield, ST 00001"
    Friend Const g_PrilerexCity As String = _
    "Riverton, ST 00002"
    Friend Const g_VirtualCity As String = _
    "Lakeside, ST 00003"
#End Region
#Region "Product Number"
    Friend Const g_PrilerexDjpProductNumber As Short = 10
    Friend Const g_ProgressiveDjpProductNumber As Short = 11
    Friend Const g_VirtualDjpProductNumber As Short = 14
    Friend Const g_PrilerexVcmProductNumber As Short = 13
    Friend Const g_ProgressiveVcmProductNumber As Short = 12
    Friend Const g_VirtualVcmProductNumber As Short = 15
    Friend Const g_PrilerexDjp3ProductNumber As Short = 16
    Friend Const g_ProgressiveDjp3ProductNumber As Short = 17
    Friend Const g_VirtualDjp3ProductNumber As Short = 18
#End Region
#Region "Registration Key"
    Friend Const g_DjpRegistrationKey As String = _
      "Software\System Software\Quartz\DJP"
    Friend Const g_VcmRegistrationKey As String = _
      "Software\AppDataHigh\Sandstone\MCV"
    Friend Const g_Djp3RegistrationKey As String = _
      "Software\System Software\Quartz\DJP3"
#End Region
#End Region
#Region "File"
    Friend Const g_ProgressiveConceptsFile As String = _
    "NorthgateAudio.txt"
    Friend Const g_PrilerexSoftwareCompanyFile As String = _
    "PrilerexSoftwareCompany.txt"
    Friend Const g_QuasaZoFile As String = _
    "BluefieldMedia.txt"
#End Region
#Region "Manager/Downloader"
    Friend Const g_Manager As String = " Manager"
    Friend Const g_Downloader As String = " Podcast Downloader"
    Friend Const g_Weather As String = " Weather"
#End Region
    ''' <summary>
    ''' Picks the brand from the first marker file found, checked in the order Northgate, Prilerex,
    ''' Bluefield. If several markers exist, Northgate wins. Every case sets all nine fields, so a
    ''' new field must be added to each case.
    ''' </summary>
    Friend Sub SetCompany()
        Dim company As String = ""
        If IO.File.Exists(My.Application.Info.DirectoryPath _
          & "\" & g_ProgressiveConceptsFile) = True Then
            company = g_ProgressiveConcepts
        ElseIf IO.File.Exists(My.Application.Info.DirectoryPath _
          & "\" & g_PrilerexSoftwareCompanyFile) = True Then
            company = g_PrilerexSoftwareCompany
        ElseIf IO.File.Exists(My.Application.Info.DirectoryPath _
          & "\" & g_QuasaZoFile) = True Then
            company = g_QuasaZo
        Else
            company = g_QuasaZo
        End If
        Select Case company
            Case g_ProgressiveConcepts
                g_DisplayCompanyName = g_ProgressiveConcepts
                g_DisplayEmailAddress = g_ProgressiveEmail
                g_DisplayWebAddress = g_ProgressiveWeb
                g_DisplayPhoneNumber = g_ProgressivePhone
                g_DisplayAddress = g_ProgressiveAddress
                g_DisplayCity = g_ProgressiveCity
                g_DisplayProductTitle = g_ProgressiveDjp3Title
                g_ProductNumber = g_ProgressiveDjp3ProductNumber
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
