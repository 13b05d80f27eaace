''' <summary>CPU and network load, working set trimming, desktop overlay.</summary>
Public Class LoadTests

    <Fact>
    Public Sub CpuPanelFeedsOneGraphPerProcessorAndShowsTheLoad()
        Dim Form As uiMain = NewMainForm()
        Try
            ' There is one cMatrix graph per logical processor, each placed on Pan_Processors.
            Dim Graphs() As cMatrix = GetPrivate(Form, "m_CPUMatrix")
            Assert.Equal(Environment.ProcessorCount, Graphs.Length)
            For Each Graph As cMatrix In Graphs
                Assert.True(Form.Pan_Processors.Contains(Graph))
                ' Out of the 0..100 % a counter gives, so any fed value replaces it.
                Graph.Maximum = 1000
                Graph.Value = 1000
            Next
            ' UpdateProgress is called directly so the test need not wait for a refresh.
            CallPrivate(Form, "UpdateProgress")
            Assert.All(Graphs, Sub(Graph) Assert.InRange(Graph.Value, 0, 100))
            ' The status item reads, e.g., CPU: 12 % | Freier Speicher: 2048 MB.
            Assert.Matches("^CPU: \d+ % \| Freier Speicher: \d+ MB$", Form.head_MainMenu.Items("tsl_CPULoad").Text)
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub NetworkPanelShowsAndGraphsTheChosenInterface()
        Dim Form As uiMain = NewMainForm()
        Try
            ' Exactly one loopback interface must be listed; choosing it makes the paint handler
            ' show its counters.
            Dim Loopback As Net.NetworkInformation.NetworkInterface = Form.cbo_GetNics.Items.Cast(Of Net.NetworkInformation.NetworkInterface).Single(Function(Nic) Nic.NetworkInterfaceType = Net.NetworkInformation.NetworkInterfaceType.Loopback)
            Form.cbo_GetNics.SelectedItem = Loopback
            Dim Before As Long = Loopback.GetIPv4Statistics().UnicastPacketsReceived
            CallPrivate(Form, "pan_Network_Paint", Form.pan_Network, Nothing)
            Dim Shown As Long = Long.Parse(Form.lbl_UnicastPacketsReceived.Text, Globalization.NumberStyles.Number)
            ' The label is filled between two counter reads, so its value must lie between them.
            Assert.InRange(Shown, Before, Loopback.GetIPv4Statistics().UnicastPacketsReceived)
            ' The maximum of m_NetMatrix2 comes from the MaxDownSpeed setting.
            Assert.Equal(Global.GoGetHardware.My.MySettings.Default.MaxDownSpeed, CLng(Form.m_NetMatrix2.Maximum))
            ' About 400 kBit/s over the loopback interface for 2.5 seconds: m_NetThread graphs it.
            Using Udp As New Net.Sockets.UdpClient()
                For i As Integer = 1 To 250
                    ' 250 datagrams of 500 bytes go to the discard port 9: 1,000,000 bits in about
                    ' 2.5 seconds.
                    Udp.Send(New Byte(499) {}, 500, "127.0.0.1", 9)
                    Threading.Thread.Sleep(10)
                Next
            End Using
            Assert.True(Form.m_NetMatrix2.Value > 0 AndAlso Form.m_NetMatrix3.Value > 0)
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WorkingSetThreadKeepsRunning()
        Dim Form As uiMain = NewMainForm()
        Try
            ' The pause gives the trimming thread time to start and, if it were to end, to end.
            Threading.Thread.Sleep(300)
            Assert.True(CType(GetPrivate(Form, "m_WorkingSizeThread"), Threading.Thread).IsAlive)
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OverlayShowsThisMachinesValuesInTheCorner()
        Dim Form As uiMain = NewMainForm()
        Try
            Assert.Matches("^\d+ Tage \d\d:\d\d:\d\d$", cMain.GetWindowsUpTime())
            ' The upper bound leaves room for processes started between the two counts.
            Assert.InRange(CInt(cMain.GetProcessCount()), 1, Process.GetProcesses().Length + 50)
            Dim Drives() As DriveInfo = DriveInfo.GetDrives().Where(Function(d) d.IsReady AndAlso d.DriveType = DriveType.Fixed).ToArray()
            Dim Rows() As String = cMain.GetFreeDriveSpace()
            Assert.Equal(Drives.Length, Rows.Length)
            ' Row 0 is the first ready fixed drive, e.g. C:\ 12,5 GB von 100 GB frei.
            Assert.Matches("^" & Text.RegularExpressions.Regex.Escape(Drives(0).Name) & " [\d.,]+ GB von [\d.,]+ GB frei$", Rows(0))
            Assert.DoesNotContain("127.0.0.1", cMain.GetIP().Cast(Of String))
            Form.TextBox1.Text = "Hallo"
            ' The Leave handler is what copies the text to the background display.
            CallPrivate(Form, "TextBox1_Leave", Form.TextBox1, EventArgs.Empty)
            Assert.Equal("Hallo", Form.CBackgroundShow1.SetText)
            Form.chk_ShowDontShow.Checked = True
            Dim Desk As uiDesk = GetPrivate(Form, "m_Desk")
            ' The overlay sits in the bottom-right corner of the primary screen's working area.
            Assert.Equal(Screen.PrimaryScreen.WorkingArea.Right, Desk.Right)
            Assert.Equal(Screen.PrimaryScreen.WorkingArea.Bottom, Desk.Bottom)
            Form.chk_ShowDontShow.Checked = False
        Finally
            Form.Dispose()
        End Try
    End Sub

End Class
