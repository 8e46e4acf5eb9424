Imports Microsoft.Win32

Module Startup

    <STAThread()> _
    Public Sub Main()

        'This routine allows this assembly to be tested STAND-ALONE.
        'It exits automatically when called from withiin another assembly
        'because Registration.g_Registered=True
        Dim sMessage As String = ""

        ' Only InvalidOperationException and NullReferenceException are caught here; any other
        ' exception leaves Main unhandled.
        Try
            SetCompany()

            'Locate the Registration key or build one if nothing exists
            Call CheckRegistration()

            'Record that the application is loading
            Call RecordLoadedStatus(True)

            'Make the application look good in XP
            Application.EnableVisualStyles()

            If g_Registered = False Then
                Call RegistrationHandler()
            Else
                'Tool is already registered, don't offer to register
                Application.Exit()
            End If

        Catch ioEx As InvalidOperationException
            sMessage = ioEx.Message
        Catch nrEx As NullReferenceException
            sMessage = nrEx.Message
        Finally
            ' sMessage stays empty unless one of the two catches ran, so the error box appears
            ' only for those failures.
            If Not String.IsNullOrEmpty(sMessage) Then
                'We have a problem...
                MessageBox.Show("Main: " & sMessage, g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Called only when not registered. While trial days remain, the dialog is shown and its result
    ''' is not acted on.
    ''' </summary>
    Private Sub RegistrationHandler()
        Dim DlgResult As System.Windows.Forms.DialogResult

        ' The checks below use both the dialog result and g_Registered as it stands after the
        ' dialog closes.
        DlgResult = RegistrationForm.ShowDialog()

        ' Zero or negative remaining days count as an ended trial.
        If g_TrialDaysRemaining <= 0 Then

            ' Cancel or No from a user who is registered by the time the dialog closes shows
            ' nothing and does not exit.
            If DlgResult = System.Windows.Forms.DialogResult.Cancel Or _
                DlgResult = System.Windows.Forms.DialogResult.No Then
                'If trial period has ended and the tool is not registered then quit
                If g_Registered = False Then
                    MessageBox.Show("Your trial period has ended. If you purchase a registration key, you may enter it the next time you start this software." & _
                                        vbNewLine & g_DisplayProductTitle & " will now close.", g_DisplayProductTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Application.Exit()
                End If
            ElseIf DlgResult = System.Windows.Forms.DialogResult.OK Or _
                DlgResult = System.Windows.Forms.DialogResult.Yes Then
                'Became a registered user
                If g_Registered = True Then
                    ' OK or Yes while g_Registered is still False falls through with no message.
                    MessageBox.Show("Thank you for registering " & g_DisplayProductTitle & "!", g_DisplayProductTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Application.Exit()
                End If
            Else
                ' Any other dialog result, such as Abort or None, is handled the same as declining
                ' to register.
                MessageBox.Show("Your trial period has ended. If you purchase a registration key, you may enter it the next time you start this software." & _
                                        vbNewLine & g_DisplayProductTitle & " will now close.", g_DisplayProductTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Application.Exit()
            End If
        End If
    End Sub

End Module
