''' <summary>
''' Holds per-brand contact details, product titles, product numbers and registry key paths as
''' constants, and picks one brand at run time. SetCompany checks the application directory for
''' marker files and maps the matching brand to its set of constants. It then copies that set into
''' the g_Display* fields, g_ProductNumber and g_RegistrationKey. Those fields stay Nothing or zero
''' until SetCompany runs, so it must be called before any code reads them. The assembly-info fields
''' are filled on their own when the module is first used and do not depend on SetCompany.
''' </summary>
Module CompanyInfo
    ''' <summary>
    ''' These three names double as the Case labels in SetCompany, so they must stay distinct; if
    ''' two were equal, the first matching Case would take both brands.
    ''' </summary>
    Friend Const g_DraneZo As String = "Example Media Group"
    Friend Const g_PrilerexSoftwareCompany As String = "Sample Sound Works"
    Friend Const g_QuasaZo As String = "Contoso Audio"

    ''' <summary>
    ''' Each brand has its own title for each product, but SetCompany copies only the chosen brand's
    ''' Djp title into g_DisplayProductTitle.
    ''' </summary>
    Friend Const g_ProgressiveDjpTitle As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjpTitle As String = "EzDJPro"
    Friend Const g_VirtualDjpTitle As String = "Virtual DJ"

    Friend Const g_ProgressiveDjp3Title As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjp3Title As String = "EzDJPro 3"
    Friend Const g_VirtualDjp3Title As String = "Virtual DJ 3"

    ''' <summary>
    ''' All three Vcm titles hold the same text, so the brand makes no difference to this title.
    ''' </summary>
    Friend Const g_ProgressiveVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_PrilerexVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_VirtualVcmTitle As String = "Virtual Cart Machine"

    Friend Const g_ProgressiveEmail As String = "mailto:info@examplemedia.example"
    Friend Const g_PrilerexEmail As String = "mailto:support@samplesound.example"
    Friend Const g_VirtualEmail As String = "mailto:contact@contosoaudio.example"

    Friend Const g_PrilerexPhone As String = "555-010-0002"
    Friend Const g_ProgressivePhone As String = "555-010-0001"
    Friend Const g_VirtualPhone As String = "555-010-0003"

    Friend Const g_ProgressiveWeb As String = "http://www.examplemedia.example"
    Friend Const g_PrilerexWeb As String = "http://www.samplesound.example"
    Friend Const g_VirtualWeb As String = "http://www.contosoaudio.example"

    Friend Const g_ProgressiveAddress As String = "100 Example Street"
    Friend Const g_PrilerexAddress As String = "P.O. Box 00000"
    Friend Const g_VirtualAddress As String = "200 Sample Avenue Suite 1"

    Friend Const g_ProgressiveCity As String = "Springfield, ST 00001"
    Friend Const g_PrilerexCity As String = "Riverton, ST 00002"
    Friend Const g_VirtualCity As String = "Lakeside, ST 00003"

    ''' <summary>
    ''' Each brand has one Int16 number per product, and these widen without loss into the Integer
    ''' g_ProductNumber.
    ''' </summary>
    Friend Const g_PrilerexDjpProductNumber As Int16 = 10
    Friend Const g_ProgressiveDjpProductNumber As Int16 = 11
    Friend Const g_VirtualDjpProductNumber As Int16 = 14

    Friend Const g_PrilerexVcmProductNumber As Int16 = 13
    Friend Const g_ProgressiveVcmProductNumber As Int16 = 12
    Friend Const g_VirtualVcmProductNumber As Int16 = 15

    Friend Const g_PrilerexDjp3ProductNumber As Int16 = 16
    Friend Const g_ProgressiveDjp3ProductNumber As Int16 = 17
    Friend Const g_VirtualDjp3ProductNumber As Int16 = 18


    ''' <summary>
    ''' These are subkey paths with no hive, so the code that opens them decides which hive is used.
    ''' </summary>
    Friend Const g_DjpRegistrationKey As String = "Software\System Software\Quartz\DJP"
    Friend Const g_VcmRegistrationKey As String = "Software\AppDataHigh\Sandstone\MCV"
    Friend Const g_Djp3RegistrationKey As String = "Software\System Software\Quartz\DJP3"


    ''' <summary>
    ''' SetCompany looks for these marker files in the application directory and only tests whether
    ''' each exists, never reading its contents.
    ''' </summary>
    Friend Const g_DraneZoFile As String = "DraneZo.txt"
    Friend Const g_PrilerexSoftwareCompanyFile As String = "PrilerexSoftwareCompany.txt"
    Friend Const g_QuasaZoFile As String = "QuasaZo.txt"

    ''' <summary>
    ''' Each suffix begins with a space, so appending one straight after a title leaves a gap
    ''' between the words.
    ''' </summary>
    Friend Const g_Manager As String = " Manager"
    Friend Const g_Downloader As String = " Podcast Downloader"
    Friend Const g_Weather As String = " Weather"

    ''' <summary>
    ''' These are read from the assembly attributes when the module is initialized, so they reflect
    ''' the build and not the brand that SetCompany picks.
    ''' </summary>
    Friend g_CompanyName As String = My.Application.Info.CompanyName
    Friend g_ProductName As String = My.Application.Info.ProductName
    ''' <summary>
    ''' The leading space matches the suffix constants above, so this value can follow another name
    ''' directly.
    ''' </summary>
    Friend g_ProgramName As String = " " & My.Application.Info.AssemblyName
    Friend g_ProgramTitle As String = My.Application.Info.Title

    ''' <summary>
    ''' Only SetCompany sets these fields; until it runs, the strings are Nothing and
    ''' g_ProductNumber is 0.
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

    Friend Sub SetCompany()
        ' Every branch below assigns Company, so its empty starting value never reaches the Select
        ' Case.
        Dim Company As String = ""

        ' The order sets precedence. If several marker files exist, the first match wins, so
        ' DraneZo.txt beats the other two.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & g_DraneZoFile) Then
            Company = g_DraneZo
        ElseIf System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & g_PrilerexSoftwareCompanyFile) Then
            Company = g_PrilerexSoftwareCompany
        ElseIf System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & g_QuasaZoFile) Then
            Company = g_QuasaZo
        Else
            ' With no marker file present, the QuasaZo branding is used.
            Company = g_QuasaZo
        End If

        ' The chosen brand is mapped to one set of constants. For example, with only the second
        ' marker file present, Company is g_PrilerexSoftwareCompany, the display fields take the
        ' Prilerex constants, and g_ProductNumber becomes 16.
        Select Case Company
            Case g_DraneZo
                g_DisplayCompanyName = g_DraneZo
                g_DisplayEmailAddress = g_ProgressiveEmail
                g_DisplayWebAddress = g_ProgressiveWeb
                g_DisplayPhoneNumber = g_ProgressivePhone
                g_DisplayAddress = g_ProgressiveAddress
                g_DisplayCity = g_ProgressiveCity
                g_DisplayProductTitle = g_ProgressiveDjpTitle
                g_ProductNumber = g_ProgressiveDjp3ProductNumber
                ' Every branch sets the same Djp registration key, so the key does not change with
                ' the brand.
                g_RegistrationKey = g_DjpRegistrationKey
            Case g_PrilerexSoftwareCompany
                g_DisplayCompanyName = g_PrilerexSoftwareCompany
                g_DisplayEmailAddress = g_PrilerexEmail
                g_DisplayWebAddress = g_PrilerexWeb
                g_DisplayPhoneNumber = g_PrilerexPhone
                g_DisplayAddress = g_PrilerexAddress
                g_DisplayCity = g_PrilerexCity
                g_DisplayProductTitle = g_PrilerexDjpTitle
                g_ProductNumber = g_PrilerexDjp3ProductNumber
                g_RegistrationKey = g_DjpRegistrationKey
            Case g_QuasaZo
                g_DisplayCompanyName = g_QuasaZo
                g_DisplayEmailAddress = g_VirtualEmail
                g_DisplayWebAddress = g_VirtualWeb
                g_DisplayPhoneNumber = g_VirtualPhone
                g_DisplayAddress = g_VirtualAddress
                g_DisplayCity = g_VirtualCity
                g_DisplayProductTitle = g_VirtualDjpTitle
                g_ProductNumber = g_VirtualDjp3ProductNumber
                g_RegistrationKey = g_DjpRegistrationKey
            ' Repeats the QuasaZo settings so any other Company value still fills every display
            ' field.
            Case Else
                g_DisplayCompanyName = g_QuasaZo
                g_DisplayEmailAddress = g_VirtualEmail
                g_DisplayWebAddress = g_VirtualWeb
                g_DisplayPhoneNumber = g_VirtualPhone
                g_DisplayAddress = g_VirtualAddress
                g_DisplayCity = g_VirtualCity
                g_DisplayProductTitle = g_VirtualDjpTitle
                g_ProductNumber = g_VirtualDjp3ProductNumber
                g_RegistrationKey = g_DjpRegistrationKey
        End Select

    End Sub

End Module
