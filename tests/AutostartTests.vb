''' <summary>Autostarts, startup commands, the task manager and the drivers.</summary>
Public Class AutostartTests

    ''' <summary>
    ''' Each row becomes its subitem texts joined with "|", so a row can be checked as
    ''' "location|type|value|object" in the column order that AddAutostart uses.
    ''' </summary>
    Private Function Rows(ByVal List As ListView) As List(Of String)
        Return List.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList
    End Function

    <Fact>
    Public Sub AutostartsListEachSourceAndGotoOpensRegeditAtTheKey()
        ' One temporary folder serves as both the user's startup folder and windir, so it holds a
        ' startup file together with win.ini and system.ini. The device= line must not be listed,
        ' because GetSysFile takes only load and run from win.ini.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ggh-autostarts")
        Directory.CreateDirectory(Folder)
        File.WriteAllText(Path.Combine(Folder, "ggh-start.sh"), "")
        File.WriteAllText(Path.Combine(Folder, "win.ini"), "[windows]" & vbLf & "load=ggh-load.exe" & vbLf & "run=ggh-run.exe" & vbLf & "device=ggh-device")
        File.WriteAllText(Path.Combine(Folder, "system.ini"), "[boot]" & vbLf & "shell=ggh-shell.exe")
        Dim Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion")
        Dim ShellFolders As Microsoft.Win32.RegistryKey = Key.CreateSubKey("Explorer\Shell Folders")
        ' The old Startup value and windir are saved here so that the Finally block can put them
        ' back.
        Dim OldStartup As Object = ShellFolders.GetValue("Startup")
        Dim OldWindir As String = Environment.GetEnvironmentVariable("windir")
        Key.CreateSubKey("Run").SetValue("GGHTest5", "ggh-key.exe /q")
        Dim NTWindows As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows NT\CurrentVersion\Windows")
        ' This NT Windows load value must appear with the type "load", and its Tag must be the
        ' full key path checked below.
        NTWindows.SetValue("load", "ggh-ntload.exe")
        ShellFolders.SetValue("Startup", Folder)
        Environment.SetEnvironmentVariable("windir", Folder)
        ' Only the first service matches GetServices' query StartMode = 'Auto'. The manual one has
        ' no Name or DisplayName and must not be listed.
        UseRepository("<instance class=""Win32_Service""><property name=""Name"">gghsvc</property><property name=""DisplayName"">GGH Service</property><property name=""PathName"">ggh-svc.exe</property><property name=""StartMode"">Auto</property></instance>" & _
                      "<instance class=""Win32_Service""><property name=""PathName"">ggh-manual.exe</property><property name=""StartMode"">Manual</property></instance>")
        Dim Form As uiMain = NewMainForm()
        Try
            Form.cmd_Autostart.PerformClick()
            ' All rows are checked only after the last click, so each source must add its rows to
            ' lvw_AutoStarts rather than replace those of another.
            For Each Source As ToolStripMenuItem In {Form.mnu_AutostartsRegistry, Form.mnu_AutostartsAutostart, Form.mnu_AutostartsSystemFiles, Form.mnu_AutostartsServices}
                Source.PerformClick()
            Next
            Dim Listed As List(Of String) = Rows(Form.lvw_AutoStarts)
            ' "Dienst" is the service header as the loaded language translates it. The win.ini and
            ' system.ini rows carry the windir folder as their location, because GetSysFile passes
            ' that folder as the location.
            For Each Row As String In {"Current User|Run|ggh-key.exe /q|GGHTest5", "Current User|Startup|" & Path.Combine(Folder, "ggh-start.sh") & "|ggh-start.sh", _
                                       Folder & "|win.ini|ggh-load.exe|load", Folder & "|win.ini|ggh-run.exe|run", Folder & "|system.ini|ggh-shell.exe|shell", _
                                       "Local Machine|Dienst|ggh-svc.exe|GGH Service", "Current User|load|ggh-ntload.exe|load"}
                Assert.Contains(Row, Listed)
            Next
            Assert.Equal("HKEY_CURRENT_USER\Software\Microsoft\Windows NT\CurrentVersion\Windows", Form.lvw_AutoStarts.Items(Listed.IndexOf("Current User|load|ggh-ntload.exe|load")).Tag)
            Assert.DoesNotContain(Listed, Function(r) r.Contains("ggh-device") OrElse r.Contains("ggh-manual"))

            Form.lvw_AutoStarts.Items(Listed.IndexOf("Current User|Run|ggh-key.exe /q|GGHTest5")).Selected = True
            ' The test reads back HKCU Applets\Regedit LastKey, the key regedit opens at, and
            ' expects the selected Run key with the "Computer\" prefix.
            Form.mnu_AutostartsGoto.PerformClick()
            Assert.Equal("Computer\HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", Key.OpenSubKey("Applets\Regedit").GetValue("LastKey"))
        Finally
            Form.Dispose()
            Environment.SetEnvironmentVariable("windir", OldWindir)
            ' Cleanup runs even when an assertion fails. DeleteValue with False does not throw if
            ' LastKey was never written, and Startup is deleted when there was none before.
            Key.OpenSubKey("Run", True).DeleteValue("GGHTest5")
            NTWindows.DeleteValue("load")
            Key.CreateSubKey("Applets\Regedit").DeleteValue("LastKey", False)
            If OldStartup Is Nothing Then ShellFolders.DeleteValue("Startup") Else ShellFolders.SetValue("Startup", OldStartup)
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub TaskListShowsAStartedProcessItsDetailsAndKillsIt()
        ' The test starts its own long-running process, so the one it kills is certainly its own.
        Dim Sleeper As Process = Process.Start("sleep", "60")
        Dim Form As uiMain = NewMainForm()
        ' Answers the kill question with OK.
        Dim Answer As New Timer With {.Interval = 200}
        ' Each tick sets DialogResult OK on every open form except the main form, which answers
        ' the kill confirmation.
        AddHandler Answer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot Form).ToList.ForEach(Sub(f) f.DialogResult = DialogResult.OK)
        Try
            Form.cmd_Task.PerformClick()
            Dim Row As ListViewItem = Form.lvw_Tasks.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = Sleeper.Id.ToString)
            Assert.Equal("sleep", Row.Text)
            Row.Selected = True
            Form.mnu_PropertiesTask.PerformClick()
            ' "Prozess-ID" is the translated TaskId key, followed by the process id.
            Assert.Contains("Prozess-ID|" & Sleeper.Id, Rows(Form.lvw_Properties))
            Answer.Start()
            ' A row deselected before the kill is not killed.
            Row.Selected = False
            Form.mnu_KillTask.PerformClick()
            ' The process must still be running after one second, which shows that the first kill,
            ' made with no row selected, did nothing.
            Assert.False(Sleeper.WaitForExit(1000))
            Row.Selected = True
            Form.mnu_KillTask.PerformClick()
            Assert.True(Sleeper.WaitForExit(5000))
            ' The killed row leaves the list at once, and after a refresh that re-reads the
            ' processes its id must be gone too.
            Assert.False(Form.lvw_Tasks.Items.Contains(Row))
            Form.mnu_TaskManagerRefreshTasks.PerformClick()
            Assert.DoesNotContain(Rows(Form.lvw_Tasks), Function(r) r.EndsWith("|" & Sleeper.Id))
        Finally
            Answer.Dispose()
            Form.Dispose()
            If Not Sleeper.HasExited Then Sleeper.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub TaskHeaderClickSortsByTheColumnAndASecondClickReverses()
        Dim Form As uiMain = NewMainForm()
        Try
            Form.cmd_Task.PerformClick()
            ' The expected order is a case-insensitive current-culture sort of the names; the
            ' second click must give exactly the reverse.
            Dim Names As List(Of String) = Form.lvw_Tasks.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n, StringComparer.CurrentCultureIgnoreCase).ToList
            ' The column-click handler is called by name for column 0, as a header click would
            ' call it.
            CallPrivate(Form, "lvw_Tasks_ColumnClick", Form.lvw_Tasks, New ColumnClickEventArgs(0))
            Assert.Equal(Names, Form.lvw_Tasks.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            CallPrivate(Form, "lvw_Tasks_ColumnClick", Form.lvw_Tasks, New ColumnClickEventArgs(0))
            Names.Reverse()
            Assert.Equal(Names, Form.lvw_Tasks.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DriversAreSplitByStateAndStartupCommandsListed()
        UseRepository("<instance class=""Win32_SystemDriver""><property name=""Name"">GGH Running</property><property name=""State"">Running</property></instance>" & _
                      "<instance class=""Win32_SystemDriver""><property name=""Name"">GGH Stopped</property><property name=""State"">Stopped</property></instance>" & _
                      "<instance class=""Win32_StartupCommand""><property name=""Name"">GGHStart</property><property name=""Command"">ggh.exe /s</property><property name=""Location"">Startup</property><property name=""User"">anna</property></instance>")
        Dim Form As uiMain = NewMainForm()
        Try
            ' The driver lists are asserted right after the form is built, with no click, so
            ' building the form must already fill them from the repository.
            Assert.Equal({"GGH Running"}, Rows(Form.lvw_LoadedDrivers))
            Assert.Equal({"GGH Stopped"}, Rows(Form.lvw_NotLoadedDrivers))
            Form.mnu_StartupStart.PerformClick()
            ' The expected text is four labelled lines followed by two empty strings, so it must
            ' end with two line breaks.
            Assert.Equal({"Name: GGHStart", "Befehl: ggh.exe /s", "Ort: Startup", "Benutzer: anna", "", ""}, Split(Form.txt_StartupCommands.Text, Environment.NewLine))
        Finally
            Form.Dispose()
        End Try
    End Sub

End Class
