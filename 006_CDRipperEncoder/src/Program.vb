Imports System.Threading

''' <summary>
''' The start: company details, application values, the licence check through Registration.exe
''' and its trial, then the main window.
''' </summary>
Module Program

    <STAThread()> _
    Public Sub Main()
        Try
            CompanyInfo.SetCompany()
            InitializeApp.InitApp()

            If Not InitializeApp.CheckRegistrationStatus Then
                Dim registration As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Registration.exe")
                If System.IO.File.Exists(registration) Then
                    Process.Start(registration)
                Else
                    MessageBox.Show("""Registration.exe"" cannot be found. Please restore this file or reinstall. " & CompanyInfo.g_DisplayProductTitle & _AppName & " will now close.", CompanyInfo.g_DisplayProductTitle & _AppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                'Wait up to a minute for the registration program to load
                Dim _timeout As Date = Date.Now
                Do Until InitializeApp.CheckLoadedStatus OrElse Date.Now.Subtract(_timeout).Minutes >= 1
                    Thread.Sleep(500)
                    Application.DoEvents()
                Loop
                _TrialDaysRemaining = InitializeApp.GetDaysLeft
                'Wait up to five minutes while the registration window is open
                _timeout = Date.Now
                Do While InitializeApp.CheckLoadedStatus AndAlso Date.Now.Subtract(_timeout).Minutes < 5
                    Thread.Sleep(500)
                    Application.DoEvents()
                Loop
                If Not InitializeApp.CheckRegistrationStatus AndAlso _TrialDaysRemaining <= 0 Then Exit Sub
                If InitializeApp.CheckCancelStatus Then Exit Sub
            Else
                _Registered = True
            End If

            Application.EnableVisualStyles()
            Application.Run(MainForm)
        Catch ex As Exception
            MessageBox.Show("Main: " & ex.Message, CompanyInfo.g_DisplayProductTitle & _AppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Module
