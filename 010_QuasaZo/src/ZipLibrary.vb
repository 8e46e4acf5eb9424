Option Strict On
Option Explicit On
Option Infer Off

Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Zips the files of a folder and unzips them again. Each call ends with exactly one ZipComplete
''' or ZipError event, and raises ZipProgress after each file. Password-protected archives are
''' not supported.
''' </summary>
Public Class ZipLibrary

    ''' <summary>
    ''' Each event is raised on the caller's thread before ZipFiles or UnzipFiles returns, so
    ''' handlers run inside the call.
    ''' </summary>
    Public Event ZipComplete As EventHandler(Of ZipCompleteEventArgs)
    Public Event ZipError As EventHandler(Of ZipErrorEventArgs)
    Public Event ZipProgress As EventHandler(Of ZipProgressEventArgs)

    ''' <summary>Writes the files of sourceFolder (and of its subfolders when asked) into zipFile, replacing it.</summary>
    Public Sub ZipFiles(ByVal sourceFolder As String, ByVal zipFile As String, ByVal password As String, ByVal includeSubfolders As Boolean)
        Try
            ' A non-empty password ends the call at once with ZipError, before any file is read or
            ' written. Nothing and an empty string are both accepted as no password.
            If Not String.IsNullOrEmpty(password) Then Throw New NotSupportedException("Password-protected archives are not supported.")
            ' The root gets exactly one trailing separator, so cutting root.Length characters
            ' leaves the relative path. On Windows, with sourceFolder C:\Music or C:\Music\, the
            ' file C:\Music\Jazz\a.mp3 becomes the entry Jazz/a.mp3.
            Dim root As String = Path.GetFullPath(sourceFolder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim files As String() = Directory.GetFiles(root, "*", If(includeSubfolders, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
            ' Create mode will not open an existing file, so the old archive is deleted first, and
            ' it stays gone even when zipping fails later.
            If File.Exists(zipFile) Then File.Delete(zipFile)
            Using archive As ZipArchive = System.IO.Compression.ZipFile.Open(zipFile, ZipArchiveMode.Create)
                For i As Integer = 0 To files.Length - 1
                    archive.CreateEntryFromFile(files(i), files(i).Substring(root.Length).Replace(Path.DirectorySeparatorChar, "/"c))
                    ' Count runs from 1 to the number of files, so three files give 1 of 3, 2 of 3
                    ' and 3 of 3. An empty folder raises no progress and still completes with an
                    ' empty archive.
                    RaiseEvent ZipProgress(Me, New ZipProgressEventArgs(files.Length, i + 1))
                Next
            End Using
        Catch ex As Exception
            RaiseEvent ZipError(Me, New ZipErrorEventArgs(True, ex.Message))
            ' Returning here skips ZipComplete, so each call raises exactly one of ZipError and
            ' ZipComplete. The flag passed is always True.
            Return
        End Try
        RaiseEvent ZipComplete(Me, New ZipCompleteEventArgs(True))
    End Sub

    ''' <summary>Writes the entries of zipFile into targetFolder; an existing file is replaced only when overwrite is True.</summary>
    Public Sub UnzipFiles(ByVal zipFile As String, ByVal targetFolder As String, ByVal password As String, ByVal overwrite As Boolean)
        Try
            If Not String.IsNullOrEmpty(password) Then Throw New NotSupportedException("Password-protected archives are not supported.")
            Using archive As ZipArchive = System.IO.Compression.ZipFile.OpenRead(zipFile)
                ' Entries with an empty Name are folder entries and are skipped, so empty folders
                ' in the archive are not recreated. The folders that hold files come from the
                ' CreateDirectory below.
                Dim files As List(Of ZipArchiveEntry) = archive.Entries.Where(Function(entry) entry.Name <> "").ToList()
                For i As Integer = 0 To files.Count - 1
                    Dim target As String = Path.Combine(targetFolder, files(i).FullName.Replace("/"c, Path.DirectorySeparatorChar))
                    Directory.CreateDirectory(Path.GetDirectoryName(target))
                    ' With overwrite False, an existing target makes ExtractToFile throw. The loop
                    ' stops there through ZipError, and the files already extracted stay in place.
                    files(i).ExtractToFile(target, overwrite)
                    ' Progress counts only file entries, so its total can be lower than the
                    ' archive's entry count.
                    RaiseEvent ZipProgress(Me, New ZipProgressEventArgs(files.Count, i + 1))
                Next
            End Using
        Catch ex As Exception
            RaiseEvent ZipError(Me, New ZipErrorEventArgs(True, ex.Message))
            Return
        End Try
        RaiseEvent ZipComplete(Me, New ZipCompleteEventArgs(True))
    End Sub

End Class

Public Class ZipCompleteEventArgs
    Inherits EventArgs

    Private ReadOnly _Complete As Boolean

    Public Sub New(ByVal complete As Boolean)
        _Complete = complete
    End Sub

    Public ReadOnly Property Complete() As Boolean
        Get
            Return _Complete
        End Get
    End Property

End Class

Public Class ZipErrorEventArgs
    Inherits EventArgs

    Private ReadOnly _ZipError As Boolean
    Private ReadOnly _Message As String

    Public Sub New(ByVal zipError As Boolean, ByVal message As String)
        _ZipError = zipError
        _Message = message
    End Sub

    Public ReadOnly Property ZipError() As Boolean
        Get
            Return _ZipError
        End Get
    End Property

    Public ReadOnly Property Message() As String
        Get
            Return _Message
        End Get
    End Property

End Class

Public Class ZipProgressEventArgs
    Inherits EventArgs

    Private ReadOnly _MaxCount As Integer
    Private ReadOnly _Count As Integer

    ''' <summary>
    ''' count is the number of files done so far, starting at 1, and maxCount is the total for the
    ''' call.
    ''' </summary>
    Public Sub New(ByVal maxCount As Integer, ByVal count As Integer)
        _MaxCount = maxCount
        _Count = count
    End Sub

    Public ReadOnly Property MaxCount() As Integer
        Get
            Return _MaxCount
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return _Count
        End Get
    End Property

End Class
