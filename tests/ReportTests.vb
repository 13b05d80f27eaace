''' <summary>
''' Drives the main form's report through its tree of category nodes, its buttons and its menus,
''' using instances set up by UseRepository, and checks the rows that end up in lvw_Report. Each
''' test checks or selects nodes, starts the report, and reads the list through Rows, which first
''' waits for Bgw_Report to finish. Settings are shared by all tests through MySettings.Default.
''' Each test therefore puts its changed settings back and disposes the form in Finally.
''' </summary>
Public Class ReportTests

    ''' <summary>
    ''' Searches the whole tree, child nodes included, by node key and takes the first match; an
    ''' unknown key fails with an index error because Find then returns an empty array.
    ''' </summary>
    Private Shared Function Node(ByVal Form As uiMain, ByVal Name As String) As TreeNode
        Return Form.Trv_Main.Nodes.Find(Name, True)(0)
    End Function

    ''' <summary>Waits for Bgw_Report, then gives lvw_Report's rows as "property|value".</summary>
    Private Shared Function Rows(ByVal Form As uiMain) As List(Of String)
        ' The report runs on a background worker, so messages are pumped until it is done or 20
        ' seconds pass; after a timeout the rows present so far are returned as they are.
        Dim Until As Date = Now.AddSeconds(20)
        While Form.Bgw_Report.IsBusy AndAlso Now < Until
            Application.DoEvents()
        End While
        ' A header row becomes its text alone, and a property row becomes name and value joined by
        ' a bar, such as Name|CPU A.
        Return Form.lvw_Report.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
    End Function

    <Fact>
    Public Sub ReportShowsCheckedClassesDecodedAndTranslated()
        ' Family is only shown in expert mode, while the numeric codes of ProcessorType,
        ' BiosCharacteristics and Availability are turned into German text.
        UseRepository("<instance class='Win32_Processor'><property name='Name'>CPU A</property><property name='ProcessorType'>3</property><property name='Family'>198</property></instance>" & _
                      "<instance class='Win32_Processor'><property name='Name'>CPU B</property></instance>" & _
                      "<instance class='Win32_BIOS'><property name='BiosCharacteristics' array='true'><value>7</value><value>11</value></property></instance>" & _
                      "<instance class='Win32_VideoController'><property name='Availability'>3</property></instance>")
        Dim Form As uiMain = NewMainForm()
        Try
            Node(Form, "nd_Processor").Checked = True
            Node(Form, "nd_Bios").Checked = True
            Node(Form, "nd_Video").Checked = True
            Form.cmd_MakeReport.PerformClick()
            ' Categories come out in the order of their numbered titles, not in the order the
            ' nodes were checked, and each instance gets its own numbered subheading; the two BIOS
            ' codes become one comma-separated text.
            Assert.Equal({"02. Bios Infos", "BIOS 1", "BIOS-Eigenschaften|PCI wird unterstützt, BIOS ist aktualisierbar (Flash)", _
                          "03. Grafik Infos", "Grafikkarte 1", "Verfügbarkeit|In Betrieb / volle Leistung", "06. Prozessor Infos", "Prozessor 1", "Name|CPU A", "Prozessortyp|Zentraler Prozessor", "Prozessor 2", "Name|CPU B"}, Rows(Form))
            Assert.Equal("Header", Form.lvw_Report.Items(0).Tag)
            Assert.True(Form.cmd_MakeReport.Enabled)
            GoGetHardware.My.MySettings.Default.Expert = True
            ' With expert mode on, the menu entry builds the report again, and the raw Family
            ' value now appears.
            Form.mnu_DoMakeReport.PerformClick()
            Assert.Contains("Family|198", Rows(Form))
        Finally
            GoGetHardware.My.MySettings.Default.Expert = False
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub EventReportKeepsOnlyTheLastDaysUnlessZero()
        ' Event 1 carries a time stamp in WMI form at the current UTC time, so it falls inside the
        ' filter window, while event 2 lies years back.
        Dim Today As String = Date.UtcNow.ToString("yyyyMMddHHmmss") & ".000000-000"
        UseRepository("<instance class='Win32_NTLogEvent'><property name='EventCode'>1</property><property name='TimeGenerated'>" & Today & "</property></instance>" & _
                      "<instance class='Win32_NTLogEvent'><property name='EventCode'>2</property><property name='TimeGenerated'>20200101000000.000000-000</property></instance>")
        Dim Form As uiMain = NewMainForm()
        Dim Days As Integer = GoGetHardware.My.MySettings.Default.EventLogFilterDays
        Try
            Node(Form, "nd_Events").Checked = True
            ' Three days keeps only the recent event; zero turns the filter off, so both events
            ' are listed.
            GoGetHardware.My.MySettings.Default.EventLogFilterDays = 3
            Form.cmd_MakeReport.PerformClick()
            Assert.Equal({"Ereigniskennung|1"}, Rows(Form).Where(Function(r) r.StartsWith("Ereigniskennung")))
            GoGetHardware.My.MySettings.Default.EventLogFilterDays = 0
            Form.cmd_MakeReport.PerformClick()
            Assert.Equal(2, Rows(Form).Where(Function(r) r.StartsWith("Ereigniskennung")).Count)
        Finally
            GoGetHardware.My.MySettings.Default.EventLogFilterDays = Days
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RegionMenusCheckTheirRegionAndAllOrNone()
        Dim Form As uiMain = NewMainForm()
        Try
            ' The mainboard menu checks the nodes of its region, USB controllers included, and
            ' leaves other regions unchecked.
            Form.mnu_Mainboard.PerformClick()
            Assert.True(Node(Form, "nd_MainboardMain").Checked)
            Assert.True(Node(Form, "nd_USBController").Checked)
            Assert.False(Node(Form, "nd_Bios").Checked)
            Form.mnu_Checkall.PerformClick()
            Assert.True(Node(Form, "nd_Events").Checked)
            Form.mnu_Uncheckall.PerformClick()
            Assert.False(Node(Form, "nd_USBController").Checked)
            Form.mnu_Clear.PerformClick()
            Assert.Equal(0, Form.lvw_Report.Items.Count)
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SelectedCategoryIsReportedAloneOnlyWhenSet()
        UseRepository("<instance class='Win32_BaseBoard'><property name='Manufacturer'>ACME</property></instance>")
        Dim Form As uiMain = NewMainForm()
        Dim Setting As Boolean = GoGetHardware.My.MySettings.Default.CreateCategorieReport
        Try
            ' With the setting off, selecting a category node makes no report of it.
            GoGetHardware.My.MySettings.Default.CreateCategorieReport = False
            Node(Form, "nd_Bios").Checked = True
            Form.Trv_Main.SelectedNode = Node(Form, "nd_Mainboard")
            Assert.DoesNotContain("Hersteller|ACME", Rows(Form))
            GoGetHardware.My.MySettings.Default.CreateCategorieReport = True
            ' With the setting on, only the selected category is reported and the checked BIOS
            ' node is ignored; the processor title stands alone because the repository holds no
            ' processor.
            Form.Trv_Main.SelectedNode = Node(Form, "nd_Processor")
            Assert.Equal({"06. Prozessor Infos"}, Rows(Form))
            Form.Trv_Main.SelectedNode = Node(Form, "nd_Mainboard")
            Assert.Equal({"04. Mainboard Infos", "Mainboard 1", "Hersteller|ACME"}, Rows(Form))
        Finally
            GoGetHardware.My.MySettings.Default.CreateCategorieReport = Setting
            Form.Dispose()
        End Try
    End Sub

End Class
