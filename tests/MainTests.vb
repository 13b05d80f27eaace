''' <summary>
''' Checks the main window's start state and the cMain helpers it depends on: German captions and
''' tab switching, the language file list, the manifest check, file name validation, the error log,
''' mail sending over SMTP and settings saved at shutdown. The ressourcen folder, which the manifest
''' test moves away, is moved back in a Finally block, because the language tests read it.
''' </summary>
Public Class MainTests

    <Fact>
    Public Sub MainFormStartsInGermanAndShowsTheClickedTab()
        Dim Form As uiMain = NewMainForm()
        Try
            ' A new window starts with German captions, the language the settings hold.
            Assert.Equal("Beenden", Form.mnu_Close.Text)
            Assert.Equal("Report", Form.cmd_Report.Text)
            Assert.True(Form.pan_WelcomeMain.Visible)
            Form.cmd_Task.PerformClick()
            Assert.True(Form.pan_TaskMain.Visible)
            Assert.False(Form.pan_WelcomeMain.Visible)
            Assert.False(Form.pan_ReportMain.Visible)
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ReadLanguagesGivesOneEntryPerLanguageFile()
        Dim Languages As ArrayList = cMain.ReadLanguages()
        ' Two language files are expected in the ressourcen folder.
        Assert.Equal(2, Languages.Count)
        Dim German As String = Languages.Cast(Of String).Single(Function(l) l.Contains("de-DE"))
        Dim Fields() As String = German.Split("|"c)
        ' Each entry has four fields joined by |; the first is not checked, and the others are the
        ' menu item name, the culture and the resx file name.
        Assert.Equal(4, Fields.Length)
        Assert.Equal("mnu_LanguagedeDE", Fields(1))
        Assert.Equal("de-DE", Fields(2))
        Assert.Equal("language.de-DE.resx", Fields(3))
    End Sub

    <Fact>
    Public Sub CheckManifestFailsWithoutLanguageFiles()
        Dim Folder As String = Path.Combine(Application.StartupPath, "ressourcen")
        cMain.CheckManifest()
        ' With the files present, the check leaves the application available.
        Assert.True(cMain.GetApplicationAvailability())
        ' Moving the folder aside makes the language files missing.
        Directory.Move(Folder, Folder & ".away")
        Try
            cMain.CheckManifest()
            Assert.False(cMain.GetApplicationAvailability())
        Finally
            Directory.Move(Folder & ".away", Folder)
        End Try
    End Sub

    <Fact>
    Public Sub FileNameCheckRefusesEmptyAndInvalidNames()
        Dim Form As uiMain = NewMainForm()
        Try
            Dim Provider As cErrorProviderExtended = GetPrivate(Form, "m_ErrorProvider")
            Form.txt_FileName.Text = "Mein Report"
            Assert.True(Provider.CheckAndShowSummaryErrorMessage())
            ' A colon is not allowed in a file name, while the space above is.
            Form.txt_FileName.Text = "Report:1"
            Assert.False(Provider.CheckAndShowSummaryErrorMessage())
            Assert.NotEqual("", Provider.GetError(Form.txt_FileName))
            ' A name of only spaces counts as empty.
            Form.txt_FileName.Text = " "
            Assert.False(Provider.CheckAndShowSummaryErrorMessage())
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WriteLogFileAppendsTheErrorAndText()
        Dim LogFile As String = cMain.GetLocalApplicationFolder() & "UnexpectedError.txt"
        ' The file is deleted first so the asserts see only this test's entries.
        If File.Exists(LogFile) Then File.Delete(LogFile)
        cMain.WriteLogFile(New InvalidOperationException("first fault"), cMain.LogFileType.AddError, "while testing")
        cMain.WriteLogFile(New ArgumentException("second fault"), cMain.LogFileType.AddError, "")
        Dim Text As String = File.ReadAllText(LogFile)
        Assert.Contains("first fault", Text)
        Assert.Contains("while testing", Text)
        Assert.Contains("second fault", Text)
        ' The folder ends with a backslash, which is why file names are appended to it with &
        ' alone.
        Assert.EndsWith("\", cMain.GetLocalApplicationFolder())
    End Sub

    <Fact>
    Public Sub SendingTheLogOverSmtpTellsWhenItFails()
        cMain.WriteLogFile(New InvalidOperationException("fault"), cMain.LogFileType.AddError, "")
        ' Nothing listens on this port.
        Dim Probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Binding port 0 yields a free port, and stopping the listener leaves nothing listening
        ' there.
        Probe.Start()
        Dim Port As Integer = CType(Probe.LocalEndpoint, Net.IPEndPoint).Port
        Probe.Stop()
        Dim Mail As New cSendMail(Nothing)
        Assert.ThrowsAny(Of Exception)(Sub() Mail.SendMail("127.0.0.1", Port, Net.Mail.SmtpDeliveryMethod.Network, "ggh@example.org", "dev@example.org", "GGH Debug Infos", ""))
    End Sub

    <Fact>
    Public Sub SettingsOnlyReadKeepTheirValueWhenSavedOnExit()
        Dim Settings = GoGetHardware.My.MySettings.Default
        Assert.Equal("de-DE", Settings.Language)
        CallPrivate(New GoGetHardware.My.MyApplication(), "MyApplication_Shutdown", Nothing, EventArgs.Empty)
        ' Saving at shutdown keeps the language's serialized value as it was read.
        Assert.Equal("de-DE", Settings.PropertyValues("Language").SerializedValue)
    End Sub

End Class
