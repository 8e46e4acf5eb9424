' The About box of every program that shows one: compiled into each (a linked Compile item),
' so each has its own default instance and shows its own CompanyInfo values.
Public Class AboutDialog

    Private Sub AboutDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Text = "About " & g_DisplayProductTitle
        LabelProductTitle.Text = g_DisplayProductTitle
        LabelProgram.Text = My.Application.Info.Title & "  Version " & My.Application.Info.Version.ToString()
        LabelCompanyName.Text = g_DisplayCompanyName
        LabelAddress.Text = g_DisplayAddress
        LabelCity.Text = g_DisplayCity
        LabelPhoneNumber.Text = g_DisplayPhoneNumber
        LabelEmailAddress.Text = g_DisplayEmailAddress
        LabelWebAddress.Text = g_DisplayWebAddress
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOK.Click
        Close()
    End Sub

End Class
