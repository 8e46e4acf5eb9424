' Starts the tag editor: after setup calls and recording three special-folder paths, it checks
' registration, and when that check fails it launches Registration.exe from the program folder,
' polls until the helper reports loaded and then until it reports finished, and exits if still
' unregistered with no trial days left or on cancel. It then requires Explorer to show file
' extensions, offering to change the per-user HideFileExt setting, before running MainForm. Two
' helper functions read and write that registry value, returning False instead of throwing on any
' error.
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32

Module Program

    <STAThread()>
    Public Sub Main()

        Dim n_Now As Date

        Try

            SetCompany()

            InitApp()

            g_AppDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            g_CommonAppDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
            g_ProgramFiles = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)

            If Not CheckRegistrationStatus() Then
                If File.Exists(My.Application.Info.DirectoryPath & "\Registration.exe") Then
                    Process.Start(My.Application.Info.DirectoryPath & "\Registration.exe")
                Else
                    MessageBox.Show("""Registration.exe"" cannot be found. Please restore this file or reinstall. " & g_DisplayProductTitle & " Tag Editor will now close.", g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                n_Now = Now
                'Wait for registration app to finish starting up
                While Not CheckLoadedStatus() AndAlso Now.Subtract(n_Now).Minutes < 1
                    Threading.Thread.Sleep(500)
                    Application.DoEvents()
                End While

                ' Read between the two waits, so the count is taken after the helper reports
                ' loaded or the one-minute wait runs out.
                g_TrialDaysRemaining = GetDaysLeft()

                n_Now = Now
                'Wait up to five minutes for registration to finish
                While CheckLoadedStatus() AndAlso Now.Subtract(n_Now).Minutes < 5
                    Threading.Thread.Sleep(500)
                    Application.DoEvents()
                End While


                ' An unregistered user with trial days left falls through and runs with
                ' g_Registered left False; only zero or negative days ends startup here.
                If Not CheckRegistrationStatus() AndAlso g_TrialDaysRemaining <= 0 Then
                    Exit Sub
                End If


                If CheckCancelStatus() Then
                    Exit Sub
                End If

            Else
                g_Registered = True
            End If

            ' Called before the extension prompt and MainForm so they draw with visual styles.
            Application.EnableVisualStyles()

            'If windows file explorer set to hide exts then warn user. Disallow launching until ext is shown to the user.
            If CheckExplorerHideFileExt() Then
                Select Case MessageBox.Show("Windows is configured to hide file extensions. Tag Editor must be able to view file extensions. Would you like to show file extensions in Windows?", g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case DialogResult.Yes
                        ' Passing False writes 0, which shows extensions; a False return means the
                        ' key could not be written.
                        If ExplorerHideFileExt(False) Then
                            MessageBox.Show("File extensions will now be shown in Windows and Tag Editor. You can hide file extensions again (which will disable Tag Editor) by using Windows Explorer.", g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(" Tag Editor was unable to change the setting to show file extensions. Please have an administrator make this change for you. Tag Editor will now close.", g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Case Else
                        MessageBox.Show(" Tag Editor cannot function if file extensions are hidden and must now close.", g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                End Select
            End If

            ' Blocks until MainForm closes, which ends the program.
            Application.Run(MainForm)

        Catch ex As Exception
            ' Any unhandled error during startup ends here with its message prefixed by "Main:".
            MessageBox.Show("Main: " & ex.Message, g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Function CheckExplorerHideFileExt() As Boolean
        Dim k_Reg As RegistryKey = Nothing
        Try
            ' If the key is missing, OpenSubKey returns Nothing, the next call throws, and the
            ' general catch returns False, treating extensions as shown.
            k_Reg = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", False)
            ' A missing value defaults to 1, so it counts as hidden; a stored 0 gives "0" and
            ' returns False.
            If k_Reg.GetValue("HideFileExt", 1).ToString() = "1" Then
                Return True
            Else
                Return False
            End If
        Catch Win32ex As Win32Exception
            Return False
        Catch SecEx As System.Security.SecurityException
            Return False
        Catch ex As Exception
            Return False
        Finally
            ' Closes the handle on every path, including after an early Return.
            If k_Reg IsNot Nothing Then k_Reg.Close()
        End Try
    End Function

    Private Function ExplorerHideFileExt(value As Boolean) As Boolean
        Dim k_Reg As RegistryKey = Nothing
        Try
            ' Opened writable; lacking rights or a missing key ends in one of the catches and a
            ' False result.
            k_Reg = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True)
            If value Then
                k_Reg.SetValue("HideFileExt", 1, RegistryValueKind.DWord)
            Else
                k_Reg.SetValue("HideFileExt", 0, RegistryValueKind.DWord)
            End If
            ' True only after SetValue returned without an exception.
            Return True
        Catch Win32ex As Win32Exception
            Return False
        Catch SecEx As System.Security.SecurityException
            Return False
        Catch ex As Exception
            Return False
        Finally
            If k_Reg IsNot Nothing Then k_Reg.Close()
        End Try
    End Function

End Module
