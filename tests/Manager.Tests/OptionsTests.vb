' The Options menu's toggles persist through the settings Exit saves; Logs shows
' the error log with the notepad stand-in and clears it.
<TestFixture>
Public Class OptionsTests

    <SetUp>
    Public Sub SetUp()
        Settings.GetSettings()
        InitApp.InitializeApp()
    End Sub

    <Test>
    Public Sub DragAndDropAndTheStartupCategoryCheckTogglesPersist()
        ' Both start off, so each click turns its item on.
        GlobalMembers.EnableDragAndDrop = False
        GlobalMembers.DisableStartupCategoryCheck = False
        Using main As New MainForm
            main.ToolStripMenuItemEnableDragAndDrop.PerformClick()
            main.ToolStripMenuItemDisableStartupCategoryCheck.PerformClick()
            Assert.That(main.ToolStripMenuItemEnableDragAndDrop.Checked And main.ToolStripMenuItemDisableStartupCategoryCheck.Checked, [Is].True)
        End Using
        GlobalMembers.PrinterSettings = New Printing.PrinterSettings ' as a print dialog's OK leaves it
        Settings.SaveSettings() ' as Exit does
        ' Memory is reset to off, so the values read back can only come from the saved settings.
        GlobalMembers.EnableDragAndDrop = False
        GlobalMembers.DisableStartupCategoryCheck = False
        ' Reload drops the in-memory settings before GetSettings reads them again.
        Global.QuasaZo.My.MySettings.Default.Reload()
        Settings.GetSettings()
        Assert.That(GlobalMembers.EnableDragAndDrop, [Is].True)
        Assert.That(GlobalMembers.DisableStartupCategoryCheck, [Is].True)
        ' The startup check is turned back on and saved, so it does not stay disabled after this
        ' test.
        GlobalMembers.DisableStartupCategoryCheck = False
        Settings.SaveSettings()
    End Sub

    <Test>
    Public Sub TheErrorLogIsShownAndClearedWithABackup()
        ' The log holds one known line, which the backup is compared against at the end.
        File.WriteAllText(GlobalMembers.ProductErrorLog, "an error" & vbCrLf)
        Dim backup = Path.Combine(GlobalMembers.LogsFolder, "Error.bak")
        ' Any old backup is removed, so the text read at the end belongs to this run.
        If File.Exists(backup) Then File.Delete(backup)
        ' The process ids present before the menu click, so that only a new process counts as the
        ' viewer.
        Dim before = Process.GetProcesses().Select(Function(p) p.Id).ToList()
        Using main As New MainForm, yes As New Timer With {.Interval = 300}
            main.ToolStripMenuItemDisplayLog.PerformClick()
            Dim shown As Process = Nothing, until = Date.Now.AddSeconds(10)
            Do While shown Is Nothing AndAlso Date.Now < until
                Threading.Thread.Sleep(200)
                ' On Linux, /proc/<id>/cmdline holds a process's command line, and the new process
                ' has to be running notepad.exe.
                shown = Process.GetProcesses().FirstOrDefault(Function(p) Not before.Contains(p.Id) AndAlso
                    File.Exists("/proc/" & p.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("notepad.exe"))
            Loop
            Assert.That(shown, [Is].Not.Null, "notepad.exe shows the log")
            Assert.That(File.ReadAllText("/proc/" & shown.Id & "/cmdline"), Does.Contain(Path.GetFileName(GlobalMembers.ProductErrorLog)))
            ' Killed once checked, so it does not outlive the test.
            shown.Kill()

            ' Both questions (clear? back up?) are answered Yes.
            AddHandler yes.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         Dim button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                                         ' Forms with no Yes button are closed, so nothing else
                                         ' blocks the clear.
                                         If button Is Nothing Then f.Close() Else button.PerformClick()
                                     Next
                                 End Sub
            yes.Start()
            main.ToolStripMenuItemClearLog.PerformClick()
        End Using
        ' Clearing is expected to delete the log, and the backup keeps its old text.
        Assert.That(File.Exists(GlobalMembers.ProductErrorLog), [Is].False)
        Assert.That(File.ReadAllText(backup), [Is].EqualTo("an error" & vbCrLf))
    End Sub

End Class
