''' <summary>
''' The shell calls the player makes (category icons, path shortening), handed to the shell
''' replacement in stubs/ShellCalls.vb.
''' </summary>
Module NativeMethods

    ''' <summary>
    ''' Index -1 with zero pointers returns the icon count. nIcons 1 extracts the large and small
    ''' pair for one index.
    ''' </summary>
    Public Function ExtractIconEx(ByVal lpszFile As String, ByVal nIconIndex As Integer, ByRef phiconLarge As IntPtr, ByRef phiconSmall As IntPtr, ByVal nIcons As Integer) As Integer
        Return ShellCalls.ExtractIconEx(lpszFile, nIconIndex, phiconLarge, phiconSmall, nIcons)
    End Function

    ''' <summary>
    ''' Returns zero on failure.
    ''' </summary>
    Public Function DestroyIcon(ByVal hIcon As IntPtr) As Integer
        Return ShellCalls.DestroyIcon(hIcon)
    End Function

    Public Function GetWindowDC(ByVal hWnd As Integer) As IntPtr
        Return ShellCalls.GetWindowDC(New IntPtr(hWnd))
    End Function

    Public Function PathCompactPath(ByVal hDC As IntPtr, ByVal lpszPath As System.Text.StringBuilder, ByVal dx As Integer) As Boolean
        Return ShellCalls.PathCompactPath(hDC, lpszPath, dx)
    End Function

End Module
