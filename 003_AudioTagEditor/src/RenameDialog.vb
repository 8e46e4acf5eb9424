Imports System.IO

''' <summary>
''' Asks for a file's new name, in the same folder. OK puts the new full path in
''' PublicMethods.g_NewFileName; the caller renames the file.
''' </summary>
Public Class RenameDialog

    ' The default instance is shown again for each rename, so the name is filled in each time.
    Private Sub RenameDialog_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Visible Then
            TextBoxFileName.Text = Path.GetFileName(PublicMethods.g_FileName)
            TextBoxFileName.Select(0, Path.GetFileNameWithoutExtension(PublicMethods.g_FileName).Length)
            TextBoxFileName.Focus()
        End If
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        PublicMethods.g_NewFileName = Path.GetDirectoryName(PublicMethods.g_FileName) & "\" & TextBoxFileName.Text.Trim
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
