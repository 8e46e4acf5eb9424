' Picks one of three branding profiles and publishes it through module-level fields that other
' code reads. SetCompany looks for a marker file beside the executable and turns the first one
' found into a profile name. It then copies that profile's contact strings, title, product number
' and registry path into the g_Display fields, g_ProductNumber and g_RegistrationKey. Those fields
' stay Nothing or 0 until SetCompany runs, so it must be called before code that reads them, such
' as the registry checks that open g_RegistrationKey.
Imports System
Imports System.IO

Module CompanyInfo

    ''' <summary>
    ''' These four come from the assembly attributes when the module is first used, and do not
    ''' change with the profile SetCompany selects.
    ''' </summary>
    Friend g_CompanyName As String = My.Application.Info.CompanyName
    Friend g_ProductName As String = My.Application.Info.ProductName
    ''' <summary>
    ''' The leading space is part of the value, so it can be appended straight after another word.
    ''' </summary>
    Friend g_ProgramName As String = " " & My.Application.Info.AssemblyName
    Friend g_ProgramTitle As String = My.Application.Info.Title
    ''' <summary>
    ''' SetCompany assigns all nine fields from here through g_RegistrationKey on every call, so
    ''' calling it again after the marker files change switches the whole profile.
    ''' </summary>
    Friend g_DisplayCompanyName As String
    Friend g_DisplayProductTitle As String
    Friend g_DisplayEmailAddress As String
    Friend g_DisplayWebAddress As String
    Friend g_DisplayPhoneNumber As String
    Friend g_DisplayAddress As String
    Friend g_DisplayCity As String
    Friend g_ProductNumber As Integer
    Friend g_RegistrationKey As String
    ''' <summary>
    ''' The three profile names double as the Select Case labels in SetCompany. Constants prefixed
    ''' Progressive feed the g_DraneZo profile, Prilerex the g_PrilerexSoftwareCompany profile, and
    ''' Virtual the g_QuasaZo profile.
    ''' </summary>
    Friend Const g_DraneZo As String = "DraneZo"
    Friend Const g_PrilerexSoftwareCompany As String = "Prilerex Software Company"
    Friend Const g_QuasaZo As String = "QuasaZo"
    ''' <summary>
    ''' Titles and product numbers come in sets of three, one per profile; SetCompany draws only on
    ''' the Djp3 title and product number of each set.
    ''' </summary>
    Friend Const g_ProgressiveDjpTitle As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjpTitle As String = "EzDJPro"
    Friend Const g_VirtualDjpTitle As String = "Virtual DJ"
    Friend Const g_ProgressiveDjp3Title As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjp3Title As String = "EzDJPro 3"
    Friend Const g_VirtualDjp3Title As String = "Virtual DJ 3"
    Friend Const g_ProgressiveVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_PrilerexVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_VirtualVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_ProgressiveEmail As String = "mailto:sales@reseller-one.example"
    Friend Const g_PrilerexEmail As String = "mailto:support@reseller-two.example"
    Friend Const g_VirtualEmail As String = "mailto:support@vendor-three.example"
    Friend Const g_PrilerexPhone As String = "555-0102"
    Friend Const g_ProgressivePhone As String = "555-0101"
    Friend Const g_VirtualPhone As String = "555-0103"
    Friend Const g_ProgressiveWeb As String = "http://www.reseller-one.example"
    Friend Const g_PrilerexWeb As String = "http://www.reseller-two.example"
    Friend Const g_VirtualWeb As String = "http://www.vendor-three.example"
    Friend Const g_ProgressiveAddress As String = "100 Main Street"
    Friend Const g_PrilerexAddress As String = "P.O. Box 1000"
    Friend Const g_VirtualAddress As String = "200 Main Street Suite 100"
    Friend Const g_ProgressiveCity As String = "Springfield, ST 00001"
    Friend Const g_PrilerexCity As String = "Riverton, ST 00002"
    Friend Const g_VirtualCity As String = "Lakeside, ST 00003"
    ''' <summary>
    ''' The numbers are Short, but g_ProductNumber is Integer, so the assignment in SetCompany
    ''' widens implicitly.
    ''' </summary>
    Friend Const g_PrilerexDjpProductNumber As Short = 10
    Friend Const g_ProgressiveDjpProductNumber As Short = 11
    Friend Const g_VirtualDjpProductNumber As Short = 14
    Friend Const g_PrilerexVcmProductNumber As Short = 13
    Friend Const g_ProgressiveVcmProductNumber As Short = 12
    Friend Const g_VirtualVcmProductNumber As Short = 15
    Friend Const g_PrilerexDjp3ProductNumber As Short = 16
    Friend Const g_ProgressiveDjp3ProductNumber As Short = 17
    Friend Const g_VirtualDjp3ProductNumber As Short = 18
    ''' <summary>
    ''' Each branch of SetCompany assigns g_Djp3RegistrationKey, so every profile leads
    ''' InitializeApp to the same subkey under the current user.
    ''' </summary>
    Friend Const g_DjpRegistrationKey As String = "Software\System Software\Quartz\DJP"
    Friend Const g_VcmRegistrationKey As String = "Software\AppDataHigh\Sandstone\MCV"
    Friend Const g_Djp3RegistrationKey As String = "Software\System Software\Quartz\DJP3"
    ''' <summary>
    ''' Only the existence of these files matters; SetCompany never opens them, so an empty file is
    ''' enough to select a profile.
    ''' </summary>
    Friend Const g_DraneZoFile As String = "DraneZo.txt"
    Friend Const g_PrilerexSoftwareCompanyFile As String = "PrilerexSoftwareCompany.txt"
    Friend Const g_QuasaZoFile As String = "QuasaZo.txt"
    ''' <summary>
    ''' Each suffix starts with a space, so appending it to a name keeps a separator.
    ''' </summary>
    Friend Const g_Manager As String = " Manager"
    Friend Const g_Downloader As String = " Podcast Downloader"
    Friend Const g_Weather As String = " Weather"

    ''' <summary>
    ''' Marker files are tested in a fixed order. If the g_DraneZoFile and g_QuasaZoFile markers
    ''' both exist, the first test wins and the g_DraneZo profile is used.
    ''' </summary>
    Friend Sub SetCompany()
        Dim strProductFile As String = ""
        ' The path joins the application directory, a backslash and the file name, so only the
        ' executable's folder is searched, not the working directory.
        If (File.Exists(My.Application.Info.DirectoryPath & "\" & g_DraneZoFile)) Then
            strProductFile = g_DraneZo
        ElseIf (File.Exists(My.Application.Info.DirectoryPath & "\" & g_PrilerexSoftwareCompanyFile)) Then
            strProductFile = g_PrilerexSoftwareCompany
        ElseIf (File.Exists(My.Application.Info.DirectoryPath & "\" & g_QuasaZoFile)) Then
            strProductFile = g_QuasaZo
        Else
            strProductFile = g_QuasaZo
        End If

        ' At this point strProductFile always holds one of the three profile names, and Case Else
        ' assigns the same values as the g_QuasaZo case.
        Select Case strProductFile
            Case g_DraneZo
                g_DisplayCompanyName = g_DraneZo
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
