' Passes icon extraction and release calls unchanged to ShellCalls and returns its results to
' callers such as IconPicker.
Option Strict On
Option Explicit On
Option Infer Off


Module NativeMethods

    Public Function ExtractIconEx(ByVal lpszFile As String, ByVal nIconIndex As Integer, ByRef phiconLarge As IntPtr, ByRef phiconSmall As IntPtr, ByVal nIcons As Integer) As Integer
        Return ShellCalls.ExtractIconEx(lpszFile, nIconIndex, phiconLarge, phiconSmall, nIcons)
    End Function
    Public Function DestroyIcon(ByVal hIcon As IntPtr) As Integer
        Return ShellCalls.DestroyIcon(hIcon)
    End Function

End Module
