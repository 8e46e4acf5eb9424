' Registration.exe's jobs, run through Startup.Main and RegistrationForm as the program joins them.
' The dialogs are driven from a timer, one step (the user's click) a tick, each posted to the message loop so
' that a message box it opens leaves the timer running; windows left open after the steps are closed.
<TestFixture>
Public Class RegistrationTests

    ''' <summary>
    ''' The user's trial state lives under this key; Value reads it and FreshUser deletes it, and
    ''' every value is stored as a string.
    ''' </summary>
    Private Const TrialKey As String = "Software\System Software\Quartz\DJP3"
    ''' <summary>
    ''' A name of four or more letters with this key enables Activate, yet the activation refuses
    ''' the key.
    ''' </summary>
    Private Const ProductKey As String = "ABCDE-12345-ABCDE-12345-AB"

    <SetUp>
    Public Sub FreshUser()
        ' The False argument means a missing key raises no error; dropping the form's default
        ' instance makes Main build a new one for each test.
        Registry.CurrentUser.DeleteSubKeyTree(TrialKey, False)
        Registration.My.MyProject.Forms.RegistrationForm = Nothing
        SetCompany()
    End Sub

    Private Shared Function Value(name As String) As Object
        Return Registry.CurrentUser.OpenSubKey(TrialKey).GetValue(name)
    End Function

    Private Shared Sub InstalledDaysAgo(days As Integer)
        ' Writes the date in yyyy-MM-dd, the same form CheckRegistration writes on a first run,
        ' which moves the trial back by that many days.
        Registry.CurrentUser.CreateSubKey(TrialKey).SetValue("Installation Date", Date.Today.AddDays(-days).ToString("yyyy-MM-dd"))
    End Sub

    Private Shared Sub RunMain(ParamArray steps() As Action(Of Form))
        ' Counts the ticks that found a visible form: tick n runs steps(n - 1), and every later
        ' tick closes whatever is on top, so leftover windows cannot keep Main from ending.
        Dim ticks = 0
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    ' The last visible form in OpenForms is taken as the top window.
                    Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
                    If top Is Nothing Then Return
                    ticks += 1
                    Dim [step] As Action(Of Form) = If(ticks <= steps.Length, steps(ticks - 1), Sub(f) f.Close())
                    ' BeginInvoke posts the step so that Tick returns first; a message box the
                    ' step opens then runs its own loop while the timer keeps ticking, so the next
                    ' step can close it.
                    top.BeginInvoke([step], top)
                End Sub
            timer.Start()
            Startup.Main()
            Application.DoEvents() ' takes the quit message that Main's Application.Exit leaves for this thread
        End Using
    End Sub

    <Test>
    Public Sub FreshUserContinuesInAThirtyDayTrial()
        Dim shown As String = Nothing, loaded As Object = Nothing, days As Object = Nothing
        RunMain(Sub(f)
                    ' Read while the dialog is up, before Continue is clicked.
                    shown = DirectCast(f, RegistrationForm).LabelTrialDaysRemaining.Text
                    loaded = Value("Loaded")
                    days = Value("Trial Days Remaining")
                    DirectCast(f, RegistrationForm).ButtonContinue.PerformClick()
                End Sub)
        Assert.That(shown, [Is].EqualTo("You have 30 days remaining in your FREE trial."))
        Assert.That({loaded, days}, [Is].EqualTo({"True", "30"}), "what a caller reads while the dialog is up")
        ' After Continue, Loaded is False again and Cancel is False, while the trial still counts
        ' 30 days.
        Assert.That({Value("Loaded"), Value("Cancel"), Value("Trial Days Remaining")}, [Is].EqualTo({"False", "False", "30"}))
    End Sub

    <Test>
    Public Sub CancelTellsTheCallerToStop()
        RunMain(Sub(f) DirectCast(f, RegistrationForm).ButtonCancel.PerformClick())
        Assert.That({Value("Loaded"), Value("Cancel")}, [Is].EqualTo({"False", "True"}))
    End Sub

    <Test>
    Public Sub AWrongKeyIsRefusedAndLeavesTheTrial()
        Dim activate As Boolean, message As Form = Nothing
        RunMain(Sub(f)
                    Dim dialog = DirectCast(f, RegistrationForm)
                    dialog.TextBoxName.Text = "Jane Smith"
                    dialog.TextBoxProductKey.Text = ProductKey
                    ' Read before the click, to show that this name and key together enable
                    ' Activate.
                    activate = dialog.ButtonActivate.Enabled
                    dialog.ButtonActivate.PerformClick()
                End Sub,
                Sub(f)
                    ' The second step is the refusal message, whose title is the product title.
                    message = f
                    f.Close()
                End Sub)
        Assert.That(activate, [Is].True)
        Assert.That(message, [Is].Not.InstanceOf(Of RegistrationForm)().And.Property("Text").EqualTo(g_DisplayProductTitle))
        Assert.That(g_Registered, [Is].False)
        ' A refusal writes no Registered value and leaves Loaded and Cancel False, so the user
        ' stays in the trial.
        Assert.That({Value("Registered"), Value("Loaded"), Value("Cancel")}, [Is].EqualTo({Nothing, "False", "False"}))
    End Sub

    <Test>
    Public Sub ANameUnderFourLettersLeavesActivateDisabled()
        Using dialog As New RegistrationForm()
            ' Three letters are below the four that Activate needs, even with a well-formed key.
            dialog.TextBoxName.Text = "Joe"
            dialog.TextBoxProductKey.Text = ProductKey
            Assert.That(dialog.ButtonActivate.Enabled, [Is].False)
        End Using
    End Sub

    <Test>
    Public Sub AnExpiredTrialCannotContinueAndSaysSoOnClosing()
        Dim shown As String = Nothing, canContinue As Boolean = True, message As Form = Nothing
        InstalledDaysAgo(40)
        RunMain(Sub(f)
                    Dim dialog = DirectCast(f, RegistrationForm)
                    shown = dialog.LabelTrialDaysRemaining.Text
                    canContinue = dialog.ButtonContinue.Enabled
                    ' Cancel on an expired trial shows a message while closing; the second step
                    ' captures that message and closes it.
                    dialog.ButtonCancel.PerformClick()
                End Sub,
                Sub(f)
                    message = f
                    f.Close()
                End Sub)
        Assert.That(shown, [Is].EqualTo("You have NO days remaining in your FREE trial."))
        Assert.That(canContinue, [Is].False)
        Assert.That(message, [Is].Not.InstanceOf(Of RegistrationForm)().And.Property("Text").EqualTo(g_DisplayProductTitle))
        ' Installed 40 days ago on a 30-day trial gives 30 - 40 = -10, stored as the string "-10".
        Assert.That({Value("Loaded"), Value("Trial Days Remaining")}, [Is].EqualTo({"False", "-10"}))
    End Sub

    <Test>
    Public Sub FirstRunStartsTheTrialToday()
        ' Called directly with no dialog; with the trial key deleted it counts as a first run and
        ' records today as the installation date.
        CheckRegistration()
        Assert.That({g_Registered, g_FirstRun}, [Is].EqualTo({False, True}))
        Assert.That(g_TrialDaysRemaining, [Is].EqualTo(30))
        Assert.That({Value("Installation Date"), Value("Trial Days Remaining")}, [Is].EqualTo({Date.Today.ToString("yyyy-MM-dd"), "30"}))
    End Sub

    ''' <summary>
    ''' Whole days since installation are taken from 30: 10 days leave 20, and 31 days give -1, so
    ''' the count goes below zero instead of stopping there.
    ''' </summary>
    <TestCase(10, 20)>
    <TestCase(31, -1)>
    Public Sub LaterRunsCountTheWholeDaysSinceInstallation(daysAgo As Integer, remaining As Integer)
        InstalledDaysAgo(daysAgo)
        CheckRegistration()
        Assert.That(g_FirstRun, [Is].False)
        Assert.That(g_TrialDaysRemaining, [Is].EqualTo(remaining))
        Assert.That(Value("Trial Days Remaining"), [Is].EqualTo(remaining.ToString()))
    End Sub

End Class
