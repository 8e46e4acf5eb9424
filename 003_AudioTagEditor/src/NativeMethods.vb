''' <summary>
''' File icons for PublicMethods and PropertiesDialog, read through the shell calls
''' (ShellCalls.ExtractIconEx). Nothing when the file holds no such icon; the callers then use
''' their built-in bitmaps.
''' </summary>
Friend Class NativeMethods

    Public Function GetSmallIcon(ByVal fileName As String, ByVal index As Integer) As Icon
        Return ExtractIcon(fileName, index, False)
    End Function

    Public Function GetLargeIcon(ByVal fileName As String, ByVal index As Integer) As Icon
        Return ExtractIcon(fileName, index, True)
    End Function

    ''' <summary>The file's own icon, the first one it holds.</summary>
    Public Function GetLargeIcon(ByVal fileName As String) As Icon
        Return ExtractIcon(fileName, 0, True)
    End Function

    Private Function ExtractIcon(ByVal fileName As String, ByVal index As Integer, ByVal large As Boolean) As Icon
        Dim largeHandle, smallHandle As IntPtr
        If ShellCalls.ExtractIconEx(fileName, index, largeHandle, smallHandle, 1) < 1 Then Return Nothing
        ' A copy, so that the handles can be freed.
        Dim result As Icon = CType(Icon.FromHandle(If(large, largeHandle, smallHandle)).Clone, Icon)
        ShellCalls.DestroyIcon(largeHandle)
        ShellCalls.DestroyIcon(smallHandle)
        Return result
    End Function

End Class
