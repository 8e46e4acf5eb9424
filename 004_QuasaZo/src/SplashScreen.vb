#Region "Imports Statements"

Imports System.Drawing
Imports System.Windows.Forms

#End Region

Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strTitle As String = ""
        ' Only whether the marker file exists matters. Its contents are never read.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\PrilerexSoftwareCompany.txt") = True Then
            strTitle = "EzDJPro"
        Else
            strTitle = "Virtual DJ"
        End If
        Me.LabelTitle.Text = strTitle & " Manager"

        Me.LabelCopyright.Text = My.Application.Info.Copyright

        ' Revision is left out, so version 3.0.3000.5 shows as "Version 3.0 Build 3000".
        Me.LabelVersion.Text = "Version " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & " Build " & My.Application.Info.Version.Build.ToString

    End Sub
End Class
