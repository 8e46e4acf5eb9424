' Shortens a path so it fits the given character count, using the Windows PathCompactPathEx call,
' which replaces path parts with an ellipsis.
#Region "Imports Statements"

Imports System.Text

#End Region

Friend Class Shortener

#Region "Constructor"

    Public Sub New()

    End Sub

#End Region

#Region "Methods"

    Public Shared Function PathShortener(ByVal path As String, ByVal length As Integer) As String

        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder(260)
        NativeMethods.PathCompactPathEx(sb, path, length, 0)
        Return sb.ToString

    End Function

#End Region


End Class
