''' <summary>
''' Checks the options panel, language switching, the update check, the control panel buttons, the
''' resource file round trip, the tree export and the product ID read. Test parallelization is off
''' and MySettings.Default is one shared instance, so settings and environment changed here carry
''' over to the other test classes. For that reason the tests that change the language, PATH,
''' registry values or option flags restore them in Finally blocks. Outside services are replaced
''' locally: an HttpListener on a free loopback port answers the update check, and a script named
''' control.exe placed first on PATH records the arguments each applet button passes.
''' </summary>
Public Class OptionsTests

    ''' <summary>
    ''' These are the shared default settings, so changes made through the form show here at once.
    ''' </summary>
    Private ReadOnly Settings As GoGetHardware.My.MySettings = GoGetHardware.My.MySettings.Default

    <Fact>
    Public Sub OptionsWriteTheirSettings()
        Dim Form As uiMain = NewMainForm()
        Try
            ' Each check box writes its setting as soon as it changes.
            Form.chk_UseProxy.Checked = True
            Assert.True(Settings.UseProxy)
            Form.chk_Categories.Checked = False
            Assert.False(Settings.CreateCategorieReport)
            Form.MaskedTextBox1.Text = "7"
            ' The masked box commits its value only on LostFocus, so the handler is called
            ' directly.
            CallPrivate(Form, "MaskedTextBox1_LostFocus", Form.MaskedTextBox1, EventArgs.Empty)
            Assert.Equal(7, Settings.EventLogFilterDays)
        Finally
            ' The flags are restored through the form so its handlers write the settings back.
            Form.chk_UseProxy.Checked = False
            Form.chk_Categories.Checked = True
            Settings.EventLogFilterDays = 0
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub EnglishLanguageGivesEnglishCaptions()
        Settings.Language = "en-GB"
        Dim Form As uiMain = NewMainForm()
        Try
            Assert.Equal("Exit", Form.mnu_Close.Text)
            ' The language menu still lists the German entry by its name mnu_LanguagedeDE.
            Assert.True(Form.mnu_Language.DropDownItems.ContainsKey("mnu_LanguagedeDE"))
            Form.Dispose()
            ' A saved language that is no longer installed starts in one that is.
            Settings.Language = "fr-FR"
            Form = NewMainForm()
            ' Either installed caption is accepted, since which installed language is picked is
            ' not fixed here.
            Assert.Contains(Form.mnu_Close.Text, {"Exit", "Beenden"})
        Finally
            Form.Dispose()
            ' The language is restored to de-DE, which MainTests expects at start.
            Settings.Language = "de-DE"
        End Try
    End Sub

    <Fact>
    Public Sub UpdateCheckTellsNewerSameAndUnreachable()
        Dim Probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Binding port 0 picks a free port, which the HttpListener then takes over.
        Probe.Start()
        Dim Url As String = "http://127.0.0.1:" & CType(Probe.LocalEndpoint, Net.IPEndPoint).Port & "/"
        Probe.Stop()
        Dim Answer As String = ""
        Dim Listener As New Net.HttpListener()
        Listener.Prefixes.Add(Url)
        Listener.Start()
        ' The server answers every request with the current Answer until the listener closes,
        ' which makes GetContext throw and ends the loop through the empty Catch.
        Dim Server As New Threading.Thread(Sub()
            Try
                Do
                    Dim Response As Net.HttpListenerResponse = Listener.GetContext().Response
                    ' ASCII gives one byte per character, so Answer.Length is the byte count.
                    Response.OutputStream.Write(Text.Encoding.ASCII.GetBytes(Answer), 0, Answer.Length)
                    Response.Close()
                Loop
            Catch
            End Try
        End Sub)
        ' A background thread cannot keep the test process alive.
        Server.IsBackground = True
        Server.Start()
        Try
            ' This version is 1.0.20.20, which the server names 2020.
            Answer = "2021" & vbLf
            ' The server's 2021 is above this version's 2020, so an update is reported; the equal
            ' 2020 below reports none.
            Assert.True(cMain.IsUpdateAvailable(Url))
            Answer = "2020" & vbLf
            Assert.False(cMain.IsUpdateAvailable(Url))
            ' Version 1.0.27.08 is named 2708; its revision reads 8.
            Answer = "2708" & vbLf
            Assert.False(New cUpdateHelper(Url).CheckForUpdate("1.0.27.8", New Hashtable))
        Finally
            Listener.Close()
        End Try
        ' Once the listener is closed the connection fails, and the check is expected to throw.
        Assert.ThrowsAny(Of Exception)(Function() cMain.IsUpdateAvailable(Url))
    End Sub

    <Fact>
    Public Sub ControlPanelButtonsStartTheirApplets()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ggh-test-control")
        Dim Log As String = Path.Combine(Folder, "control.log")
        Directory.CreateDirectory(Folder)
        ' The script appends all its arguments as one line to control.log, so each applet launch
        ' adds one line.
        File.WriteAllText(Path.Combine(Folder, "control.exe"), "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & Log & """" & vbLf)
        Shell("chmod +x " & Path.Combine(Folder, "control.exe"), AppWinStyle.Hide, True)
        Dim OldPath As String = Environment.GetEnvironmentVariable("PATH")
        ' The test folder comes first in PATH so its control.exe is found before any other.
        Environment.SetEnvironmentVariable("PATH", Folder & ":" & OldPath)
        Dim Form As uiMain = NewMainForm()
        Try
            Form.cmd_Drivers.PerformClick()
            Dim Count As Integer = 0
            For Each Item As Button In New Button() {Form.cmd_Accessibility, Form.cmd_Network, Form.cmd_Display, Form.cmd_Phone, Form.cmd_Mouse, _
                    Form.cmd_Software, Form.cmd_Sound, Form.cmd_Users, Form.cmd_System, Form.cmd_Power, Form.cmd_Game, Form.cmd_Region, Nothing}
                ' The Nothing entry marks where the internet connection link is clicked through
                ' its handler.
                If Item Is Nothing Then
                    CallPrivate(Form, "lbl_MainInternetConnection_LinkClicked", Form.lbl_MainInternetConnection, Nothing)
                Else
                    Item.PerformClick()
                End If
                Count += 1
                Dim Until As DateTime = DateTime.Now.AddSeconds(10)
                ' This waits up to ten seconds for one line per launch so far, which keeps the
                ' lines in click order.
                While (Not File.Exists(Log) OrElse File.ReadAllLines(Log).Length < Count) AndAlso DateTime.Now < Until
                    Threading.Thread.Sleep(50)
                End While
            Next
            ' The lines follow the click order, and the last one, inetcpl.cpl, comes from the
            ' link.
            Assert.Equal({"/name Microsoft.EaseOfAccessCenter", "ncpa.cpl", "desk.cpl", "telephon.cpl", "main.cpl", "appwiz.cpl", "mmsys.cpl", _
                          "/name Microsoft.UserAccounts", "sysdm.cpl", "powercfg.cpl", "joy.cpl", "intl.cpl", "inetcpl.cpl"}, File.ReadAllLines(Log))
        Finally
            Form.Dispose()
            Environment.SetEnvironmentVariable("PATH", OldPath)
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub RessourceFileTranslatesTheFormBack()
        Dim Form As uiMain = NewMainForm()
        Try
            ' This writes the form's captions to ggh-test.resx in the ressourcen folder, which the
            ' Finally block deletes.
            CallPrivate(Form, "CreateRessourceFile", "ggh-test.resx")
            ' The caption is cleared so that only the translation below can put it back.
            Form.mnu_Close.Text = ""
            ' A text box has no entry and keeps its text.
            Form.txt_FileName.Text = "Bericht"
            Dim Reader As New cGetControls(Form, "ggh-test.resx", cGetControls.FormMode.WriteToForm)
            ' Translate with WriteToForm copies the file's captions onto the form's controls.
            Reader.Translate(Form, "ggh-test.resx", cGetControls.FormMode.WriteToForm)
            Assert.Equal("Beenden", Form.mnu_Close.Text)
            Assert.Equal("Bericht", Form.txt_FileName.Text)
        Finally
            Form.Dispose()
            File.Delete(Path.Combine(Application.StartupPath, "ressourcen", "ggh-test.resx"))
        End Try
    End Sub

    <Fact>
    Public Sub TreeExportImportRoundTrip()
        Dim Form As uiMain = NewMainForm()
        Try
            ' TreeText flattens the whole tree, so equal strings mean equal names, tags, texts,
            ' image keys and nesting.
            Dim Before As String = TreeText(Form.Trv_Main.Nodes)
            CallPrivate(Form, "cmd_ExportTreeXML_Click", Form.cmd_ExportTreeXML, EventArgs.Empty)
            Form.Trv_Main.Nodes.Clear()
            ' The import must rebuild the cleared tree exactly as it was exported.
            CallPrivate(Form, "cmd_ImportXMLTree_Click", Form.cmd_ImportXMLTree, EventArgs.Empty)
            Assert.Contains("nd_Accounts|Win32_UserAccount|", Before)
            Assert.Equal(Before, TreeText(Form.Trv_Main.Nodes))
            ' One instance saves again after it has loaded.
            Dim XMLTree As New cXMLTree()
            XMLTree.XmlToTreeView(cMain.GetLocalApplicationFolder() & "Tree.xml", Form.Trv_Main)
            XMLTree.TreeViewToXml(Form.Trv_Main, cMain.GetLocalApplicationFolder() & "Tree.xml")
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ProductIdOrItsAbsence()
        ' The first missing key of the path is deleted afterwards with all below it.
        Dim HKLM As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
        Dim Created As String = Nothing
        ' The levels are checked from the top down, so Created is the highest key the test adds.
        For Each KeyName As String In {"SOFTWARE", "SOFTWARE\Microsoft", "SOFTWARE\Microsoft\Windows NT", "SOFTWARE\Microsoft\Windows NT\CurrentVersion"}
            If Created Is Nothing AndAlso HKLM.OpenSubKey(KeyName) Is Nothing Then Created = KeyName
        Next
        ' CreateSubKey opens the key and creates any missing levels.
        Dim Key As Microsoft.Win32.RegistryKey = HKLM.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion")
        Dim Old As Object = Key.GetValue("ProductId")
        Dim Form As uiMain = NewMainForm()
        Try
            Key.SetValue("ProductId", "55274-640-1234567-23456")
            Assert.Equal("55274-640-1234567-23456", CallPrivate(Form, "GetProductId"))
            Key.DeleteValue("ProductId")
            ' Without the value, GetProductId returns a German message instead.
            Assert.Equal("Es ist keine Windows Product ID vorhanden.", CallPrivate(Form, "GetProductId"))
        Finally
            Form.Dispose()
            If Old IsNot Nothing Then Key.SetValue("ProductId", Old)
            Key.Close()
            ' Deleting from the first created key removes every level the test added and nothing
            ' that existed before.
            If Created IsNot Nothing Then HKLM.DeleteSubKeyTree(Created)
        End Try
    End Sub

    ''' <summary>
    ''' Each node is written as Name|Tag|Text|ImageKey followed by its children in parentheses, so a
    ''' leaf gives e.g. nd_Accounts|Win32_UserAccount|Text|Key().
    ''' </summary>
    Private Function TreeText(ByVal Nodes As TreeNodeCollection) As String
        TreeText = ""
        For Each Node As TreeNode In Nodes
            TreeText &= Node.Name & "|" & CStr(Node.Tag) & "|" & Node.Text & "|" & Node.ImageKey & "(" & TreeText(Node.Nodes) & ")"
        Next
    End Function

End Class
