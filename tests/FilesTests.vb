''' <summary>
''' Drives the main window and the disk-chart scanner through their file features: listing and
''' deleting the cache folder named in the registry, watching a folder for created and deleted
''' files, clearing the watcher log, and scanning folder sizes to XML. The tests that need files
''' build their own folder under the temp path and remove it in a Finally block. They point the
''' program at that folder through the registry, a text box or a direct call. Work the form finishes
''' through its message loop is awaited with WaitFor, which pumps messages and gives up after five
''' seconds so that the next assertion reports the failure. Private handlers and fields are reached
''' through the CallPrivate and GetPrivate helpers.
''' </summary>
Public Class FilesTests

    ''' <summary>Pumps the form's messages until the condition holds or five seconds pass.</summary>
    Private Shared Sub WaitFor(ByVal Condition As Func(Of Boolean))
        ' On timeout it returns without error, so the assertion after each call is what fails.
        Dim Until As DateTime = DateTime.Now.AddSeconds(5)
        While Not Condition() AndAlso DateTime.Now < Until
            Application.DoEvents()
            ' The short sleep keeps the loop from spinning while the form's background work posts
            ' its results.
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub TempInternetFilesListsTheRegistryCacheFolderAndDeletesIt()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ggh-test-cache")
        Directory.CreateDirectory(Path.Combine(Folder, "sub"))
        File.WriteAllText(Path.Combine(Folder, "a.txt"), "12345")
        File.WriteAllText(Path.Combine(Folder, "sub", "b.txt"), "123")
        ' The per-user Shell Folders value Cache is pointed at the test folder so the menu lists
        ' it, and the old value is kept for the Finally block.
        Dim Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders")
        Dim OldValue As Object = Key.GetValue("Cache")
        Key.SetValue("Cache", Folder)
        Dim Form As uiMain = NewMainForm()
        Try
            Form.mnu_TempInternetFiles.PerformClick()
            WaitFor(Function() Form.lbl_Size.Visible)
            ' Both files count, including the one in the subfolder, so the listing descends into
            ' subfolders.
            Assert.Equal(2, Form.lvw_Files.Items.Count)
            Assert.Equal(Path.Combine(Folder, "a.txt"), Form.lvw_Files.Items(0).Text)
            Assert.Equal(3, Form.lvw_Files.Items(0).SubItems.Count)
            ' The size label sums the listed files: 5 bytes of a.txt plus 3 bytes of b.txt gives
            ' 8.
            Assert.Contains("8 Bytes", Form.lbl_Size.Text)
            CallPrivate(Form, "DeleteListedFiles")
            WaitFor(Function() Form.lvw_Files.Items.Count = 0)
            ' Only files are checked here; the empty subfolder may remain and goes with the folder
            ' afterwards.
            Assert.Empty(Directory.GetFiles(Folder, "*", SearchOption.AllDirectories))
        Finally
            Form.Dispose()
            ' With no earlier value, Cache is deleted rather than left pointing at a removed
            ' folder.
            If OldValue Is Nothing Then Key.DeleteValue("Cache") Else Key.SetValue("Cache", OldValue)
            Key.Close()
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub WatcherLogsCreatedAndDeletedFilesToTheBoxAndWatcherTxt()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ggh-test-watch")
        Dim WatchFile As String = Path.Combine(Folder, "new.txt")
        Dim LogFile As String = cMain.GetLocalApplicationFolder() & "Watcher.txt"
        Directory.CreateDirectory(Folder)
        Dim Form As uiMain = NewMainForm()
        Try
            Form.cmd_Files.PerformClick()
            Form.txt_WatchPath.Text = Folder
            ' With this box checked, events are also appended to Watcher.txt in the local
            ' application folder, which is read back below.
            Form.chk_WriteWatchToFile.Checked = True
            Form.cmd_StartWatch.PerformClick()
            Assert.True(Form.cmd_EndWatch.Enabled)
            File.WriteAllText(WatchFile, "x")
            ' Erstellt and Gelöscht are the box's words for created and deleted files; each wait
            ' lets the watcher's event reach the form.
            WaitFor(Function() Form.LogTextBox.Text.Contains("Erstellt"))
            File.Delete(WatchFile)
            WaitFor(Function() Form.LogTextBox.Text.Contains("Gelöscht"))
            Form.cmd_EndWatch.PerformClick()
            ' Each entry is the event word, two spaces, then the full path.
            Assert.Contains("Erstellt  " & WatchFile, Form.LogTextBox.Text)
            Assert.Contains("Gelöscht  " & WatchFile, Form.LogTextBox.Text)
            Assert.Contains("Gelöscht  " & WatchFile, File.ReadAllText(LogFile))
            ' Ending the watch turns off the watcher's events and resets the status label.
            Assert.False(Form.m_FileSystemWatcher.EnableRaisingEvents)
            Assert.Equal("FWatcher ist inaktiv", Form.tsl_WatcherActive.Text)
        Finally
            Form.Dispose()
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub DeletingALogShowsItsPlaceholder()
        Dim LogFile As String = cMain.GetLocalApplicationFolder() & "Watcher.txt"
        ' A Nothing exception with AddWatch writes the text to Watcher.txt, the file the delete
        ' below removes.
        cMain.WriteLogFile(Nothing, cMain.LogFileType.AddWatch, "a watched line")
        Dim Form As uiMain = NewMainForm()
        Try
            Form.mnu_Refresh2.PerformClick()
            Assert.Contains("a watched line", Form.rtb_Log.Text)
            ' The menu item passed as sender picks which log DeleteLog removes.
            CallPrivate(Form, "DeleteLog", Form.mnu_DeleteWatchFile)
            Assert.False(File.Exists(LogFile))
            Assert.Equal("Es liegen keine Daten der Dateiüberwachung vor.", Form.rtb_Log.Text)
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DiskChartScanSumsFileAndSubfolderSizes()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ggh-test-chart")
        Directory.CreateDirectory(Path.Combine(Folder, "a", "b"))
        File.WriteAllText(Path.Combine(Folder, "1.txt"), "1234")
        File.WriteAllText(Path.Combine(Folder, "a", "2.txt"), "12")
        File.WriteAllText(Path.Combine(Folder, "a", "b", "3.txt"), "123")
        ' A hidden folder is left out of the sizes.
        Directory.CreateDirectory(Path.Combine(Folder, ".h"))
        File.WriteAllText(Path.Combine(Folder, ".h", "4.txt"), "12345")
        Try
            Dim Doc As New Xml.XmlDocument
            Dim Root As Xml.XmlNode = Doc.AppendChild(Doc.CreateElement("root"))
            ' The scan appends one element for the folder under Root, with its subfolders nested
            ' inside it.
            cFilesystem.DirectoryToXML(Folder, Root)
            Dim Top As Xml.XmlNode = Root.FirstChild
            Assert.Equal(Folder, Top.Attributes("pathname").Value)
            ' filesize counts only files directly in the folder: 1.txt with 4 bytes.
            Assert.Equal("4", Top.Attributes("filesize").Value)
            ' subdirsize sums the subfolders: 2 bytes in a plus 3 in a\b gives 5, leaving out the
            ' 5 bytes under .h.
            Assert.Equal("5", Top.Attributes("subdirsize").Value)
            ' The first child is folder a, whose only subfolder b holds 3 bytes.
            Assert.Equal("3", Top.FirstChild.Attributes("subdirsize").Value)
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub DiskChartSlicesSelectTheirFolderAndAFailedScanEndsItsProgress()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ggh-test-slices")
        Directory.CreateDirectory(Path.Combine(Folder, "a", "e", "f"))
        Directory.CreateDirectory(Path.Combine(Folder, "b"))
        File.WriteAllText(Path.Combine(Folder, "a", "2.txt"), "12")
        File.WriteAllText(Path.Combine(Folder, "b", "3.txt"), "123")
        Dim Form As uiMain = NewMainForm()
        ' My.MyProject.Forms is not public, so its default uiMain instance, separate from Form, is
        ' reached by reflection; it is the window checked after the failed scan.
        Dim Forms As Object = GetPrivate(GetType(uiMain).Assembly.GetType("GoGetHardware.My.MyProject"), "Forms")
        Try
            Form.cmd_DiskChart.PerformClick()
            Dim Chart As cDiskChart = Form.CCharting1
            ' A scan of the folder, loaded as the drive list loads a drive's scan.
            Dim Doc As New Xml.XmlDocument
            cFilesystem.DirectoryToXML(Folder, Doc.AppendChild(Doc.CreateElement("root")))
            Doc.Save(Folder & ".xml")
            CallPrivate(Chart, "LoadFromXML", Folder & ".xml")
            ' The root holds no files: slice 0 is its empty [Files] entry, then a and b.
            Assert.Equal(Path.Combine(Folder, "b"), CallPrivate(Chart, "SliceToNode", 2).Tag)
            ' Folder e holds only the empty folder f, so its chart has a single zero value.
            Chart.tvDirectory.SelectedNode = Chart.tvDirectory.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Tag.EndsWith("e"))
            ' With no drive listed, the scan throws, and still closes its progress and frees the window.
            Assert.ThrowsAny(Of Exception)(Sub() CallPrivate(Chart, "cmd_Scan_Click", Chart.cmd_Scan, EventArgs.Empty))
            ' The progress thread must end within five seconds after the exception.
            Assert.True(CType(GetPrivate(Chart, "m_Progress"), Threading.Thread).Join(5000))
            Assert.True(CType(GetPrivate(Forms, "uiMain"), uiMain).Enabled)
        Finally
            Form.Dispose()
            ' Reading the Forms property yields the default instance, created on first access, so
            ' it is disposed here too.
            CType(GetPrivate(Forms, "uiMain"), uiMain).Dispose()
            Directory.Delete(Folder, True)
            File.Delete(Folder & ".xml")
        End Try
    End Sub

End Class
