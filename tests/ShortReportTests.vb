''' <summary>The short report, lvw_Report saved as RTF and HTML, and a list copied to the clipboard.</summary>
Public Class ShortReportTests

    ''' <summary>
    ''' Builds one property element with a double-quoted name for a single value; array values need
    ''' their own value elements, as IPAddress does below.
    ''' </summary>
    Private Function Prop(ByVal Name As String, ByVal Value As String) As String
        Return "<property name=""" & Name & """>" & Value & "</property>"
    End Function

    ''' <summary>lvw_Report holding a property row, a header row and another property row.</summary>
    Private Function FormWithRows() As uiMain
        ' Clears the list and fills it through the form's private row methods, so the save and
        ' copy tests get a fixed list without running a report.
        Dim Form As uiMain = NewMainForm()
        Form.lvw_Report.Items.Clear()
        CallPrivate(Form, "AddReportRow", "GoGetHardware", "V 1")
        CallPrivate(Form, "AddReportHeader", "Prozessor")
        CallPrivate(Form, "AddReportRow", "Name", "AMD Ryzen 5")
        Return Form
    End Function

    <Fact>
    Public Sub ShortReportShowsTheSummaryAndTheDrivesOnlyWhenChosen()
        UseRepository("<instance class=""Win32_OperatingSystem"">" & Prop("Caption", "Windows 10 Pro") & Prop("Version", "10.0") &
                      Prop("TotalVisibleMemorySize", "16000") & Prop("FreePhysicalMemory", "9000") &
                      Prop("LastBootUpTime", "20261215081500.500000+060") & Prop("LocalDateTime", "20261215101500.000000+060") & "</instance>" &
                      "<instance class=""Win32_Processor"">" & Prop("Name", "AMD Ryzen 5") & "</instance>" &
                      "<instance class=""Win32_NetworkAdapterConfiguration"">" & Prop("IPEnabled", "True") &
                      "<property name=""IPAddress"" array=""true""><value>10.0.0.5</value></property></instance>" &
                      "<instance class=""Win32_LogicalDisk"">" & Prop("DeviceID", "C:") & Prop("DriveType", "3") & Prop("Size", "500") & Prop("FreeSpace", "200") & "</instance>")
        Dim Settings As Global.GoGetHardware.My.MySettings = Global.GoGetHardware.My.MySettings.Default
        Dim Form As uiMain = NewMainForm()
        Try
            ' The short report is built once with the drive section and once without, on the same
            ' form, so the second run must replace the rows of the first.
            For Each ShowDisks As Boolean In {True, False}
                Settings.ShowDiskInfosShortReport = ShowDisks
                Form.mnu_ShortReport.PerformClick()
                ' Waits with no time limit, pumping messages so the worker's completion can fill
                ' the list.
                Do While Form.Bgw_ShortReport.IsBusy
                    Application.DoEvents()
                Loop
                ' Each row is prefixed with its tag, so headers read Header:text and untagged rows
                ' start with a bare colon.
                Dim Rows As List(Of String) = Form.lvw_Report.Items.Cast(Of ListViewItem).Select(Function(Item) CStr(Item.Tag) & ":" & String.Join("|", Item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(SubItem) SubItem.Text))).ToList()
                Assert.Equal("Header:Kurzreport", Rows(0))
                ' Caption and version are joined by a space; the uptime is the span from boot to
                ' the machine's local time, here two hours.
                Assert.Contains(":Betriebssystem|Windows 10 Pro 10.0", Rows)
                Assert.Contains(":Prozessor|AMD Ryzen 5", Rows)
                Assert.Contains(":Freier physischer Speicher (KB)|9000", Rows)
                Assert.Contains(":Betriebszeit|02:00:00", Rows)
                Assert.Contains(":IP-Adresse|10.0.0.5", Rows)
                ' The drive header and its free space must appear exactly when the setting is on.
                Assert.Equal(ShowDisks, Rows.Contains("Header:C:") AndAlso Rows.Contains(":Freier Speicher (Bytes)|200"))
            Next
            ' Making a short report records a value in the setting for the last short report.
            Assert.NotEqual("", Settings.ApplicationLastShortReport)
        Finally
            Settings.ShowDiskInfosShortReport = True
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SaveRTFWritesTheRowsWithBoldHeaders()
        Dim FileName As String = Path.Combine(Path.GetTempPath(), "ggh-test-report.rtf")
        Dim Form As uiMain = FormWithRows()
        Try
            CallPrivate(Form, "SaveRTF", FileName)
            Dim Rtf As String = File.ReadAllText(FileName)
            ' Headers are written in bold, and each property row is written as name, tab, value.
            Assert.StartsWith("{\rtf1", Rtf)
            Assert.Contains("\b Prozessor", Rtf)
            Assert.Contains("Name" & vbTab & "AMD Ryzen 5", Rtf)
            Assert.Contains("GoGetHardware" & vbTab & "V 1", Rtf)
        Finally
            Form.Dispose()
            File.Delete(FileName)
        End Try
    End Sub

    <Fact>
    Public Sub SaveHTMLWritesHeadersAsSubtitlesAndRowsAsTables()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ggh-test-html")
        Dim Form As uiMain = FormWithRows()
        Try
            CallPrivate(Form, "SaveHTML", Path.Combine(Folder, "report.html"))
            Dim Html As String = File.ReadAllText(Path.Combine(Folder, "report.html"))
            ' Each part must follow the one before it.
            Dim At As Integer = 0
            For Each Part As String In {"<table>", "<b>GoGetHardware</b>", "</table>", "<P STYLE", "Prozessor", "</P>", "<table>", "<b>Name</b>", ">AMD Ryzen 5</font>", "</table>", "</HTML>"}
                ' Searching on from the end of the last match checks the order: rows before a
                ' header share one table, the header becomes a styled paragraph, the next rows
                ' start a new table, and the page ends with the HTML end tag.
                At = Html.IndexOf(Part, At)
                Assert.True(At >= 0, Part)
                At += Part.Length
            Next
            ' Saving also creates an images folder beside the page, so the whole folder is deleted
            ' afterwards.
            Assert.True(Directory.Exists(Path.Combine(Folder, "images")))
        Finally
            Form.Dispose()
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub CopyPutsTheListTabSeparatedOnTheClipboard()
        Dim Form As uiMain = FormWithRows()
        Try
            Form.mnu_CopyToClipboard.PerformClick()
            Dim NL As String = Environment.NewLine
            ' A header line carries only its text, and a property line carries name and value
            ' split by a tab; every line ends with a line break, the last one too.
            Assert.Equal("GoGetHardware" & vbTab & "V 1" & NL & "Prozessor" & NL & "Name" & vbTab & "AMD Ryzen 5" & NL, Clipboard.GetText())
        Finally
            Form.Dispose()
        End Try
    End Sub

End Class
