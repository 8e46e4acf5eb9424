' Manages the error log file at g_Location.ProductErrorLog: LogError appends timestamped records,
' and ClearErrorLog deletes the file after confirmation, optionally backing it up first. Both
' report their own I/O failures in message boxes, and their captions use g_DisplayProductTitle,
' which SetCompany must have set.
Imports System.IO

Module ErrorLog
    ''' <summary>
    ''' Returns True only when the log existed and was deleted. Answering No, a missing log file or
    ''' a caught delete error all end in False. The first prompt defaults to No and the backup
    ''' prompt to Yes.
    ''' </summary>
    Public Function ClearErrorLog() As Boolean
        Dim result As DialogResult
        Dim errorMessage As String = ""
        result = MessageBox.Show( _
          "Are you sure you want to clear the error log file?", _
          g_DisplayProductTitle & g_Manager, _
          MessageBoxButtons.YesNo, _
          MessageBoxIcon.Question, _
          MessageBoxDefaultButton.Button2)
        If result = DialogResult.No Then
            Return False
        End If
        If File.Exists(g_Location.ProductErrorLog) Then
            result = MessageBox.Show( _
          "Do you want to make a backup copy of the " _
          & "previous log?", _
          g_DisplayProductTitle & g_Manager, _
          MessageBoxButtons.YesNo, _
          MessageBoxIcon.Question, _
          MessageBoxDefaultButton.Button1)
            If result = DialogResult.Yes Then
                ' Overwrites any earlier Error.bak in the logs folder, so only the latest backup
                ' is kept.
                My.Computer.FileSystem.CopyFile( _
                  g_Location.ProductErrorLog, _
                  g_Location.LogsFolder & "\Error.bak", _
                  True)
            End If
            Try
                If File.Exists(g_Location.ProductErrorLog) Then
                    My.Computer.FileSystem.DeleteFile( _
                      g_Location.ProductErrorLog)
                End If
                ' Finally still runs after this Return, but errorMessage is empty on success, so
                ' no dialog appears and True stands.
                Return True
            Catch ex As ArgumentNullException
                errorMessage = ex.Message
            Catch ex As PathTooLongException
                errorMessage = ex.Message
            Catch ex As NotSupportedException
                errorMessage = ex.Message
            Catch ex As FileNotFoundException
                errorMessage = ex.Message
            Catch ex As IOException
                errorMessage = ex.Message
            Catch ex As Security.SecurityException
                errorMessage = ex.Message
            Catch ex As UnauthorizedAccessException
                errorMessage = ex.Message
            Finally
                If Not String.IsNullOrEmpty(errorMessage) Then
                    MessageBox.Show("Unable to delete error log. " _
                      & "Additional information: " & errorMessage, _
                      g_DisplayProductTitle & " Player", _
                      MessageBoxButtons.OK, _
                      MessageBoxIcon.Error)
                    ' Assigning to the function name sets the return value to False, which End
                    ' Function then returns.
                    ClearErrorLog = False
                End If
            End Try
        End If
    End Function
    ''' <summary>
    ''' Each call appends one record: long date, long time, program, module and message, then a
    ''' blank separator line. A null or empty message writes nothing.
    ''' </summary>
    Public Sub LogError(ByVal program As String, _
    ByVal section As String, ByVal message As String)
        Dim errorWriter As StreamWriter = Nothing
        Dim errorMessage As String = ""
        If Not String.IsNullOrEmpty(message) Then
            Try
                ' Append mode creates a missing file and keeps earlier records.
                errorWriter = New StreamWriter _
                  (g_Location.ProductErrorLog, True)
                errorWriter.WriteLine(Date.Now.ToLongDateString())
                errorWriter.WriteLine(Date.Now.ToLongTimeString())
                errorWriter.WriteLine("Program : " & program)
                errorWriter.WriteLine("Module: " & section)
                errorWriter.WriteLine("Message: " & message)
                errorWriter.WriteLine()
            Catch ex As IOException
                errorMessage = ex.Message
            Catch ex As ObjectDisposedException
                errorMessage = ex.Message
            Finally
                ' Runs on success and after any exception; types other than the two caught here
                ' still pass to the caller after the writer is closed.
                If errorWriter IsNot Nothing _
                Then errorWriter.Close()
                If Not String.IsNullOrEmpty(errorMessage) Then
                    MessageBox.Show("Error writing to error log: " _
                      & errorMessage, _
                      g_DisplayProductTitle & g_Manager, _
                      MessageBoxButtons.OK, _
                      MessageBoxIcon.Error)
                End If
            End Try
        End If
    End Sub
End Module
