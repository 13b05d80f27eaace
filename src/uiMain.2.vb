Imports System.IO
Imports Microsoft.Win32
Imports System.Management
Imports System.Threading
Imports System.ServiceProcess
Imports System.Collections.Generic
Imports System.Threading.Thread
Imports System.Globalization
Imports System.Net.NetworkInformation
Imports System.Diagnostics
Imports System.Configuration
Imports System.Linq

Partial Public Class uiMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnu_Admin As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_CreateNewRessourceFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_LoadMainFormObjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_MainProxy As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_MainInternetConnection As System.Windows.Forms.LinkLabel
    Private WithEvents dlg_BrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Private WithEvents m_TimerShutdown As System.Windows.Forms.Timer = New System.Windows.Forms.Timer()

    Public Sub New()
        'Check and create nessesary directories and files
        If IO.Directory.Exists(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GoGetHardware\")) = False Then
            IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GoGetHardware\"))
        End If
        ' Overwritten with the current culture on every start. The fallback messages below depend
        ' on it before any language file is loaded.
        My.Settings.CurrentGUICulture = CultureInfo.CurrentCulture.Name
        'Sets the startdate if on version 1.0.0
        If My.Settings.ApplicationFirstRunDate.ToString = "" Then My.Settings.ApplicationFirstRunDate = DateTime.Now
        'Used if something unexpected goes wrong...
        Dim VarCurrentCulture As String = CultureInfo.CurrentCulture.Name
        'Sets the counter that says, that GogetHardware has been startet X times
        My.Settings.ApplicationStartCounter += 1
        m_Main = New cMain()
        'Check if nessesary ressource files are available
        cMain.CheckManifest()
        ' End stops the process at once, so no form events or settings saves run after it. The
        ' message language comes from the culture stored just above.
        If cMain.GetApplicationAvailablity = False Then
            If My.Settings.CurrentGUICulture = "de-DE" Then
                MsgBox(My.Settings.MsgNoRessourceFilesdeDE, MsgBoxStyle.Exclamation)
            Else
                MsgBox(My.Settings.MsgNoRessourceFilesOther, MsgBoxStyle.Exclamation)
            End If
            End
        End If
        'Read alle available languages
        Try
            m_AvailableLanguages = cMain.ReadLanguages()
        Catch ex As Exception
            If VarCurrentCulture = "de-DE" Then
                MsgBox("Die ausgewählte Sprache ist nicht richtig installiert, installieren Sie GoGetHardware nochmal neu." & vbNewLine & _
                       ex.Message.ToString, MsgBoxStyle.Exclamation)
            Else
                MsgBox("Sorry, could not load the choosen languagefile, GoGetHardware will be terminated." & vbNewLine & _
                       ex.Message.ToString, MsgBoxStyle.Exclamation)
            End If
            End
        End Try
        Dim strTemp() As String = Nothing
        'Read in all available languge and set defaultlanguage
        Dim Count As Integer = 0
        ' Each language entry is a "|"-separated line. Field 0 is the menu text, field 1 the menu
        ' item name, field 2 the value stored in My.Settings.Language, and field 3 the language
        ' folder, used with a leading "\". The loop stops at the first entry whose field 2 matches
        ' the saved language.
        While Count <= m_AvailableLanguages.Count - 1
            strTemp = Split(CType(m_AvailableLanguages(Count), String), "|")
            If My.Settings.Language.ToString = strTemp(2).ToString Then
                m_Language = "\" + strTemp(3).ToString
                m_Translate = New cGetControls(Me, m_Language, cGetControls.FormMode.WriteToForm, Nothing)
                Try
                    ' A test lookup so that a broken language file shows its message and ends the
                    ' program here, not later on the splash screen or in the form.
                    m_Translate.Read_ResX("Test")
                Catch ex As Exception
                    If VarCurrentCulture = "de-DE" Then
                        MsgBox("Die ausgewählte Sprache ist nicht richtig installiert, installieren Sie GoGetHardware nochmal neu." & vbNewLine & _
                               ex.Message.ToString, MsgBoxStyle.Exclamation)
                    Else
                        MsgBox("Sorry, could not load the choosen languagefile, GoGetHardware will be terminated." & vbNewLine & _
                               ex.Message.ToString, MsgBoxStyle.Exclamation)
                    End If
                    End
                End Try
                Exit While
            End If
            Count = Count + 1
        End While
        ' m_Translate is only assigned inside the loop above, so My.Settings.Language must match
        ' field 2 of one entry before this line runs.
        SplashScreen.Splasher.Status = m_Translate.Read_ResX("SplCreateForm")
        ' lvw_Tasks exists only after InitializeComponent, so the sorter must be attached after
        ' it.
        Me.InitializeComponent()
        m_ColumnSorter = New cColumnSorter()
        lvw_Tasks.ListViewItemSorter = m_ColumnSorter
    End Sub

#Region "GUI"

#Region " ------ setup Language on Mainform -------- "

    ''' <summary>Show Progress on form load</summary>
    Private Sub ShowLog(ByVal sender As Object, ByVal e As EventArgs)
        ' Dispatches on the sender's control name through late binding. pan_LogMain and
        ' mnu_Refresh show the error log, and mnu_Refresh2 shows the watch log.
        Select Case sender.Name
            Case "pan_LogMain", "mnu_Refresh"
                If File.Exists(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GoGetHardware\UnexpectedError.txt")) Then
                    rtb_Log.LoadFile(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GoGetHardware\UnexpectedError.txt"), RichTextBoxStreamType.PlainText)
                    ' LoadFile replaces the whole content. An empty file still gets the
                    ' placeholder text.
                    If rtb_Log.TextLength = 0 Then rtb_Log.AppendText(m_Translate.Read_ResX("rtbNoErrors"))
                Else
                    ' Without a file the current text is kept, and the placeholder is only added
                    ' to an empty box.
                    If rtb_Log.TextLength = 0 Then
                        rtb_Log.AppendText(m_Translate.Read_ResX("rtbNoErrors"))
                    End If
                End If
            Case "mnu_Refresh2"
                If File.Exists(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GoGetHardware\Watcher.txt")) Then
                    rtb_Log.LoadFile(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GoGetHardware\Watcher.txt"), RichTextBoxStreamType.PlainText)
                    If rtb_Log.TextLength = 0 Then rtb_Log.AppendText(m_Translate.Read_ResX("rtbNoWatch"))
                Else
                    ' The condition is true for any length, so the box is always cleared before
                    ' the placeholder is shown.
                    If rtb_Log.TextLength = 0 Or rtb_Log.TextLength <> 0 Then
                        rtb_Log.Clear()
                        rtb_Log.AppendText(m_Translate.Read_ResX("rtbNoWatch"))
                    End If
                End If
        End Select
    End Sub

#End Region

#Region "Translation"

    Private Sub Translate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Counter As Integer = 0
        Dim Templine() As String = Nothing
        While Counter <= m_AvailableLanguages.Count - 1
            Templine = Split(CType(m_AvailableLanguages(Counter), String), "|")
            ' The menu item name was set from field 1 in CreateLanguageMenu. Without a match, the
            ' language stays unchanged.
            If CType(sender, ToolStripMenuItem).Name.ToString = Templine(1).ToString Then
                My.Settings.Language = Templine(2).ToString
                m_Language = "\" + Templine(3).ToString
                Exit While
            End If
            Counter = Counter + 1
        End While
        ' Rebuilt with the new language so the closing message appears in it. The new language
        ' takes effect on the next start, because the application exits here.
        m_Translate = New cGetControls(Me, m_Language, cGetControls.FormMode.WriteToForm, Nothing)
        MsgBox(m_Translate.Read_ResX("MsgCloseGGH"), MsgBoxStyle.Exclamation)
        Application.Exit()
    End Sub

    Private Sub CreateLanguageMenu()
        Dim strLine() As String = Nothing

        Dim mnu_LanguageLine As ToolStripMenuItem = Nothing
        ' The language menu is only added when at least one language exists.
        If m_AvailableLanguages.Count > 0 Then
            head_MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {mnu_Language})
        End If

        For intI As Integer = 0 To m_AvailableLanguages.Count - 1
            strLine = Split(CType(m_AvailableLanguages(intI), String), "|")
            mnu_LanguageLine = New ToolStripMenuItem
            With mnu_LanguageLine
                ' Translate finds the language again by this name.
                .Name = strLine(1).ToString
                .Text = strLine(0).ToString
            End With
            AddHandler mnu_LanguageLine.Click, AddressOf Translate
            mnu_Language.DropDownItems.Add(mnu_LanguageLine)
        Next intI
    End Sub

#End Region

#Region "Form Show"

    ''' <summary>Set User Configuration</summary>
    Private Sub GetUserConfiguration()
        Dim trickMe = My.Settings
        'Set the start filename for report
        txt_FileName.Text = trickMe.FileName
        'Set applicationmode
        chk_Expert.Checked = trickMe.Expert
        'Set watch eventlogfilter
        MaskedTextBox1.Text = trickMe.EventLogFilterDays.ToString
        'delete all diskchartfiels in folder AppData\GoGetHardware
        chk_DiskChart.Checked = trickMe.DeleteDiskChartFiles
        'Set Language(s)
        txt_Language.Text = trickMe.Language
        'Select Categories for Report
        chk_Categories.Checked = trickMe.CreateCategorieReport
        'Directory to "watch"
        txt_WatchPath.Text = trickMe.WatchPath
        'Write the watchfile to drive
        chk_WriteWatchToFile.Checked = trickMe.WriteWatchToFile
        'Send a debugmail     
        chk_DebugMail.Checked = trickMe.SMTPMail
        'Show the short disk info in short report
        chk_FreeDiscSpaceShortReport.Checked = trickMe.ShowDiskInfosShortReport
        'Use Proxy for Update check
        chk_UseProxy.Checked = trickMe.UseProxy
        'Check for update at GoGetHardware Application start
        chk_UpdateCheckEveryStart.Checked = trickMe.UpdateCheckEveryStart
        'Show question before quit
        chk_FormClosing.Checked = trickMe.FormClosing
        trickMe = Nothing
    End Sub

    ''' <summary>Load the autoruns into the listbpx</summary>
    ''' <param name="sender">The calling object</param>
    ''' <param name="e">Any EventArgs</param>
    Private Sub LoadAutoStartItems(ByVal sender As Object, ByVal e As EventArgs)

        ' Each checked source appends in this order, so rows appear as registry, startup folder,
        ' system files, then services.
        lvw_AutoStarts.Items.Clear()
        If mnu_AutostartsRegistry.Checked Then cMain.GetRegistryItems(lvw_AutoStarts)
        If mnu_AutostartsAutostart.Checked Then cMain.GetStartup(lvw_AutoStarts)
        If mnu_AutostartsSystemFiles.Checked Then cMain.GetSysFile(lvw_AutoStarts)
        If mnu_AutostartsServices.Checked Then cMain.GetServices(lvw_AutoStarts)
    End Sub

#End Region

#End Region

#Region "Task manager"

    Dim m_Pid As String
    Dim m_Temp As String
    Private m_ColumnSorter As cColumnSorter

    Private Sub cKill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_KillTask.Click
        If MsgBox(m_Translate.Read_ResX("KillProcess"), MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = vbCancel Then Exit Sub
        Try
            ' m_Pid is a string, converted implicitly to Integer here.
            Dim objProc As Process = Process.GetProcessById(m_Pid)
            objProc.Kill()
            ' The row is only removed after Kill succeeds. On an exception the list stays as it
            ' is.
            lvw_Tasks.Items.Remove(lvw_Tasks.SelectedItems(0))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_PropertiesTask.Click
        cMain.FillTaskDetails(lvw_Properties, m_Temp)
    End Sub

    Private Sub lvw_Tasks_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvw_Tasks.ColumnClick
        ' Clicking the sorted column again reverses the order. A new column always starts
        ' ascending.
        If e.Column = m_ColumnSorter.SortColumn Then
            If m_ColumnSorter.Order = SortOrder.Ascending Then
                m_ColumnSorter.Order = SortOrder.Descending
            Else
                m_ColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            m_ColumnSorter.SortColumn = e.Column
            m_ColumnSorter.Order = SortOrder.Ascending
        End If
        Me.lvw_Tasks.Sort()
    End Sub

    Private Sub lvw_Tasks_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lvw_Tasks.ItemSelectionChanged
        ' ItemSelectionChanged also fires when a row is deselected, so m_Pid and m_Temp hold the
        ' last row touched, not only the selected one. Sub-item 1 holds the process id.
        m_Pid = CStr(e.Item.SubItems(1).Text)
        m_Temp = CStr(e.Item.Text)
    End Sub

#End Region

#Region "MainForm"
#Region "Form Start/End"

    ''' <summary>Handles the Load-Event of the main Form</summary>
    ''' <param name="sender">The object that raised the event</param>
    ''' <param name="e">The EventArgs</param>
    ''' <remarks>Load a 2nd thread for working set size to minimize app memory usage</remarks>
    Private Sub uiMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SplashScreen.Splasher.Status = m_Translate.Read_ResX("SplLoadingCore")
        ' Replaces the cMain created in the constructor, now with the translator.
        m_Main = New cMain(m_Translate)
        'Create Performance objects
        SplashScreen.Splasher.Status = m_Translate.Read_ResX("SplLoadingPerf")
        m_Counters = New cCounters()
        'Create Language object
        SplashScreen.Splasher.Status = m_Translate.Read_ResX("SplLoadingLanguage")
        m_ErrorProvider = New cErrorProviderExtended()
        SplashScreen.Splasher.Status = m_Translate.Read_ResX("SplCreateControls")
        'Create Handles for all Controls.
        AddHandler mnu_AutostartsSystemFiles.Click, AddressOf LoadAutoStartItems
        AddHandler mnu_AutostartsServices.Click, AddressOf LoadAutoStartItems
        AddHandler mnu_AutostartsAutostart.Click, AddressOf LoadAutoStartItems
        AddHandler mnu_AutostartsRegistry.Click, AddressOf LoadAutoStartItems

        AddHandler mnu_SaveRTF.Click, AddressOf Save
        AddHandler mnu_SaveHTML.Click, AddressOf Save
        AddHandler mnu_CopyToClipboard.Click, AddressOf Save
        AddHandler mnu_AutostartsCopyClipboard.Click, AddressOf Save
        AddHandler mnu_WindowsDriverCopyClipboard.Click, AddressOf Save
        AddHandler mnu_TaskManagerCopyClipboard.Click, AddressOf Save
        AddHandler mnu_CopyErrorToClipboard.Click, AddressOf Save

        AddHandler mnu_Cookies.Click, AddressOf AddFilesTo
        AddHandler mnu_TempInternetFiles.Click, AddressOf AddFilesTo
        AddHandler mnu_InternetHistory.Click, AddressOf AddFilesTo

        AddHandler mnu_DoMakeReport.Click, AddressOf MakeReport
        AddHandler cmd_MakeReport.Click, AddressOf MakeReport
        AddHandler mnu_ShortReport.Click, AddressOf MakeShortReport
        AddHandler cmd_ShortReport.Click, AddressOf MakeShortReport

        'Show progress on Load main form
        AddHandler pan_LogMain.VisibleChanged, AddressOf ShowLog
        ' ShowLog tells these senders apart by their Name.
        AddHandler mnu_Refresh.Click, AddressOf ShowLog
        AddHandler mnu_Refresh2.Click, AddressOf ShowLog

        'SetTabVisible replaces all panels... 
        AddHandler cmd_Report.Click, AddressOf SetTabVisible
        AddHandler cmd_Autostart.Click, AddressOf SetTabVisible
        AddHandler cmd_NetProcess.Click, AddressOf SetTabVisible
        AddHandler cmd_Process.Click, AddressOf SetTabVisible
        AddHandler cmd_Log.Click, AddressOf SetTabVisible
        AddHandler cmd_Task.Click, AddressOf SetTabVisible
        AddHandler cmd_Options.Click, AddressOf SetTabVisible
        AddHandler cmd_Drivers.Click, AddressOf SetTabVisible
        AddHandler cmd_DiskChart.Click, AddressOf SetTabVisible
        AddHandler cmd_Files.Click, AddressOf SetTabVisible
        AddHandler mnu_StartingPage.Click, AddressOf SetTabVisible
        AddHandler cmd_Home.Click, AddressOf SetTabVisible

        'Open Windows Control options Dialogs
        AddHandler cmd_Accessibility.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Network.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Display.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Phone.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Mouse.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Software.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Sound.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Users.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_System.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Power.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Game.Click, AddressOf OpenWindowsDialog
        AddHandler cmd_Region.Click, AddressOf OpenWindowsDialog

        'Check "Report Regions"
        AddHandler mnu_Windows.Click, AddressOf MenuCheckRegions
        AddHandler mnu_Others.Click, AddressOf MenuCheckRegions
        AddHandler mnu_Network.Click, AddressOf MenuCheckRegions
        AddHandler mnu_Display.Click, AddressOf MenuCheckRegions
        AddHandler mnu_DirectX.Click, AddressOf MenuCheckRegions
        AddHandler mnu_Drives.Click, AddressOf MenuCheckRegions
        AddHandler mnu_Log.Click, AddressOf MenuCheckRegions

        'Delete Logfile
        AddHandler mnu_DeleteMainLogFile.Click, AddressOf DeleteLogFile
        AddHandler mnu_DeleteWatchFile.Click, AddressOf DeleteLogFile

        Me.Text = "GoGetHardware"

        'Sets listview layout
        With Me.lvw_Report
            .View = View.Details
            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(0).Width = 250
            .Columns(1).TextAlign = HorizontalAlignment.Left
            ' Column 1 fills the rest of the width. For example, a list 600 wide gives 600 − 250 =
            ' 350.
            .Columns(1).Width = lvw_Report.Width - lvw_Report.Columns(0).Width
        End With

        'Start Performance couter timer to display realy time values
        m_TimerCPU.Enabled = True
        ' In milliseconds, so one second.
        m_TimerShutdown.Interval = 1000

        m_CPUCount = cCounters.GetCPUCount

        AddMatrix(m_CPUCount)

        '"Attach" Error provider
        m_ErrorProvider.Controls.Add(CType(txt_FileName, Object), m_Translate.Read_ResX("ErrFileName"))

        'ALL Controls are now initialized needed or not and will be disabled, so that nothing bad can happen (no need to abort the program when a control is used to early) 
        EnableControls(EnabledType.StartingUp)

        lvw_Report.Items.AddRange(cMain.GetWelcomeText)

        'Fill Tasks at the taskmanager
        cMain.FillTasks(lvw_Tasks)
        ' LoadAutoStartItems does not read sender or e, so passing the Load arguments is harmless.
        LoadAutoStartItems(sender, e)
        cMain.GetLoadedDrivers(lvw_LoadedDrivers, lvw_NotLoadedDrivers)
        'Fill Network informationn 
        AddHandler NetworkChange.NetworkAddressChanged, AddressOf networkChange_NetworkAddressChanged
        UpdateNetworkInformation()
        ' Built before the form is translated, so the items keep field 0 as their text.
        CreateLanguageMenu()

        'Translate MainUI---
        m_Translate.Translate(Me, m_Language, cGetControls.FormMode.WriteToForm)
        'Just to  test translation works
        CBackgroundShow1.SetText = m_Translate.Read_ResX("ColorTest")
        'Set user configuration
        GetUserConfiguration()
        'Close Splashscreen, GoGetHardware is ready
        SplashScreen.Splasher.Close()

        ' Aborted in FormClosing if still running.
        m_WorkingSizeThread = New Thread(AddressOf Me.SetProcessWorkingSetSize)
        m_WorkingSizeThread.Start()

        'Searching for GoGetHardware updates
        If My.Settings.UpdateCheckEveryStart Then cMain.CheckForUpdate()
    End Sub

    ''' <summary>
    ''' Scroll Lock on the Form and Show Admin Dropdownbutton
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Dim m_AdminMenuVisible As Boolean
    Private Sub uiMain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The form's KeyDown sees keys typed into child controls only when KeyPreview is True.
        ' Each press toggles the admin menu and the XML tree buttons.
        If e.KeyCode = Keys.Scroll Then
            If m_AdminMenuVisible = False Then
                head_MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {mnu_Admin})
                cmd_ExportTreeXML.Visible = True
                cmd_ImportXMLTree.Visible = True
                m_AdminMenuVisible = True
            Else
                head_MainMenu.Items.Remove(mnu_Admin)
                cmd_ExportTreeXML.Visible = False
                cmd_ImportXMLTree.Visible = False
                m_AdminMenuVisible = False
            End If
        End If
    End Sub


    ''' <summary>Handles the FormClosing-Event of the main Form</summary>
    ''' <param name="sender">The object that raised the event</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub uiMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling returns before anything below runs, so the watcher and threads keep going.
        If My.Settings.FormClosing Then
            If MsgBox(m_Translate.Read_ResX("MsgFormClosing"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = vbNo Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        'kill Watcher if running
        If m_FileSystemWatcher.EnableRaisingEvents Then
            m_FileSystemWatcher.EnableRaisingEvents = False
            m_FileSystemWatcher.Dispose()
        End If
        'Kill sphereThead if still running...
        If Not m_NetThread Is Nothing Then
            ' Abort raises a ThreadAbortException inside that thread.
            m_NetThread.Abort()
        End If

        If Not m_WorkingSizeThread Is Nothing Then
            m_WorkingSizeThread.Abort()
        End If
        If My.Settings.DeleteDiskChartFiles = True Then
            cFilesystem.DeleteXMLFiles()
        End If
    End Sub

    ''' <summary>Handles the FormClosed-Event of the main Form</summary>
    ''' <param name="sender">The object that raised the event</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub uiMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' m_Desk is Nothing when the overlay was never shown or was turned off. Errors are
            ' logged rather than shown because the form is closing.
            If m_Desk IsNot Nothing Then
                m_Desk.Close() ' End timer and frees acquired resources
            End If
        Catch ex As Exception
            cMain.WriteLogFile(ex, cMain.LogFileType.AddError, "")
        End Try
        'Kill Timer()
        m_TimerShutdown.Dispose()
        m_TimerCPU.Dispose()
    End Sub

#End Region

#Region "Options"

    ''' <summary>Show/Hide GoGetHardwareOnDesk</summary>
    ''' <param name="sender">The calling object</param>
    ''' <param name="e">Any EventArgs</param>
    Private Sub chk_ShowDontShow_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_ShowDontShow.CheckedChanged
        If chk_ShowDontShow.Checked Then
            ' An existing overlay is reused. Colour and font are applied again on every show.
            If m_Desk Is Nothing Then
                m_Desk = New uiDesk(m_Translate)
            End If
            m_Desk.DeskColor = CBackgroundShow1.SetColor
            m_Desk.DeskFont = CBackgroundShow1.SetFont
            m_Desk.Show()
        Else
            m_Desk.Close()
            m_Desk.Dispose()
            ' Cleared so the next check creates a fresh overlay.
            m_Desk = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub chk_Expert_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_Expert.CheckedChanged
        My.Settings.Expert = chk_Expert.Checked
    End Sub

    Private Sub chk_DebugMail_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_DebugMail.CheckedChanged
        My.Settings.SMTPMail = chk_DebugMail.Checked
    End Sub

    Private Sub chk_FormClosing_checkedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_FormClosing.CheckedChanged
        My.Settings.FormClosing = chk_FormClosing.Checked
    End Sub

    Private Sub chk_UpdateCheckEveryStart_checkedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_UpdateCheckEveryStart.CheckedChanged
        My.Settings.UpdateCheckEveryStart = chk_UpdateCheckEveryStart.Checked
    End Sub

    Private Sub chk_FreeDiscSpaceShortReport_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_FreeDiscSpaceShortReport.CheckedChanged
        My.Settings.ShowDiskInfosShortReport = chk_FreeDiscSpaceShortReport.Checked
    End Sub

    ''' <summary>Store the filename in settings</summary>
    ''' <param name="sender">The calling object</param>
    ''' <param name="e">any EventArgs</param>
    ''' <remarks>Checks for invalid characters in filename in errorprovider</remarks>
    Private Sub txt_FileName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FileName.LostFocus
        ' The filename is only stored when validation passes. Otherwise the previous setting
        ' stays.
        If m_ErrorProvider.CheckAndShowSummaryErrorMessage Then
            My.Settings.FileName = txt_FileName.Text
        Else
            MsgBox(m_Translate.Read_ResX("ErrMsg"), MsgBoxStyle.Information)
        End If
    End Sub

#End Region

    Dim m_CPUCount As Integer

#End Region

#Region "Update CPU ToolstripProzent"

    Private Sub m_TimerCPU_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_TimerCPU.Tick
        UpdateProgress()
    End Sub

#End Region

#Region "Fields"

    Private components As System.ComponentModel.IContainer
    Private m_Translate As cGetControls
    Private m_AvailableLanguages As ArrayList
    Private m_Language As String
    Private m_Main As cMain
    Private m_Counters As cCounters
    Private m_ErrorProvider As cErrorProviderExtended
    Private m_Desk As uiDesk
    Private m_NetThread As Thread
    Private m_WorkingSizeThread As Thread

#End Region

#Region "Tabs"

    Public Enum EnabledType
        StartingUp
        ReportRunning
        ReportReady
    End Enum

    ''' <summary>
    ''' StartingUp: the welcome page and the start state of the controls. ReportRunning disables
    ''' what must not be used while a report is made, ReportReady enables it again.
    ''' </summary>
    Private Sub EnableControls(ByVal State As EnabledType)
        Select Case State
            Case EnabledType.StartingUp
                SetTabVisible(cmd_Home, EventArgs.Empty)
                cmd_EndWatch.Enabled = False
                cmd_ExportTreeXML.Visible = False
                cmd_ImportXMLTree.Visible = False
                cmb_Hours1.Enabled = False
                cmb_Min1.Enabled = False
                cmb_Hours2.Enabled = False
                cmb_Min2.Enabled = False
            Case EnabledType.ReportRunning, EnabledType.ReportReady
                Dim Ready As Boolean = (State = EnabledType.ReportReady)
                cmd_MakeReport.Enabled = Ready
                cmd_ShortReport.Enabled = Ready
                tsd_ReportMore.Enabled = Ready
                mnu_Choose.Enabled = Ready
                Trv_Main.Enabled = Ready
        End Select
    End Sub

    ''' <summary>Shows the panel of the clicked button and hides the others.</summary>
    Private Sub SetTabVisible(ByVal sender As Object, ByVal e As EventArgs)
        Dim Tab As Panel = pan_WelcomeMain
        Select Case sender.Name
            Case "cmd_Report" : Tab = pan_ReportMain
            Case "cmd_Process" : Tab = pan_ProcessesMain
            Case "cmd_NetProcess" : Tab = pan_NetworkMain
            Case "cmd_Autostart" : Tab = pan_AutoMain
            Case "cmd_Task" : Tab = pan_TaskMain
            Case "cmd_Drivers" : Tab = pan_DriversMain
            Case "cmd_Files" : Tab = pan_InternetMain
            Case "cmd_DiskChart" : Tab = pan_ChartingMain
            Case "cmd_Log" : Tab = pan_LogMain
            Case "cmd_Options" : Tab = pan_OptionsMain
        End Select
        For Each Item As Control In spl_MainContainer.Panel2.Controls
            Item.Visible = Item Is Tab
        Next
    End Sub

    ''' <summary>Fills the values of the welcome page.</summary>
    Private Sub pan_WelcomeMain_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pan_WelcomeMain.VisibleChanged
        If Not pan_WelcomeMain.Visible Then Exit Sub
        lbl_ApplicationCounterValue.Text = My.Settings.ApplicationStartCounter.ToString
        lbl_FirstApplicationStartDate.Text = My.Settings.ApplicationFirstRunDate
        lbl_LastApplicationHungDate.Text = My.Settings.ApplicationLastHung
        lbl_LastShortReportCreationTimeDate.Text = My.Settings.ApplicationLastShortReport
        lbl_UnexpectedErrorValue.Text = GetFileSize(cMain.GetLocalApplicationFolder() & "UnexpectedError.txt")
        lbl_WatcherValue.Text = GetFileSize(cMain.GetLocalApplicationFolder() & "Watcher.txt")
        lbl_Version.Text = "V " & My.Application.Info.Version.ToString
    End Sub

    Private Function GetFileSize(ByVal FileName As String) As String
        If File.Exists(FileName) Then Return New FileInfo(FileName).Length.ToString
        Return "0"
    End Function

#End Region

#Region "Report"

    ''' <summary>A header row of lvw_Report (a category or an instance): bold, Tag "Header".</summary>
    Private Sub AddReportHeader(ByVal Text As String)
        Dim Item As ListViewItem = lvw_Report.Items.Add(Text)
        Item.Font = New Font(lvw_Report.Font, FontStyle.Bold)
        Item.Tag = "Header"
    End Sub

    Private Sub AddReportRow(ByVal PropertyName As String, ByVal Value As String)
        lvw_Report.Items.Add(New ListViewItem(New String() {PropertyName, Value}))
    End Sub

    Private Sub MakeReport(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub Bgw_Report_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Bgw_Report.DoWork
    End Sub

    Private Sub Bgw_Report_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Bgw_Report.RunWorkerCompleted
    End Sub

    Private Sub MenuCheckRegions(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub mnu_Checkall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_Checkall.Click
    End Sub

    Private Sub mnu_Uncheckall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_Uncheckall.Click
    End Sub

    Private Sub mnu_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_Clear.Click
    End Sub

    Private Sub Trv_Main_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles Trv_Main.AfterSelect
    End Sub

#End Region

#Region "Short report, save and print"

    Private Sub MakeShortReport(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub Bgw_ShortReport_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Bgw_ShortReport.DoWork
    End Sub

    Private Sub Bgw_ShortReport_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Bgw_ShortReport.RunWorkerCompleted
    End Sub

    Private Sub Save(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub mnu_ShowReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_ShowReport.Click
    End Sub

    Private Sub mnu_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_Print.Click
    End Sub

    Private Sub mnu_StartupCopyClipboard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_StartupCopyClipboard.Click
    End Sub

#End Region

#Region "Autostarts, tasks and drivers"

    ''' <summary>
    ''' Opens the selected autostart where it lives: a registry key in regedit.exe (which opens at
    ''' the key stored as its LastKey), a file's folder in explorer.exe.
    ''' </summary>
    Private Sub mnu_AutostartsGoto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_AutostartsGoto.Click
        If lvw_AutoStarts.SelectedItems.Count = 0 Then Exit Sub
        Dim Target As String = CStr(lvw_AutoStarts.SelectedItems(0).Tag)
        If Target.StartsWith("HKEY_") Then
            Registry.SetValue("HKEY_CURRENT_USER\" & My.Settings.RegistrySoftwareCurrentVersion & "Applets\Regedit", "LastKey", "Computer\" & Target)
            Process.Start("regedit.exe")
        Else
            Process.Start("explorer.exe", """" & Path.GetDirectoryName(Target) & """")
        End If
    End Sub

    ''' <summary>Fills txt_StartupCommands with the startup commands (WMI Win32_StartupCommand).</summary>
    Private Sub mnu_StartupStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_StartupStart.Click
        Dim Text As New System.Text.StringBuilder
        Using Searcher As New ManagementObjectSearcher("SELECT Name, Command, Location, User FROM Win32_StartupCommand")
            For Each Command As ManagementObject In Searcher.Get()
                For Each PropertyName As String In New String() {"Name", "Command", "Location", "User"}
                    Text.AppendLine(m_Translate.Read_ResX("prop_" & PropertyName) & ": " & CStr(Command(PropertyName)))
                Next
                Text.AppendLine()
            Next
        End Using
        txt_StartupCommands.Text = Text.ToString
    End Sub

    Private Sub mnu_RefreshTask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_RefreshTask.Click
        cMain.FillTasks(lvw_Tasks)
    End Sub

    Private Sub mnu_TaskManagerRefreshTasks_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_TaskManagerRefreshTasks.Click
        cMain.FillTasks(lvw_Tasks)
    End Sub

