' Backs up and restores the clock and category data to a browsed folder or to a removable drive,
' from a single shared panel. Radio buttons choose the mode and the target and write shared
' settings such as UseRemovableDrive, FormatBeforeBackup, BackupFolder and BackupDrive, and the
' main button reads them before calling Backup or Restore. Both of these copy the default clock
' file and the category file directly, then pass the Clocks folder to a ZipLibrary whose
' ZipComplete, ZipError and ZipProgress events set flags and move the progress bar. Initialize,
' run from Load or Clear, must come before any operation because it creates that ZipLibrary.
Imports System.IO

Friend Class BackupRestore

#Region "Class Members"

    ''' <summary>
    ''' The single shared panel handed out by CreateInstance. Clear and ResizePanel do nothing until
    ''' it has been created.
    ''' </summary>
    Private Shared PanelInstance As BackupRestore
    ''' <summary>
    ''' True while the Backup radio button is selected and False for Restore. It is set by the two
    ''' mode handlers.
    ''' </summary>
    Private _Backup As Boolean = True
    Private _BackupPath As String
    Private _RestorePath As String
    ''' <summary>
    ''' Because this is a WithEvents field, each assignment in Initialize detaches the handlers
    ''' below from the old instance and attaches them to the new one.
    ''' </summary>
    Private WithEvents _Zip As ZipLibrary
    ''' <summary>
    ''' Set by the ZipComplete and ZipError handlers and polled by Backup's wait loop. Backup and
    ''' Restore reset both flags before they start.
    ''' </summary>
    Private _ZipComplete As Boolean
    Private _ZipError As Boolean
    ''' <summary>
    ''' Chooses the wording of the zip error message: True during Restore and False during Backup.
    ''' </summary>
    Private _Unzip As Boolean

#End Region

#Region "Framework"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Interface"

    ''' <summary>
    ''' Creates the panel lazily on the first call and returns that same instance on every later
    ''' call.
    ''' </summary>
    Public Shared Function CreateInstance() As BackupRestore
        If PanelInstance Is Nothing Then
            PanelInstance = New BackupRestore
        End If
        Return PanelInstance
    End Function

    ''' <summary>
    ''' Returns the existing panel to its defaults through Initialize, which also rebuilds the drive
    ''' list and creates a fresh ZipLibrary.
    ''' </summary>
    Public Shared Sub Clear()
        If PanelInstance Is Nothing Then
            Exit Sub
        Else
            PanelInstance.Initialize()
        End If
    End Sub

    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If PanelInstance Is Nothing Then
            Exit Sub
        Else
            ' Makes the panel fill the host control's current width and height.
            PanelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

#End Region

#Region "Event Handlers"

    Private Sub BackupRestore_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'Release any pending events
        Application.DoEvents()

        ' Running Initialize on Load gives the first display a ZipLibrary, a drive list and
        ' controls that match the saved settings.
        Initialize()


    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonBrowse.Click
        'Browse for backup folder
        FolderBrowserDialog1.Description = "Browse for Backup/Restore Folder"
        ' The dialog opens at the current folder. Only OK stores the new folder, and the text box
        ' shows it shortened to 70 characters.
        FolderBrowserDialog1.SelectedPath = BackupFolder
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            BackupFolder = FolderBrowserDialog1.SelectedPath
            TextBoxFolder.Text = PathShortener(BackupFolder, 70)
        End If
    End Sub

    Private Sub ButtonBackupRestore_Click(ByVal sender As Object, ByVal e As EventArgs) _
    Handles ButtonBackupRestore.Click

        ' The caption is "&Backup" or "&Restore", set by the mode radio buttons; Contains matches
        ' it despite the mnemonic ampersand. Only a restore asks for confirmation, since it
        ' overwrites the live files.
        If ButtonBackupRestore.Text.Contains("Restore") Then
            If MessageBox.Show("Warning: all existing information will be overwritten. Do you wish to continue?", _
                                    g_DisplayProductTitle & " Manager", _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
        End If

        ' Kept disabled until the operation returns, so the DoEvents calls inside Backup and
        ' Restore cannot start a second run from this button.
        ButtonBackupRestore.Enabled = False

        'Set backup and restore path
        If UseRemovableDrive Then
            ' Both paths get the same location: the drive root, such as "E:\", or the browsed
            ' folder.
            _BackupPath = BackupDrive
            _RestorePath = BackupDrive
        Else
            _BackupPath = BackupFolder
            _RestorePath = BackupFolder
        End If

        'Perform Backup
        If ButtonBackupRestore.Text.Contains("Backup") Then
            ' A backup needs both source files to exist. TimerResults later clears the message
            ' that is written here.
            If IsBackupPossible() Then
                If Backup(_BackupPath) Then
                    LabelResults.Text = "Backup compelted sucessfully."
                    TimerResults.Start()
                Else
                    LabelResults.Text = "Backup was unsucessful."
                    TimerResults.Start()
                End If
            Else
                LabelResults.Text = "Backup is not possible. Clock and/or Category files do not exist."
                TimerResults.Start()
            End If
        Else

            'It's a restore
            If ButtonBackupRestore.Text.Contains("Restore") Then
                ' A restore needs both Default.clk and Categories.xml at the source location.
                If IsRestorePossible(_RestorePath) Then
                    If Restore(_RestorePath) Then
                        LabelResults.Text = "Restore completed sucessfully."
                        TimerResults.Start()
                    Else
                        LabelResults.Text = "Restore was unsucessful."
                        TimerResults.Start()
                    End If
                Else
                    LabelResults.Text = "Restore is not possible. Clock and/or Category files do not exist."
                End If
            End If

        End If


        ButtonBackupRestore.Enabled = True


    End Sub

    Private Sub ButtonRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRefresh.Click
        ButtonRefresh.Enabled = False
        ' Drive enumeration is bracketed by AllowExit(False) and AllowExit(True).
        GlobalMethods.AllowExit(False)

        'Clear the drop list
        ComboBoxRemovableDrive.Items.Clear()

        'Get removavle drives
        Dim drives As DriveInfo()
        Dim drive As DriveInfo
        Dim d As Integer

        drives = DriveInfo.GetDrives
        For Each drive In drives
            ' Lists only removable drives that are ready, as name plus volume label, for example
            ' "E:\ USBSTICK".
            If drive.DriveType = DriveType.Removable And drive.IsReady Then
                ComboBoxRemovableDrive.Items.Add(drive.Name & " " & drive.VolumeLabel)
            End If
        Next

        GlobalMethods.AllowExit(True)

        'Set the selected index in the drop list
        For d = 0 To ComboBoxRemovableDrive.Items.Count - 1
            ' Reselects the entry that starts with the saved BackupDrive. The loop does not stop
            ' at a match, so the last match wins.
            If ComboBoxRemovableDrive.Items(d).ToString.StartsWith(BackupDrive) Then
                ComboBoxRemovableDrive.SelectedIndex = d
            End If
        Next

        ButtonRefresh.Enabled = True
    End Sub

    Private Sub CheckBoxFormatDrive_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles CheckBoxFormatDrive.CheckedChanged
        'Set formatting before backup
        If CheckBoxFormatDrive.Checked Then
            ' Backup reads this setting only when the removable drive is the target.
            FormatBeforeBackup = True
        Else
            FormatBeforeBackup = False
        End If
    End Sub

    Private Sub ComboBoxRemovableDrive_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles ComboBoxRemovableDrive.SelectedIndexChanged
        'Set backup drive
        Dim drive As String = ComboBoxRemovableDrive.Items(ComboBoxRemovableDrive.SelectedIndex).ToString
        ' DriveInfo.Name is a root such as "E:\", so "E:\ USBSTICK" becomes "E:\", the form that
        ' IsDriveReady and FormatDrive take.
        drive = drive.Substring(0, 3) 'The first three characters are the drive letter.
        BackupDrive = drive
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being cleared and for the one being set. The Checked
    ''' test lets only the newly selected button act.
    ''' </summary>
    Private Sub RadioButtonBackup_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles RadioButtonBackup.CheckedChanged
        'Set controls for backup
        If RadioButtonBackup.Checked Then
            _Backup = True
            ButtonBackupRestore.Text = "&Backup"
            TextBoxFolder.Text = PathShortener(BackupFolder, 70)

            Dim index As Integer
            For index = 0 To ComboBoxRemovableDrive.Items.Count - 1
                ' Keeps the saved drive selected when the mode changes.
                If ComboBoxRemovableDrive.Items(index).ToString.Contains(BackupDrive) Then
                    ComboBoxRemovableDrive.SelectedIndex = index
                End If
            Next

            ' Formatting is offered only for backup; the restore handler disables it.
            CheckBoxFormatDrive.Enabled = True


        End If
    End Sub

    Private Sub RadioButtonRestore_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles RadioButtonRestore.CheckedChanged
        'Set controls for restore
        If RadioButtonRestore.Checked Then
            _Backup = False
            ButtonBackupRestore.Text = "&Restore"
            TextBoxFolder.Text = PathShortener(BackupFolder, 70)

            Dim index As Integer
            For index = 0 To ComboBoxRemovableDrive.Items.Count - 1
                If ComboBoxRemovableDrive.Items(index).ToString.Contains(BackupDrive) Then
                    ComboBoxRemovableDrive.SelectedIndex = index
                End If
            Next

            CheckBoxFormatDrive.Enabled = False


        End If
    End Sub

    ''' <summary>
    ''' SetControlsForRemovableDrive sets Checked on both radio buttons, which re-enters these
    ''' handlers. The recursion stops because setting Checked to its current value raises no event.
    ''' </summary>
    Private Sub RadioButtonRemovableDrive_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles RadioButtonRemovableDrive.CheckedChanged
        If RadioButtonRemovableDrive.Checked Then
            SetControlsForRemovableDrive(True)
            UseRemovableDrive = True
        End If
    End Sub

    Private Sub RadioButtonFolder_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles RadioButtonFolder.CheckedChanged
        If RadioButtonFolder.Checked Then
            SetControlsForRemovableDrive(False)
            UseRemovableDrive = False
        End If
    End Sub

    ''' <summary>
    ''' One-shot: clears the results and progress display and then stops itself, so each Start
    ''' produces a single clear.
    ''' </summary>
    Private Sub TimerResults_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerResults.Tick
        LabelResults.Text = ""
        LabelProgress.Text = ""
        ProgressBarBackupRestore.Value = 0
        TimerResults.Stop()
    End Sub

    Private Sub _Zip_ZipComplete(ByVal sender As Object, ByVal e As ZipCompleteEventArgs) _
    Handles _Zip.ZipComplete

        ' Setting this flag ends the wait loop in Backup.
        _ZipComplete = e.Complete

    End Sub

    Private Sub _Zip_ZipError(ByVal sender As Object, ByVal e As ZipErrorEventArgs) _
    Handles _Zip.ZipError

        ' An error also ends Backup's wait loop and makes Backup and Restore return False. _Unzip
        ' picks which operation the message names.
        _ZipError = e.ZipError

        If _ZipError Then
            Dim errorMessage As String

            If _Unzip Then
                errorMessage = "Unable to unzip Clocks.zip. Error message: "
            Else
                errorMessage = "Unable to zip Clock files. Error Message: "
            End If

            MessageBox.Show(errorMessage & e.Message, g_DisplayProductTitle & " Manager", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub _Zip_ZipProgress(ByVal sender As Object, ByVal e As ZipProgressEventArgs) _
    Handles _Zip.ZipProgress

        'Update the progress bar
        ProgressBarBackupRestore.Maximum = e.MaxCount + 2
        ProgressBarBackupRestore.Value = e.Count + 2

    End Sub


#End Region

#Region "Class Methods"


    ''' <summary>
    ''' Brings the panel back to its defaults. Control setup runs before the drive list is rebuilt,
    ''' so the mode and target handlers fire against the old list.
    ''' </summary>
    Private Sub Initialize()

        'Populate compression object
        _Zip = New ZipLibrary

        _ZipComplete = False
        _ZipError = False

        ' Checking this raises RadioButtonBackup_CheckedChanged, which sets _Backup and the
        ' caption "&Backup".
        RadioButtonBackup.Checked = True

        CheckBoxFormatDrive.Checked = FormatBeforeBackup
        ' Matches the radio buttons and enabled controls to the saved UseRemovableDrive setting.
        If UseRemovableDrive Then
            SetControlsForRemovableDrive(True)
        Else
            SetControlsForRemovableDrive(False)
        End If

        'Set Folder
        TextBoxFolder.Text = PathShortener(BackupFolder, 70)

        GlobalMethods.AllowExit(False)

        'Clear the drop list
        ComboBoxRemovableDrive.Items.Clear()

        'Get removavle drives
        Dim drives As DriveInfo()
        Dim drive As DriveInfo
        Dim d As Integer

        ' Same enumeration and reselection as ButtonRefresh_Click.
        drives = DriveInfo.GetDrives
        For Each drive In drives
            If drive.DriveType = DriveType.Removable And drive.IsReady Then
                ComboBoxRemovableDrive.Items.Add(drive.Name & " " & drive.VolumeLabel)
            End If
        Next

        GlobalMethods.AllowExit(True)

        'Set the selected index in the drop list
        For d = 0 To ComboBoxRemovableDrive.Items.Count - 1
            If ComboBoxRemovableDrive.Items(d).ToString.StartsWith(BackupDrive) Then
                ComboBoxRemovableDrive.SelectedIndex = d
            End If
        Next

    End Sub

    ''' <summary>
    ''' True enables the drive list, format option and refresh button. False enables the folder text
    ''' box and browse button, and the radio buttons are set to match.
    ''' </summary>
    Private Sub SetControlsForRemovableDrive(ByVal value As Boolean)
        RadioButtonRemovableDrive.Checked = value
        RadioButtonFolder.Checked = Not value
        ComboBoxRemovableDrive.Enabled = value
        CheckBoxFormatDrive.Enabled = value
        TextBoxFolder.Enabled = Not value
        ButtonBrowse.Enabled = Not value
        ButtonRefresh.Enabled = value
    End Sub

    ''' <summary>
    ''' Returns True only when both file copies finish and the zip reports completion without an
    ''' error. The listed file and path exceptions become False, and any other exception type
    ''' propagates to the click handler.
    ''' </summary>
    Private Function Backup(ByVal backupPath As String) As Boolean

        Try

            _ZipComplete = False
            _Unzip = False
            _ZipError = False

            'Initialize progress bar
            ProgressBarBackupRestore.Value = 0

            'Make sure we have a removable drive or path
            If UseRemovableDrive Then
                ' A drive that is not ready, or a folder that is missing, fails before anything is
                ' formatted or copied.
                If Not IsDriveReady(backupPath) Then
                    Return False
                End If
            Else
                If Not Directory.Exists(backupPath) Then
                    Return False
                End If
            End If

            'Format the drive if necessary
            If UseRemovableDrive And FormatBeforeBackup Then

                Dim FormatError As String = FormatDrive(backupPath)

                ' FormatDrive returns text only on failure. That text is shown and the backup
                ' stops before any copy.
                If Not String.IsNullOrEmpty(FormatError) Then
                    LabelResults.Text = FormatError
                    Return False
                End If
            End If

            'Append a backslash if necessary
            If Not backupPath.EndsWith("\") Then backupPath &= "\"

            'Get the number of clk files in the Clocks folder
            Dim ClocksDirInfo As New DirectoryInfo(ClocksFolder)
            ' Sets the bar range. For example, 5 .clk files give Maximum 7: the two direct copies
            ' fill 2 steps and ZipProgress fills the rest.
            Dim clkCount As Integer = ClocksDirInfo.GetFiles("*.clk").Count

            'Set the progress bar maximum
            ProgressBarBackupRestore.Maximum = clkCount + 2

            'Copy over the default.clk
            LabelProgress.Text = "Backing up default.clk"
            Application.DoEvents()
            ' The copy overwrites any existing file and keeps the source file name at the target.
            My.Computer.FileSystem.CopyFile(DefaultClockFile, backupPath & Path.GetFileName(DefaultClockFile), True)
            ProgressBarBackupRestore.Value += 1

            'Copy over Ctegories.xml
            LabelProgress.Text = "Backing up categories.xml"
            Application.DoEvents()

            My.Computer.FileSystem.CopyFile(CategoryFile, backupPath & Path.GetFileName(CategoryFile), True)
            ProgressBarBackupRestore.Value += 1

            'Zip the clocks folder
            LabelProgress.Text = "Backing up clock files."
            Application.DoEvents()
            ' Starts compression of the Clocks folder. Completion and errors arrive only through
            ' the ZipComplete and ZipError events.
            _Zip.ZipFiles(ClocksFolder, backupPath & "\" & "Clocks.zip", "", False)

            ' Polls the two flags. DoEvents keeps the form painting and lets queued events run
            ' while it waits.
            While Not _ZipComplete And Not _ZipError
                'do nothing, just wait
                Application.DoEvents()
            End While

            ' True unless ZipError reported an error.
            Return Not _ZipError

        Catch ex As NotSupportedException
            Return False
        Catch ex As PathTooLongException
            Return False
        Catch ex As FileNotFoundException
            Return False
        Catch ex As IOException
            Return False
        Catch ex As UnauthorizedAccessException
            Return False
        Catch ex As ArgumentException
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Copies the two data files back over the live ones and replaces the clock files from
    ''' Clocks.zip if it is present. It then reloads the categories, and returns False on a load
    ''' failure, a caught exception or a reported zip error.
    ''' </summary>
    Private Function Restore(ByVal restorePath As String) As Boolean

        Dim clk As FileInfo

        Try

            _ZipComplete = False
            _Unzip = True
            _ZipError = False

            'Initialize progress bar
            ProgressBarBackupRestore.Value = 0

            'Make sure we have a removable drive or path
            If UseRemovableDrive Then
                If Not IsDriveReady(restorePath) Then
                    Return False
                End If
            Else
                If Not Directory.Exists(restorePath) Then
                    Return False
                End If
            End If

            'Append a backslash if necessary
            If Not restorePath.EndsWith("\") Then restorePath &= "\"

            ' Two steps cover the two file copies. ZipProgress may reset the range during the
            ' unzip.
            ProgressBarBackupRestore.Maximum = 2

            'Restore the default.clk
            LabelProgress.Text = "Restoring default.clk"
            Application.DoEvents()
            ' Restores over the live default clock file under the same file name, overwriting it.
            My.Computer.FileSystem.CopyFile(restorePath & Path.GetFileName(DefaultClockFile), DefaultClockFile, True)
            ProgressBarBackupRestore.Value += 1

            'Restore Categories.xml
            LabelProgress.Text = "Restoring up categories.xml"
            Application.DoEvents()
            My.Computer.FileSystem.CopyFile(restorePath & Path.GetFileName(CategoryFile), CategoryFile, True)

            ProgressBarBackupRestore.Value += 1

            'Delete existing clk files
            Dim ClocksDirInfo As New DirectoryInfo(ClocksFolder)
            ' Every existing clock file is deleted before the unzip. If Clocks.zip is absent, the
            ' existing clock files are kept.
            If File.Exists(restorePath & "Clocks.zip") Then
                For Each clk In ClocksDirInfo.GetFiles("*.clk")
                    LabelProgress.Text = "Deleting existing clock file " & clk.Name
                    My.Computer.FileSystem.DeleteFile(clk.FullName)
                    Application.DoEvents()
                Next
            End If


            'Unzip the clocks file
            If File.Exists(restorePath & "Clocks.zip") Then
                LabelProgress.Text = "Restoring clock files."
                Application.DoEvents()
                ' Extracts the archive into ClocksFolder, which was emptied of .clk files just
                ' before.
                _Zip.UnzipFiles(restorePath & "Clocks.zip", ClocksFolder, "", False)
            End If

            'Fill the progress bar
            ProgressBarBackupRestore.Value = ProgressBarBackupRestore.Maximum

            'Reload categories
            If Not LoadCategories() Then
                ' The restored category file is reloaded. If that fails, a warning is shown and
                ' the restore counts as unsuccessful.
                MessageBox.Show("Warning: Unable to load Categories.", g_DisplayProductTitle & " Manager", _
                                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If


            ' True unless ZipError reported an error by this point.
            Return Not _ZipError

        Catch ex As NotSupportedException
            Return False
        Catch ex As PathTooLongException
            Return False
        Catch ex As FileNotFoundException
            Return False
        Catch ex As IOException
            Return False
        Catch ex As UnauthorizedAccessException
            Return False
        Catch ex As ArgumentException
            Return False
        End Try

    End Function

    Private Shared Function IsDriveReady(ByVal drive As String) As Boolean
        ' Takes a root such as "E:\". An invalid drive string makes the DriveInfo constructor
        ' throw ArgumentException, which Backup and Restore catch.
        Dim di As DriveInfo = New DriveInfo(drive)
        If di.IsReady Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function FormatDrive(ByVal drive As String) As String

        If Not IsDriveReady(drive) Then
            Return "Unable to access disk in Drive " & drive & "."
        End If

        ' Turns the drive root into a zero-based drive number. For example, "E:\" becomes "E", and
        ' 69 - 65 = 4.
        Dim DriveNumber As Integer = Asc(drive.Replace(":\", "")) - Asc("A")

        ' Handle, the panel's window handle, is passed to the shell format call as its owner.
        Dim iFormatType As Integer = NativeMethods.SHFormatDrive(Handle, DriveNumber, 0, 1)

        ' Any non-negative result counts as success and returns no message. The values -1, -2 and
        ' -3 each map to a specific message.
        Select Case iFormatType
            Case Is >= 0
                Return ""
            Case -1
                Return "Format was attempted, but did not complete successfully."
            Case -2
                Return "Format was cancelled."
            Case -3
                Return "Drive cannot be formatted."
            Case Else
                Return "An unknow error occurred."
        End Select

    End Function

    Private Shared Function IsBackupPossible() As Boolean
        ' Checks that the live default clock file and category file exist before copying from
        ' them.
        If File.Exists(DefaultClockFile) And File.Exists(CategoryFile) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Shared Function IsRestorePossible(ByVal path As String) As Boolean
        ' Appends "\Default.clk" and "\Categories.xml" to the given path and requires both files
        ' to exist.
        If File.Exists(path & "\Default.clk") And File.Exists(path & "\Categories.xml") Then
            Return True
        Else
            Return False
        End If
    End Function


#End Region

End Class
