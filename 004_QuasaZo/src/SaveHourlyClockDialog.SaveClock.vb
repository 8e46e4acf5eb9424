Option Compare Text

Partial Friend Class SaveHourlyClockDialog
   Inherits System.Windows.Forms.Form

#Region "Private Member Variables"

#End Region

#Region "Private Methods"

   ''' <summary>
   ''' Each call moves the progress bar on by one, so its Maximum must be at least the number of
   ''' clocks saved in one run, or setting Value throws.
   ''' </summary>
   Private Sub SaveClock(ByVal checkBoxName As String)
      _Count = (_Count + 1)
      ProgressBarSaveClocks.Value = _Count
      ' The checkbox name, minus "CheckBox", becomes the file name, e.g. "CheckBox07" gives
      ' ClocksFolder\07.clk. String.Replace is case-sensitive even under Option Compare Text.
      Dim clockFileName As String = (ClocksFolder + ("\" _
                  + (checkBoxName.Replace("CheckBox", "") + ".clk")))
      If IO.File.Exists(clockFileName) Then
         ' Only one backup is kept per clock. The old .bak is deleted first because Rename fails
         ' when the target already exists.
         Dim backupFileName As String = (IO.Path.GetDirectoryName(clockFileName) + ("\" _
                     + (IO.Path.GetFileNameWithoutExtension(clockFileName) + ".bak")))
         ' delete any existing backup file first
         If IO.File.Exists(backupFileName) Then
            IO.File.Delete(backupFileName)
            ' backup orig file to bak file
            FileSystem.Rename(clockFileName, backupFileName)
         Else
            ' backup orig file to bak file
            FileSystem.Rename(clockFileName, backupFileName)
         End If
      End If
      ' By now any original has been renamed to .bak, so a failed write leaves only the backup.
      ' Returning here also leaves the header, file name and navigation flags at their old values.
      If Not (SaveHourlyFile(clockFileName)) Then
         MessageBox.Show((clockFileName _
                     + (" could not be saved." + vbCrLf _
                     + ("Check Clocks Folder setting, read-only attribute or hard drive" + vbCrLf _
                     + "Save Hourly Clock canceled."))), (CompanyInfo.g_DisplayProductTitle _
                     + " Manager"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
         ButtonSave.Enabled = False
         ButtonClose.Enabled = True
         Return
      End If
      ' The toolbar Save and Next/Back work on the clock saved last.
      LastFileOpened = clockFileName
      If IsFileDefaultClock(clockFileName) Then
         ' default clock
         _PreviousEnabled = False
         _NextEnabled = False
         _EditHeader = "Default.clk"
         ' Set Clocks instance so that the right thing happens when the Clocks page is displayed
         Clocks.CreateInstance.HourlyClockLoaded = False
         Clocks.CreateInstance.DefaultClockLoaded = True
         _FileName = "Default.clk"
      ElseIf (PrettyPrintClockFileName(clockFileName) <> "") Then
         ' standard hourly clock
         _PreviousEnabled = True
         _NextEnabled = True
         ' this assigns the actual file name or the Display Name from the settings file, if available
         _EditHeader = PrettyPrintClockFileName(clockFileName)
         ' Set Clocks instance so that the right thing happens when the Clocks page is displayed
         Clocks.CreateInstance.HourlyClockLoaded = True
         Clocks.CreateInstance.DefaultClockLoaded = False
         ' Hourly clocks store the full path.
         _FileName = clockFileName
      Else
         ' unknown clock file name => disable navigation.
         _PreviousEnabled = False
         _NextEnabled = False
         ' this sets it to the actual file name
         _EditHeader = IO.Path.GetFileName(clockFileName)
         Clocks.CreateInstance.HourlyClockLoaded = False
         Clocks.CreateInstance.DefaultClockLoaded = False
         ' Unknown files store only the bare name, not the full path.
         _FileName = IO.Path.GetFileName(clockFileName)
      End If
   End Sub

   Friend ReadOnly Property EditHeader() As String
      Get
         Return _EditHeader
      End Get
   End Property

   ''' <summary>
   ''' Text is split on LF and written with WriteLine, so "a" &amp; vbLf &amp; "b" becomes two
   ''' lines. Empty or Nothing text writes one blank line. Any existing file is overwritten.
   ''' </summary>
   Private Function SaveHourlyFile(ByVal fileName As String) As Boolean
      Dim writer As IO.StreamWriter = Nothing
      Dim index As Integer
      Dim stringArray As String()

      Try
         writer = New IO.StreamWriter(fileName)
         stringArray = Split(_EditText, vbLf)
         For index = 0 To (stringArray.Length - 1)
            writer.WriteLine(stringArray(index))
         Next

         writer.Flush()
         Return True
      Catch ex As Exception
         ErrorLog.LogError(" Manager", _
                        "SaveHourlyFile", ex.Message)
         ' Errors are logged and reported as False. The Finally block closes the writer on both
         ' paths.
         Return False
      Finally
         If writer IsNot Nothing Then
            writer.Close()
         End If
      End Try
   End Function


#End Region

#Region "Friend Properties"

   Friend ReadOnly Property NextEnabled() As Boolean
      Get
         Return _NextEnabled
      End Get

   End Property

   Friend ReadOnly Property PreviousEnabled() As Boolean
      Get
         Return _PreviousEnabled
      End Get

   End Property

   ''' <summary>
   ''' Must be set before SaveClock runs, because that is the text SaveHourlyFile writes.
   ''' </summary>
   Friend WriteOnly Property EditText() As String
      Set(ByVal Value As String)
         _EditText = Value
      End Set
   End Property

   Friend ReadOnly Property FileName() As String
      Get
         Return _FileName
      End Get

   End Property

#End Region

End Class
