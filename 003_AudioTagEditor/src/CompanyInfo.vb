''' <summary>
''' Keeps constant contact and product details for three brand profiles and copies one profile into
''' the g_Display fields for the rest of the program to show. SetCompany chooses the profile by
''' checking which marker text file sits in the application directory. With none present it falls
''' back to the g_QuasaZo profile. The g_Display fields, g_ProductNumber and g_RegistrationKey stay
''' Nothing or 0 until SetCompany has run, so it must be called before anything reads them.
''' </summary>
Module CompanyInfo

    ' *** Variables and Constants for CompanyMenuItems and TitleMenuItems *** ************************

    'The Company name
    Friend Const g_ProgressiveConcepts As String = "Northfield Audio Labs"
    Friend Const g_PrilerexSoftwareCompany As String = "Harbor Lane Media"
    ''' <summary>
    ''' g_QuasaZo serves both as its own profile and as the default when no marker file is found.
    ''' </summary>
    Friend Const g_QuasaZo As String = "Bluepine Sound Works"

    'The Product name
    Friend Const g_ProgressiveDjpTitle As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjpTitle As String = "EzDJPro"
    Friend Const g_VirtualDjpTitle As String = "Virtual DJ"

    Friend Const g_ProgressiveDjp3Title As String = "Virtual DJ Pro 2013"
    Friend Const g_PrilerexDjp3Title As String = "EzDJPro 3"
    Friend Const g_VirtualDjp3Title As String = "Virtual DJ 3"

    Friend Const g_ProgressiveVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_PrilerexVcmTitle As String = "Virtual Cart Machine"
    Friend Const g_VirtualVcmTitle As String = "Virtual Cart Machine"

    'The email address to make contact
    Friend Const g_ProgressiveEmail As String = "mailto:info@northfield-audio.example"
    Friend Const g_PrilerexEmail As String = "mailto:support@harborlane.example"
    Friend Const g_VirtualEmail As String = "mailto:contact@bluepine.example"

    'The Phone Number
    Friend Const g_PrilerexPhone As String = "555-010-0202"
    Friend Const g_ProgressivePhone As String = "555-010-0101"
    Friend Const g_VirtualPhone As String = "555-010-0303"

    'The Web address
    Friend Const g_ProgressiveWeb As String = "http://www.northfield-audio.example"
    Friend Const g_PrilerexWeb As String = "http://www.harborlane.example"
    Friend Const g_VirtualWeb As String = "http://www.bluepine.example"

    'The Address
    Friend Const g_ProgressiveAddress As String = "100 Example Avenue"
    Friend Const g_PrilerexAddress As String = "P.O. Box 10000"
    Friend Const g_VirtualAddress As String = "200 Sample Street Unit 3"

    'The City, State, and Zip    
    Friend Const g_ProgressiveCity As String = "Springfield, ST 00001"
    Friend Const g_PrilerexCity As String = "Riverton, ST 00002"
    Friend Const g_VirtualCity As String = "Lakeside, ST 00003"

    'The Product Number
    Friend Const g_PrilerexDjpProductNumber As Short = 10
    ''' <summary>
    ''' The numbers are Short constants but go into the Integer g_ProductNumber, a widening
    ''' assignment that cannot overflow.
    ''' </summary>
    Friend Const g_ProgressiveDjpProductNumber As Short = 11
    Friend Const g_VirtualDjpProductNumber As Short = 14
    Friend Const g_PrilerexVcmProductNumber As Short = 13
    Friend Const g_ProgressiveVcmProductNumber As Short = 12
    Friend Const g_VirtualVcmProductNumber As Short = 15
    Friend Const g_PrilerexDjp3ProductNumber As Short = 16
    Friend Const g_ProgressiveDjp3ProductNumber As Short = 17
    Friend Const g_VirtualDjp3ProductNumber As Short = 18

    'The Registration Key
    Friend Const g_DjpRegistrationKey As String = "Software\System Software\Quartz\DJP"
    ''' <summary>
    ''' Registry subkey paths, relative to whatever root hive the caller opens; every branch of
    ''' SetCompany assigns g_Djp3RegistrationKey.
    ''' </summary>
    Friend Const g_VcmRegistrationKey As String = "Software\AppDataHigh\Sandstone\MCV"
    Friend Const g_Djp3RegistrationKey As String = "Software\System Software\Quartz\DJP3"


    ''' <summary>
    ''' Marker file names that SetCompany looks for beside the executable; their content is not
    ''' read, only whether they exist.
    ''' </summary>
    Friend Const g_ProgressiveConceptsFile As String = "NorthfieldAudioLabs.txt"
    Friend Const g_PrilerexSoftwareCompanyFile As String = "HarborLaneMedia.txt"
    Friend Const g_QuasaZoFile As String = "BluepineSoundWorks.txt"

    ''' <summary>
    ''' Read from the assembly attributes when the module is first touched, not by SetCompany.
    ''' </summary>
    Friend g_CompanyName As String = My.Application.Info.CompanyName
    Friend g_ProductName As String = My.Application.Info.ProductName
    ''' <summary>
    ''' Starts with a space so it can be appended straight after another name.
    ''' </summary>
    Friend g_ProgramName As String = " " & My.Application.Info.AssemblyName
    Friend g_ProgramTitle As String = My.Application.Info.Title

    ''' <summary>
    ''' Suffixes begin with a space for the same reason, so they can be joined to a product name.
    ''' </summary>
    Friend Const g_Manager As String = " Manager"
    Friend Const g_Downloader As String = " Podcast Downloader"
    Friend Const g_Weather As String = " Weather"

    ''' <summary>
    ''' Empty until SetCompany copies a profile in.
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
    ''' Picks a profile from the marker files, then copies that profile's contact details, product
    ''' title, product number and registry key into the g_Display fields and their neighbors.
    ''' </summary>
    Friend Sub SetCompany()

        ' Starts empty and is always replaced by one of the three company constants before the
        ' Select below.
        Dim CompanyName As String = ""

        ' The checks run in a fixed order, so if several marker files exist, the first match here
        ' wins.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & g_ProgressiveConceptsFile) = True Then
            CompanyName = g_ProgressiveConcepts
        ElseIf IO.File.Exists(My.Application.Info.DirectoryPath & "\" & g_PrilerexSoftwareCompanyFile) = True Then
            CompanyName = g_PrilerexSoftwareCompany
        ElseIf IO.File.Exists(My.Application.Info.DirectoryPath & "\" & g_QuasaZoFile) = True Then
            CompanyName = g_QuasaZo
        Else
            ' With no marker file present, the g_QuasaZo profile is used.
            CompanyName = g_QuasaZo
        End If

        ' Matches the chosen name against the constants; Case Else assigns exactly the same values
        ' as the g_QuasaZo case.
        Select Case CompanyName
            Case g_ProgressiveConcepts
                g_DisplayCompanyName = g_ProgressiveConcepts
                g_DisplayEmailAddress = g_ProgressiveEmail
                g_DisplayWebAddress = g_ProgressiveWeb
                g_DisplayPhoneNumber = g_ProgressivePhone
                g_DisplayAddress = g_ProgressiveAddress
                g_DisplayCity = g_ProgressiveCity
                ' Every profile takes its title and product number from the Djp3 constants.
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
            ' This profile takes its contact details from the g_Virtual constants, not from
            ' constants named after itself.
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
