' Main does the one-time setup in order: registry descriptions, branding, assembly info, the
' g_CommonFolders path set, then registry keys and values. SetCompany must come before the message
' boxes, which use g_DisplayProductTitle as their caption. InitApp must come before path building,
' which reads g_Company and g_Product. Any exception skips the remaining steps and is reported in
' a single error box.
Imports System.Windows.Forms

Module Program

    Sub Main()
        Try
            Dim result As Boolean
            Dim tempDir As String

            SetRegistryDescriptions()
            SetCompany()
            InitApp()

            tempDir = System.Environment.ExpandEnvironmentVariables("%TEMP%")
            g_AppDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
            g_CommonAppDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
            g_ProgramFiles = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)

            ' Paths are only composed as strings here. With company C and product P, Product
            ' becomes <AppData>\C\P and ProgramLog becomes <AppData>\C\P\Logs\Program.log. The
            ' Celsius, Fahrenheit, Time12 and Time24 folders go under the machine-wide
            ' CommonApplicationData instead.
            With g_CommonFolders
                .AppDataFolder = g_AppDataFolder
                .CommonAppDataFolder = g_CommonAppDataFolder
                .Company = g_AppDataFolder & "\" & g_Company
                .Product = .Company & "\" & g_Product
                .Backup = .Product & "\" & "Backup"
                .Celsius = g_CommonAppDataFolder & "\" & g_Company & "\" & g_Product & "\" & "Celsius"
                .Clocks = .Product & "\" & "Clocks"
                .DefaultClockFile = .Product & "\" & "Default.clk"
                .Fahrenheit = g_CommonAppDataFolder & "\" & g_Company & "\" & g_Product & "\" & "Fahrenheit"
                .Logs = .Product & "\" & "Logs"
                .Playlists = .Product & "\" & "Playlists"
                .ProgramFiles = g_ProgramFiles
                .ProgramLog = .Logs & "\" & "Program.log"
                .ProductErrorLog = .Logs & "\" & "Error.log"
                .RDS = .Product & "\" & "RDS"
                .Reports = .Product & "\" & "Reports"
                .Restore = .Product & "\" & "Restore"
                .Temp = tempDir
                .Time12 = g_CommonAppDataFolder & "\" & g_Company & "\" & g_Product & "\" & "Time12"
                .Time24 = g_CommonAppDataFolder & "\" & g_Company & "\" & g_Product & "\" & "Time24"
            End With

            ' A failed key creation is only reported; value creation is still attempted.
            result = CreateRegKeys()
            If result = False Then
                MessageBox.Show("Unable to create registry keys.", g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            result = CreateRegValues()
            If result = False Then
                MessageBox.Show("Unable to create registry values.", g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show("Main: " & ex.Message, g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Module
