Option Strict On
Option Explicit On
Option Infer Off

Imports System.Text

''' <summary>
''' The shell calls the Manager makes (category icons, path shortening, formatting the backup
''' drive), answered by the shell replacement in stubs/ (ShellCalls).
''' </summary>
Module NativeMethods

    Public Function ExtractIconEx(ByVal lpszFile As String, ByVal nIconIndex As Integer, ByRef phiconLarge As IntPtr, ByRef phiconSmall As IntPtr, ByVal nIcons As Integer) As Integer
        Return ShellCalls.ExtractIconEx(lpszFile, nIconIndex, phiconLarge, phiconSmall, nIcons)
    End Function

    Public Function DestroyIcon(ByVal hIcon As IntPtr) As Integer
        Return ShellCalls.DestroyIcon(hIcon)
    End Function

    Public Function PathCompactPathEx(ByVal pszOut As StringBuilder, ByVal pszSrc As String, ByVal cchMax As Integer, ByVal dwFlags As Integer) As Boolean
        Return ShellCalls.PathCompactPathEx(pszOut, pszSrc, cchMax, dwFlags)
    End Function

    Public Function SHFormatDrive(ByVal hwnd As IntPtr, ByVal drive As Integer, ByVal fmtID As Integer, ByVal options As Integer) As Integer
        Return ShellCalls.SHFormatDrive(hwnd, drive, fmtID, options)
    End Function

End Module