#End Region

#Region "CPU and network load, working set"

    Private Sub AddMatrix(ByVal CPUCount As Integer)
    End Sub

    Private Sub UpdateProgress()
    End Sub

    Private Sub UpdateNetworkInformation()
    End Sub

    Private Sub networkChange_NetworkAddressChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub pan_Network_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles pan_Network.Paint
    End Sub

    Private Sub SetProcessWorkingSetSize()
    End Sub

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.Leave
    End Sub

#End Region

#Region "Files, watcher, logs and disk chart"

    Private Sub AddFilesTo(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub Bgw_AddFiles_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Bgw_AddFiles.DoWork
    End Sub

    Private Sub Bgw_AddFiles_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Bgw_AddFiles.RunWorkerCompleted
    End Sub

    Private Sub mnu_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_Delete.Click
    End Sub

    Private Sub cmd_BrowseWatchFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_BrowseWatchFolder.Click
    End Sub

    Private Sub cmd_StartWatch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_StartWatch.Click
    End Sub

    Private Sub cmd_EndWatch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_EndWatch.Click
    End Sub

    Private Sub m_FileSystemWatcher_Created(ByVal sender As Object, ByVal e As FileSystemEventArgs) Handles m_FileSystemWatcher.Created
    End Sub

    Private Sub m_FileSystemWatcher_Deleted(ByVal sender As Object, ByVal e As FileSystemEventArgs) Handles m_FileSystemWatcher.Deleted
    End Sub

    Private Sub DeleteLogFile(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub chk_DiskChart_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_DiskChart.CheckedChanged
    End Sub

#End Region

#Region "Options, help and admin menu"

    Private Sub OpenWindowsDialog(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub chk_UseProxy_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_UseProxy.CheckedChanged
    End Sub

    Private Sub chk_Categories_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_Categories.CheckedChanged
    End Sub

    Private Sub MaskedTextBox1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles MaskedTextBox1.LostFocus
    End Sub

    Private Sub lbl_MainProxy_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lbl_MainProxy.LinkClicked
    End Sub

    Private Sub lbl_MainInternetConnection_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lbl_MainInternetConnection.LinkClicked
    End Sub

    Private Sub lbl_SendReport_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lbl_SendReport.LinkClicked
    End Sub

    Private Sub lbl_Click_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lbl_Click.LinkClicked
    End Sub

    Private Sub lbl_ClickInstall_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lbl_ClickInstall.LinkClicked
    End Sub

    Private Sub mnu_About_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_About.Click
    End Sub

    Private Sub mnu_Help_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_Help.Click
    End Sub

    Private Sub mnu_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_Close.Click
    End Sub

    Private Sub mnu_UpdateManual_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_UpdateManual.Click
    End Sub

    Private Sub mnu_CreateNewRessourceFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_CreateNewRessourceFile.Click
    End Sub

    Private Sub cmd_ExportTreeXML_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_ExportTreeXML.Click
    End Sub

    Private Sub cmd_ImportXMLTree_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_ImportXMLTree.Click
    End Sub

    Private Sub mnu_Serial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_Serial.Click
    End Sub

#End Region

#Region "Shutdown"

    Private Sub chk_Countdown_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_Countdown.CheckedChanged
    End Sub

    Private Sub chk_DoActionAt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_DoActionAt.CheckedChanged
    End Sub

    Private Sub chk_DoActionIn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_DoActionIn.CheckedChanged
    End Sub

    Private Sub m_TimerShutdown_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_TimerShutdown.Tick
    End Sub

#End Region

End Class
