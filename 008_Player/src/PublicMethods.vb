' Holds global state shared across the player, and helper routines that use it. The state includes
' the tag-reading objects, list view indexes, the favorite-folder list and album art. The helpers
' append lines to the program log, add or remove the Run registry value for starting with Windows,
' open the log files in Notepad, and set the process priority. Most of the helpers catch their
' exceptions and pass them to LogError instead of rethrowing.
Imports System.Security
Imports System.Security.Cryptography
Imports Player.RegistryModule
Imports Player.InitializeApp
Imports System.Windows.Forms.MessageBox
Imports Microsoft.Win32
Imports System.IO
Imports Player.PublicStructures
Imports Player.ErrorLog
Imports Player.PlayerSettings
Imports Player.CompanyInfo
#If VB20 = "1" Then
Imports SlidingScale
#End If

Friend Module PublicMethods
    'Declare globally
    Public g_Genie As New AudioGenieWrapper.AudioGenie2
    Public g_SoundTag As AudioGenie
    Public g_ListViewIndex As Integer
    Public g_DisplayLength As Integer

    Public g_FavoriteIndex As Integer
    Public g_FavoriteFileName As String
    Public g_LastSelectedFavoriteListViewIndex As Integer

    Public g_TagInfoFilename As String
    Public g_WeatherValid As Boolean

    Public g_OptionsTab As Integer
    Public g_AlbumArtImage As Image
    ''' <summary>
    ''' Starts empty. GetPlayerSettings either fills it with ten entries or replaces it with the
    ''' stored collection.
    ''' </summary>
    Public g_FavoriteFolders As New System.Collections.Specialized.StringCollection

#Region "Memory stream methods"
#End Region

#Region "Searchers"
#End Region

#Region "LOG PROGRAM"

    ''' <summary>
    ''' Returns True only after a line has been written. It returns False when the write fails, and
    ''' also when logging is off, because execution then falls through to End Function with the
    ''' default Boolean. Each entry is opened in append mode and written as the short date, a space,
    ''' the long time, two spaces and the description.
    ''' </summary>
    Public Function LogProgram(ByVal description As String) As Boolean
        Dim program_log_writer As System.IO.StreamWriter = Nothing

        Try
            If (g_SoundPlayer.EnableProgramLog = True) Then
                'open file
                program_log_writer = New System.IO.StreamWriter(g_Location.ProgramLog, True)
                'write entry to log file
                program_log_writer.WriteLine(DateTime.Now.ToShortDateString & " " & DateTime.Now.ToLongTimeString & "  " & description)
                program_log_writer.Flush()
                Return True
            End If
        Catch ex As Exception
            LogError(g_ProgramName, "LogProgram", ex.Message)
            Return False
        Finally
            'close file
            If Not (program_log_writer Is Nothing) Then program_log_writer.Close()
        End Try

    End Function

#End Region

#Region "Registry methods"
    ''' <summary>
    ''' Deletes the value named g_Product under the current user's Run key. A missing value or a
    ''' missing key throws, and the exception is caught and only logged.
    ''' </summary>
    Public Sub NoStartWindows()
        Dim reg_subkey As Microsoft.Win32.RegistryKey = Nothing

        Try
            reg_subkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            Call reg_subkey.DeleteValue(g_Product)
        Catch ex As Exception
            LogError(g_ProgramName, "NoStartWindows", ex.Message)
        Finally
            If Not (reg_subkey Is Nothing) Then reg_subkey.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Windows starts every entry under this Run key when the user logs on. The value stores the
    ''' full path of the running executable, so moving the program leaves a path that no longer
    ''' points to it.
    ''' </summary>
    Public Sub StartWindows()
        Dim reg_subkey As Microsoft.Win32.RegistryKey = Nothing

        Try
            reg_subkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            Call reg_subkey.SetValue(g_Product, Application.ExecutablePath)
        Catch ex As Exception
            LogError(g_ProgramName, "StartWindows", ex.Message)
        Finally
            If Not (reg_subkey Is Nothing) Then reg_subkey.Close()
        End Try
    End Sub
#End Region

#Region "Main display"

#End Region

#Region "Show programs"
#End Region

#Region "Display log files"

    ''' <summary>
    ''' When no error log exists, nothing happens and no message is shown, unlike DisplayProgramLog
    ''' below.
    ''' </summary>
    Public Sub DisplayErrorLog()
        Dim windows_path As String = Environment.ExpandEnvironmentVariables("%windir%")

        If (IO.File.Exists(g_Location.ProductErrorLog) = True) Then Shell(windows_path & "\notepad.exe " & g_Location.ProductErrorLog, vbNormalFocus)
    End Sub
    Public Sub DisplayProgramLog()
        Dim windows_path As String = Environment.ExpandEnvironmentVariables("%windir%")

        If (IO.File.Exists(g_Location.ProgramLog) = True) Then
            Shell(windows_path & "\notepad.exe " & g_Location.ProgramLog, vbNormalFocus)
        Else
            MessageBox.Show("Please set ""Program Logging"" in ""Options"" before attempting to view the program log.", g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

#Region "Set priority type"
    ''' <summary>
    ''' SetPriority receives the strings that PlayerSettings stores. An unmatched string falls
    ''' through the Select and leaves the priority unchanged. A failure to change the priority class
    ''' is caught and logged.
    ''' </summary>
    Public Sub SetPriority(ByVal priority As String)
        Dim current_process As System.Diagnostics.Process
        Try
            current_process = System.Diagnostics.Process.GetCurrentProcess()

            Select Case priority
                Case "High"
                    current_process.PriorityClass = ProcessPriorityClass.High
                Case "Below Normal"
                    current_process.PriorityClass = ProcessPriorityClass.BelowNormal
                Case "Normal"
                    current_process.PriorityClass = ProcessPriorityClass.Normal
                Case "Above Normal"
                    current_process.PriorityClass = ProcessPriorityClass.AboveNormal
            End Select
        Catch ex As Exception
            LogError(g_ProgramName, "SetPriority", ex.Message)
        End Try
    End Sub

#End Region

#Region "Skin"
#End Region

End Module
