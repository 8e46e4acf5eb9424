' Removes a program's leftover folders and its current-user registry key. Main deletes fixed DJPro
' folders under both program-files roots, common app data and roaming app data, then selected
' subfolders under local app data, then the registry tree. Each helper swallows its own errors, so
' a missing or locked item never stops later steps.
Imports System.IO
Imports Microsoft.Win32

Module Program
    Sub Main()
        Dim programfiles As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        ' If this variable is undefined, the text stays unexpanded, no such folder exists and the
        ' delete does nothing.
        Dim programfilesx86 As String = Environment.ExpandEnvironmentVariables("%ProgramFiles(x86)%")
        Dim CommonAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        ' Holds the roaming application-data folder; the next line holds the local one.
        Dim LocalAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Dim UserAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        DeleteFolder(programfiles + "\QuasaZo\DJPro")
        DeleteFolder(programfilesx86 + "\QuasaZo\DJPro")

        DeleteFolder(CommonAppData + "\QuasaZo\DJPro")
        DeleteFolder(LocalAppData + "\QuasaZo\DJPro")

        Dim CompletedDir As New DirectoryInfo(UserAppData + "\QuasaZo")
        If CompletedDir.Exists Then
            For Each sub_dir As DirectoryInfo In CompletedDir.GetDirectories("*.*", SearchOption.TopDirectoryOnly)
                ' Prefix match, so every folder whose name begins with one of these executable
                ' names goes; other folders under QuasaZo stay.
                If sub_dir.Name.StartsWith("AudioTagEditor.exe") Or sub_dir.Name.StartsWith("DJProWeather.exe") Or sub_dir.Name.StartsWith("Player.exe") Or sub_dir.Name.StartsWith("PlaylistCreator.exe") Or sub_dir.Name.StartsWith("PlaylistEditor.exe") Then
                    DeleteFolder(sub_dir.FullName)
                End If
            Next
        End If

        DeleteRegistryKeyTree("Software\QuasaZo\DJPro")
    End Sub

    Public Sub DeleteFolder(ByVal folderPath As String)
        Try
            If Directory.Exists(folderPath) Then
                ' Recursive, so non-empty folders go too; without it they would throw and be
                ' silently skipped.
                Directory.Delete(folderPath, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub DeleteRegistryKeyTree(ByVal keyPath As String)
        Dim reg As RegistryKey = Nothing
        Try
            reg = Registry.CurrentUser
            ' A missing key throws here and is ignored, so rerunning the cleanup is harmless.
            reg.DeleteSubKeyTree(keyPath)
        Catch ex As Exception
        Finally
            If reg IsNot Nothing Then reg.Close()
        End Try
    End Sub
End Module
