Imports System.IO

''' <summary>
''' Shared helpers that write to and clear the file at ProductErrorLog.
''' </summary>
Friend Class ErrorLog

#Region "ErrorLog Methods"

    ' Clears the error log
    Friend Shared Function ClearErrorLog() As Boolean

        Dim result As DialogResult

        ' Button2 makes No the default, so pressing Enter does not clear the log.
        result = MessageBox.Show("Are you sure you want to clear the error log file?", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        ' If no then exit
        If result = Windows.Forms.DialogResult.No Then
            Return False
        End If

        ' Make sure the error log file exists.
        If File.Exists(ProductErrorLog) Then

            ' Yes copies the log to LogsFolder\Error.bak and overwrites any earlier copy, so only
            ' the most recent previous log is kept.
            result = MessageBox.Show("Do you want to make a backup copy of the previous log?", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            ' Was the answer yes?
            If result = Windows.Forms.DialogResult.Yes Then

                ' Copy the file
                My.Computer.FileSystem.CopyFile(ProductErrorLog, LogsFolder & "\" & "Error.bak", True)

            End If
            ' Delete the file
            My.Computer.FileSystem.DeleteFile(ProductErrorLog)

            ' True only after the log was deleted. Exceptions from the copy or delete are not
            ' caught here and reach the caller.
            Return True

        End If

        ' False also when no log file existed, so nothing was cleared.
        Return False

    End Function

    ''' <summary>
    ''' Formats and logs an error to the error log file
    ''' </summary>
    ''' <param name="program">The name of the program</param>
    ''' <param name="section">The name of the module which failed</param>
    ''' <param name="message">The error message</param>
    Friend Shared Sub LogError(ByVal program As String, ByVal section As String, ByVal message As String)
        ' A null or empty message writes nothing and shows nothing.
        Dim sw As StreamWriter = Nothing

        ' Make sure we have something to log
        If String.IsNullOrEmpty(message) Then

            Exit Sub

        End If

        ' Each entry is long date, long time, program, module, message and a blank separator line,
        ' appended to any existing file.
        Try

            ' Open our log file and append to if it exists, or create a new file.
            sw = New StreamWriter(ProductErrorLog, True)

            ' Log the current date and time along with the error message
            sw.WriteLine(DateTime.Now.ToLongDateString())
            sw.WriteLine(DateTime.Now.ToLongTimeString())
            sw.WriteLine("Program : " & program)
            sw.WriteLine("Module: " & section)
            sw.WriteLine("Error Message: " & message)
            sw.WriteLine()

        Catch ex As Exception
            ' A write failure is only shown to the user. It is not rethrown, and the original
            ' message is lost.
            MessageBox.Show("Error writing to error log: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Close the file
            If sw IsNot Nothing Then
                ' Runs after a failed write too, releasing the file handle and flushing anything
                ' already buffered.
                sw.Close()
            End If

        End Try

    End Sub

#End Region

End Class
