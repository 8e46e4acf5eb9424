Option Strict On
Option Explicit On
Option Infer Off


Module NativeMethods

    ''' <summary>
    ''' Index -1 with zero pointers returns the icon count. nIcons 1 extracts the large and small
    ''' pair for one index.
    ''' </summary>
    Public Declare Function ExtractIconEx Lib "shell32.dll" Alias "ExtractIconExA" (ByVal lpszFile As String, ByVal nIconIndex As Integer, ByRef phiconLarge As IntPtr, ByRef phiconSmall As IntPtr, ByVal nIcons As Integer) As Integer
    ''' <summary>
    ''' Returns zero on failure.
    ''' </summary>
    Public Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Integer

End Module
