Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Security
Imports System.IO

''' <summary>
''' Dialog that shows trial status and checks a name and product key. On a match it sets
''' g_Registered, and on close stamps the registry. Keys are rebuilt from the name by
''' GenerateAlgorithmCode and KeyGen, never stored.
''' </summary>
Public Class RegistrationForm

    ''' <summary>
    ''' Runs on every close, whichever button caused it. The registration stamp is written only if
    ''' Activate succeeded first.
    ''' </summary>
    Private Sub RegistrationForm_FormClosing(sender As Object, _
            e As FormClosingEventArgs) Handles Me.FormClosing
        If g_Registered Then RecordRegistration()
        RecordLoadedStatus(False)
    End Sub

    Private Sub RegistrationForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim strDaysRemaining As String = ""

        ' Only the two listed product names get a picture. Any other name leaves the picture box
        ' as designed.
        Select Case My.Application.Info.ProductName
            Case "DJPro"
                PictureBoxProduct.Image = My.Resources.DJPro
            Case "Virtual Cart Machine"
                PictureBoxProduct.Image = My.Resources.VirtualCartMachine
        End Select

        LabelProduct.Text = g_DisplayProductTitle

        ' Zero or negative days disables Continue, so the user can only activate or cancel. The
        ' count is then shown as the word NO.
        If g_TrialDaysRemaining <= 0 Then
            ButtonContinue.Enabled = False
            strDaysRemaining = "NO"
        Else
            strDaysRemaining = g_TrialDaysRemaining.ToString()
        End If

        LinkLabelWeb.Text = g_DisplayWebAddress

        ' Only exactly 1 takes the singular wording. Zero or less reads "You have NO days
        ' remaining".
        If g_TrialDaysRemaining <> 1 Then
            LabelTrialDaysRemaining.Text = "You have " & strDaysRemaining & " days remaining in your FREE trial."
        Else
            LabelTrialDaysRemaining.Text = "You have 1 day remaining in your FREE trial."
        End If

        LabelContact.Text = "If you want to purchase a Product Key, call "
        LabelContact.Text &= g_DisplayCompanyName & " at " & g_DisplayPhoneNumber
        LabelContact.Text &= " or visit their website at:"

    End Sub

    Private Sub LinkLabelWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) _
    Handles LinkLabelWeb.LinkClicked
        Dim webBrowser As ProcessStartInfo
        Try
            ' The link target is chosen from the assembly trademark. Unknown trademarks fall back
            ' to the same site as the last listed case.
            Select Case My.Application.Info.Trademark
                Case "Prilerex Software Company"
                    webBrowser = New ProcessStartInfo("http://www.vendor-one.example")
                Case "Progressive Concepts"
                    webBrowser = New ProcessStartInfo("http://www.vendor-two.example")
                Case "QuasaZo"
                    webBrowser = New ProcessStartInfo("http://www.vendor-three.example")
                Case Else
                    webBrowser = New ProcessStartInfo("http://www.vendor-three.example")
            End Select
            webBrowser.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(webBrowser)
        Catch win32ErrorCode As Win32Exception
            MessageBox.Show("Cannot connect to website. " & _
                "The site maybe temporarily down or there " & _
                "may be an Internet connection problem.", _
                g_DisplayProductTitle, _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Cancel is persisted as "True", while Continue and Activate write "False". This lets code
        ' reading the Cancel value tell a cancelled dialog from the others.
        RecordCancelStatus(True)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub ButtonActivate_Click(sender As Object, e As EventArgs) Handles ButtonActivate.Click
        Dim regKey As String
        Dim algorithmCode As String
        ' The name is trimmed but keeps its case here. Only GenerateAlgorithmCode uppercases its
        ' own copy, so KeyGen sees the typed case.
        Dim username As String = TextBoxName.Text.Trim()

        ' An empty result means the checksum step threw, and activation silently does nothing.
        algorithmCode = GenerateAlgorithmCode(username)
        If String.IsNullOrEmpty(algorithmCode) Then
            Exit Sub
        End If

        ' The head is the first three digits and the tail the last two, read as numbers. The
        ' reversed pair does the same on the digits backwards. For checksum "12345" this gives
        ' 123, 45, 543 and 21.
        Dim codeHead As Integer = CInt(Val(algorithmCode.Substring(0, 3)))
        Dim codeTail As Integer = CInt(Val(algorithmCode.Substring(algorithmCode.Length - 2)))
        Dim reversedHead As Integer = CInt(Val(Reverse(algorithmCode).Substring(0, 3)))
        Dim reversedTail As Integer = CInt(Val(Reverse(algorithmCode).Substring(algorithmCode.Length - 2)))

        regKey = KeyGen(username, codeHead, codeTail, reversedHead, reversedTail)

        ' The expected key is rebuilt and compared as text after trimming. Case matters because
        ' KeyGen emits uppercase hex.
        If TextBoxProductKey.Text.Trim() = regKey Then
            MessageBox.Show("Thank you for registering " & g_DisplayProductTitle & "!", _
                            g_DisplayProductTitle, MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            ' g_Registered is set before DialogResult. When the form is shown with ShowDialog,
            ' assigning DialogResult closes it and runs FormClosing. That handler reads
            ' g_Registered to decide whether to stamp the registry.
            g_Registered = True
            RecordCancelStatus(False)
            DialogResult = DialogResult.Yes
        Else
            MessageBox.Show("Sorry, either you have mistyped your name or product key " & _
                            "or the product key is invalid.", _
                            g_DisplayProductTitle, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            g_Registered = False
            RecordCancelStatus(False)
            DialogResult = Windows.Forms.DialogResult.No
        End If
    End Sub

    Private Sub ButtonContinue_Click(sender As Object, e As EventArgs) Handles ButtonContinue.Click
        RecordCancelStatus(False)
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' One handler serves both text boxes, so editing either rechecks the pair.
    ''' </summary>
    Private Sub TextBoxProductKey_TextChanged(sender As Object, e As EventArgs) _
            Handles TextBoxProductKey.TextChanged, TextBoxName.TextChanged
        ' The key length of 26 fits four five-character hex groups, four dashes and a two-digit
        ' final group. The button is only ever enabled here, never disabled again.
        If TextBoxProductKey.Text.Trim().Length = 26 And TextBoxName.Text.Trim.Length >= 4 Then
            ButtonActivate.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Builds a numeric checksum string from the uppercased name. Each character code is weighted
    ''' by a per-position factor, and only the first 20 characters count.
    ''' </summary>
    Private Shared Function GenerateAlgorithmCode(name As String) As String
        Dim checkSum As Integer
        Dim value As Integer
        Dim temp As String
        Dim factor(19) As Integer

        Try
            name = name.Trim().ToUpper
            factor(0) = 244
            factor(1) = 392
            factor(2) = 586
            factor(2) = 427
            factor(4) = 162
            factor(5) = 836
            factor(6) = 803
            factor(7) = 379
            factor(8) = 714
            factor(9) = 826
            factor(10) = 583
            factor(11) = 846
            factor(12) = 761
            factor(13) = 432
            factor(14) = 296
            factor(15) = 495
            factor(16) = 131
            factor(17) = 491
            factor(18) = 130
            factor(19) = 544
            checkSum = 0

            For i As Integer = 0 To name.Length - 1
                ' Positions past index 19 are ignored, so names differing only after character 20
                ' give the same checksum.
                If i > 19 Then Exit For
                value = Asc(name.Substring(i, 1)) * factor(i)
                checkSum += value
            Next

            ' The modulus keeps the checksum between 0 and 86867, so the string has at most five
            ' digits.
            checkSum = checkSum Mod 86868

            temp = checkSum.ToString().Trim()

        Catch ex As Exception
            temp = ""
        End Try

        Return temp

    End Function

    ''' <summary>
    ''' Derives the five-group key. Each of the first four groups is a hex value built from name
    ''' character codes and one of the four numbers taken from the checksum.
    ''' </summary>
    Private Shared Function KeyGen(username As String, codeHead As Integer, codeTail As Integer, _
                    reversedHead As Integer, reversedTail As Integer) As String

        Dim keyGenerated As String
        Dim usernameSize As Integer
        Dim temp1, temp2, temp3, temp4 As String
        Dim keyPart1, keyPart2, keyPart3, keyPart4, keyPart5 As Integer

        Try
            usernameSize = username.Length
            ' Asc reads only the first character of its argument. keyPart1 and keyPart3 both come
            ' from index 0, and keyPart4 from index size - CInt(size / 2). CInt rounds halves to
            ' even, so a 5-letter name gives 2.5 → 2 and uses index 3.
            keyPart1 = Asc(username.Substring(0, 1))
            keyPart2 = Asc(username.Substring(usernameSize - 1))
            keyPart3 = Asc(username.Substring(0, CInt(usernameSize / 2)))
            keyPart4 = Asc(username.Substring(usernameSize - CInt(usernameSize / 2)))

            temp1 = Hex((keyPart1 * keyPart2) + ((keyPart3 + keyPart4) * codeHead * 100))
            ' Long hex strings keep their five most significant digits. Short ones get leading
            ' zeros, so every group is exactly five characters.
            If temp1.Length >= 5 Then
                temp1 = temp1.Substring(0, 5)
            Else
                temp1 = temp1.PadLeft(5, "0"c)
            End If

            temp2 = Hex((keyPart2 * keyPart4) + ((keyPart1 + keyPart2) * codeTail * 100))
            If temp2.Length >= 5 Then
                temp2 = temp2.Substring(0, 5)
            Else
                temp2 = temp2.PadLeft(5, "0"c)
            End If

            temp3 = Hex((keyPart1 * keyPart3) + ((keyPart2 + keyPart4) * reversedHead * 100))
            If temp3.Length >= 5 Then
                temp3 = temp3.Substring(0, 5)
            Else
                temp3 = temp3.PadLeft(5, "0"c)
            End If

            temp4 = Hex((keyPart2 * keyPart4) + ((keyPart3 + keyPart1) * reversedTail * 100))
            If temp4.Length >= 5 Then
                temp4 = temp4.Substring(0, 5)
            Else
                temp4 = temp4.PadLeft(5, "0"c)
            End If

            ' The checksum group adds the first two hex digits of each group, then reduces mod
            ' 255. For leading pairs 1A, 2B, 3C and 4D the sum is 26+43+60+77 = 206.
            keyPart5 = CInt(Val("&H" & temp1.Substring(0, 2)) + _
                       Val("&H" & temp2.Substring(0, 2)) + _
                       Val("&H" & temp3.Substring(0, 2)) + _
                       Val("&H" & temp4.Substring(0, 2))) Mod 255
            ' g_ProductNumber ties the key to one product. With 206 and a product number of 10,
            ' |255-206-10| = 39, which is written as hex "27".
            keyPart5 = System.Math.Abs(CInt(255 - keyPart5 - g_ProductNumber)) Mod 255

            keyGenerated = temp1 & "-" & temp2 & "-" & temp3 & "-" & temp4 & "-" & keyPart5.ToString("X")

        Catch ex As Exception
            ' Errors such as an empty name are reported and return an empty key. An empty key can
            ' never equal the trimmed 26-character entry.
            MsgBox("KeyGen Error: " & ex.Message)
            keyGenerated = ""
        End Try

        Return keyGenerated

    End Function

    Private Shared Function Reverse(text As String) As String
        Dim characters = text.ToCharArray()
        Array.Reverse(characters)
        Return New String(characters)
    End Function

    ''' <summary>
    ''' Writes the system drive's volume serial number as the "Registered" value under
    ''' g_RegistrationKey in HKEY_CURRENT_USER. CreateSubKey creates the key if it is missing.
    ''' </summary>
    Private Shared Sub RecordRegistration()
        Dim productKey As RegistryKey = Nothing
        Dim strMessage As String = ""

        ' The serial is read before the Try block, so a failure there is not caught by the
        ' handlers below.
        Dim volumeSerialNumber As String = GetVolumeSerialNumber(Environment.ExpandEnvironmentVariables("%SystemDrive%"))

        Try
            productKey = Registry.CurrentUser.CreateSubKey(g_RegistrationKey)
            productKey.SetValue("Registered", volumeSerialNumber)
        Catch ex As IOException
            strMessage = ex.Message
        Catch ex As FormatException
            strMessage = ex.Message
        Catch ex As NullReferenceException
            strMessage = ex.Message
        Catch ex As Win32Exception
            strMessage = ex.Message
        Catch ex As UnauthorizedAccessException
            strMessage = ex.Message
        Catch ex As SecurityException
            strMessage = ex.Message
        Finally
            ' Finally closes the registry handle whether or not the write failed, and only then
            ' shows any captured error.
            If productKey IsNot Nothing Then productKey.Close()
            If Not String.IsNullOrEmpty(strMessage) Then
                MessageBox.Show("An error occurred reading or writing the the System Registry. " & _
                                "The system returned the following information:" & vbNewLine & strMessage, _
                                g_DisplayProductTitle, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End Try

    End Sub

    ''' <summary>
    ''' Stores the flag as the strings "True" or "False", not as a numeric value. The same
    ''' catch-and-report pattern as RecordRegistration is used.
    ''' </summary>
    Private Shared Sub RecordCancelStatus(ByVal value As Boolean)
        Dim productKey As RegistryKey = Nothing
        Dim strMessage As String = ""

        Try
            productKey = Registry.CurrentUser.CreateSubKey(g_RegistrationKey)
            If value Then
                productKey.SetValue("Cancel", "True")
            Else
                productKey.SetValue("Cancel", "False")
            End If
        Catch ex As IOException
            strMessage = ex.Message
        Catch ex As FormatException
            strMessage = ex.Message
        Catch ex As NullReferenceException
            strMessage = ex.Message
        Catch ex As Win32Exception
            strMessage = ex.Message
        Catch ex As UnauthorizedAccessException
            strMessage = ex.Message
        Catch ex As SecurityException
            strMessage = ex.Message
        Finally
            If productKey IsNot Nothing Then productKey.Close()
            If Not String.IsNullOrEmpty(strMessage) Then
                MessageBox.Show("An error occurred reading or writing the the System Registry. " & _
                                "The system returned the following information:" & vbNewLine & strMessage, _
                                g_DisplayProductTitle, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try

    End Sub

End Class
