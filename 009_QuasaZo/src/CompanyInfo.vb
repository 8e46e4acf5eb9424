' Holds per-company display constants and, when SetCompany runs, picks one company by looking for
' marker files beside the executable and copies that company's set into the g_Display* globals,
' g_ProductNumber and g_RegistrationKey. Those globals stay Nothing or zero until SetCompany has
' run, so it must be called before anything reads them. Every branch of SetCompany assigns
' g_Djp3RegistrationKey, which the registry checks in InitializeApp open under the current user
' hive.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.IO

Module CompanyInfo

#Region "Global constants"

  ''' <summary>
  ''' These four read assembly attributes, so they are filled when the module is first accessed
  ''' rather than by SetCompany.
  ''' </summary>
  Friend g_CompanyName As String = My.Application.Info.CompanyName
  Friend g_ProductName As String = My.Application.Info.ProductName
  ''' <summary>
  ''' The leading space matches g_Manager, g_Downloader and g_Weather, which are written to follow
  ''' other text so a joined string gets a separating space.
  ''' </summary>
  Friend g_ProgramName As String = " " + My.Application.Info.AssemblyName
  Friend g_ProgramTitle As String = My.Application.Info.Title

  '//////////////////////////////////////////////////
  'Company names
  '//////////////////////////////////////////////////
  Friend Const g_DraneZo As String = "DraneZo"
  Friend Const g_PrilerexSoftwareCompany As String = "Prilerex Software Company"
  Friend Const g_QuasaZo As String = "QuasaZo"

  '//////////////////////////////////////////////////
  'Product titles
  '//////////////////////////////////////////////////
  Friend Const g_ProgressiveDjpTitle As String = "Virtual DJ Pro 2013"
  Friend Const g_PrilerexDjpTitle As String = "EzDJPro"
  Friend Const g_VirtualDjpTitle As String = "Virtual DJ"
  Friend Const g_ProgressiveDjp3Title As String = "Virtual DJ Pro 2013"
  Friend Const g_PrilerexDjp3Title As String = "EzDJPro 3"
  Friend Const g_VirtualDjp3Title As String = "Virtual DJ 3"
  Friend Const g_ProgressiveVcmTitle As String = "Virtual Cart Machine"
  Friend Const g_PrilerexVcmTitle As String = "Virtual Cart Machine"
  Friend Const g_VirtualVcmTitle As String = "Virtual Cart Machine"

  '//////////////////////////////////////////////////
  'Company email
  '//////////////////////////////////////////////////
  Friend Const g_ProgressiveEmail As String = "mailto:support@reseller-one.example"
  ''' <summary>
  ''' The email values include the mailto: scheme prefix, unlike the phone and web constants beside
  ''' them.
  ''' </summary>
  Friend Const g_PrilerexEmail As String = "mailto:support@reseller-two.example"
  Friend Const g_VirtualEmail As String = "mailto:support@vendor.example"

  '//////////////////////////////////////////////////
  'Company phone
  '//////////////////////////////////////////////////
  Friend Const g_PrilerexPhone As String = "555-010-0002"
  Friend Const g_ProgressivePhone As String = "555-010-0001"
  Friend Const g_VirtualPhone As String = "555-010-0003"

  '//////////////////////////////////////////////////
  'Company web page
  '//////////////////////////////////////////////////
  Friend Const g_ProgressiveWeb As String = "http://www.reseller-one.example"
  Friend Const g_PrilerexWeb As String = "http://www.reseller-two.example"
  Friend Const g_VirtualWeb As String = "http://www.vendor.example"

  '//////////////////////////////////////////////////
  'Company address, first line
  '//////////////////////////////////////////////////
  Friend Const g_ProgressiveAddress As String = "100 Main Street"
  Friend Const g_PrilerexAddress As String = "P.O. Box 1000"
  Friend Const g_VirtualAddress As String = "200 Oak Street Suite 100"

  '//////////////////////////////////////////////////
  'Company address second line
  '//////////////////////////////////////////////////
  Friend Const g_ProgressiveCity As String = "Springfield, IL 60000"
  Friend Const g_PrilerexCity As String = "Springfield, TX 75000"
  Friend Const g_VirtualCity As String = "Springfield, AR 72000"

  '//////////////////////////////////////////////////
  'Production numbers
  '//////////////////////////////////////////////////
  Friend Const g_PrilerexDjpProductNumber As Short = 10
  ''' <summary>
  ''' Each company and product pair has its own number; SetCompany only assigns the three Djp3
  ''' numbers (17, 16 or 18), widening the Short constant into the Integer g_ProductNumber.
  ''' </summary>
  Friend Const g_ProgressiveDjpProductNumber As Short = 11
  Friend Const g_VirtualDjpProductNumber As Short = 14
  Friend Const g_PrilerexVcmProductNumber As Short = 13
  Friend Const g_ProgressiveVcmProductNumber As Short = 12
  Friend Const g_VirtualVcmProductNumber As Short = 15
  Friend Const g_PrilerexDjp3ProductNumber As Short = 16
  Friend Const g_ProgressiveDjp3ProductNumber As Short = 17
  Friend Const g_VirtualDjp3ProductNumber As Short = 18

  '//////////////////////////////////////////////////
  'Registration key
  '//////////////////////////////////////////////////
  Friend Const g_DjpRegistrationKey As String = "Software\System Software\Quartz\DJP"
  ''' <summary>
  ''' These are registry subkey paths relative to the hive that opens them, not full key names.
  ''' </summary>
  Friend Const g_VcmRegistrationKey As String = "Software\AppDataHigh\Sandstone\MCV"
  Friend Const g_Djp3RegistrationKey As String = "Software\System Software\Quartz\DJP3"

  '//////////////////////////////////////////////////
  'Company Identifer file names
  '//////////////////////////////////////////////////
  Friend Const g_DraneZoFile As String = "DraneZo.txt"
  ''' <summary>
  ''' SetCompany only tests whether one of these files exists in the application directory; the
  ''' file's contents are never read.
  ''' </summary>
  Friend Const g_PrilerexSoftwareCompanyFile As String = "PrilerexSoftwareCompany.txt"
  Friend Const g_QuasaZoFile As String = "QuasaZo.txt"

  '//////////////////////////////////////////////////
  'Program name and Title
  '//////////////////////////////////////////////////

  Friend Const g_Manager As String = " Manager"
  ''' <summary>
  ''' Used alone as the balloon tip title in Downloader, so the title is shown with its leading
  ''' space.
  ''' </summary>
  Friend Const g_Downloader As String = " Podcast Downloader"
  Friend Const g_Weather As String = " Weather"

#End Region

#Region "Global variables"
  '//////////////////////////////////////////////////
  'Global variables
  '//////////////////////////////////////////////////
  Friend g_DisplayCompanyName As String
  ''' <summary>
  ''' Set by SetCompany, which replaces all nine of these values together on each call.
  ''' </summary>
  Friend g_DisplayProductTitle As String
  ''' <summary>
  ''' Declared Integer although every product number constant is Short.
  ''' </summary>
  Friend g_ProductNumber As Integer
  ''' <summary>
  ''' Opened read-only by the registration, trial, loaded and cancel checks; if SetCompany has not
  ''' run, this is Nothing.
  ''' </summary>
  Friend g_RegistrationKey As String
  Friend g_DisplayEmailAddress As String
  Friend g_DisplayWebAddress As String
  Friend g_DisplayPhoneNumber As String
  Friend g_DisplayAddress As String
  Friend g_DisplayCity As String
#End Region

#Region "Local variables"
#End Region

#Region "Routines"

  '*****************************************************************************
  '*  Name: SetCompany
  '*
  '*  Description:
  '*    Set the g_Display* variables and g_ProductNumber.
  '*
  '*  Returns:
  '*    nothing
  '*
  '*****************************************************************************
  Friend Sub SetCompany()

    ' The marker files are tested in a fixed order, so when several exist the first match wins:
    ' DraneZo, then Prilerex, then QuasaZo. When none exists the default is QuasaZo.
    Dim SoftwareCompany As String = ""

    'check to see if a company information file exists in the main route of the application
    If File.Exists(My.Application.Info.DirectoryPath + "\" + g_DraneZoFile) Then
      ' The path is built with a literal backslash, so it assumes a Windows-style directory path.
      SoftwareCompany = g_DraneZo
    ElseIf File.Exists(My.Application.Info.DirectoryPath + "\" + g_PrilerexSoftwareCompanyFile) Then
      SoftwareCompany = g_PrilerexSoftwareCompany
    ElseIf File.Exists(My.Application.Info.DirectoryPath + "\" + g_QuasaZoFile) Then
      SoftwareCompany = g_QuasaZo
    Else
      'default company
      SoftwareCompany = g_QuasaZo
    End If

    ' SoftwareCompany always holds one of the three company constants here. For example, if both
    ' DraneZo.txt and QuasaZo.txt exist, the first test matches, the g_DraneZo case runs and
    ' g_ProductNumber becomes 17.
    Select Case SoftwareCompany
      Case g_DraneZo
        g_DisplayCompanyName = g_DraneZo
        g_DisplayEmailAddress = g_ProgressiveEmail
        g_DisplayWebAddress = g_ProgressiveWeb
        g_DisplayPhoneNumber = g_ProgressivePhone
        g_DisplayAddress = g_ProgressiveAddress
        g_DisplayCity = g_ProgressiveCity
        g_DisplayProductTitle = g_ProgressiveDjpTitle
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
      ' The assignments above always give a listed name. This branch repeats the QuasaZo values
      ' so that a company added without its own case still gets complete defaults.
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

#End Region

End Module
