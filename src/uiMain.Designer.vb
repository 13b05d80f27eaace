Partial Class uiMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("01. Benutzer/Gruppen Infos (lokal)")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("02. Bios Infos")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("03. MSI Pakete Infos")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("04. Registry Infos")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("05. Windows Infos")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("01. Windows", New System.Windows.Forms.TreeNode() {TreeNode55, TreeNode56, TreeNode57, TreeNode58, TreeNode59})
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("01. IDE Infos")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("02. IRQ-Settings Infos")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("03. Grafik Infos")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("04. Mainboard Infos")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("05. OnBoard Infos")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("06. Prozessor Infos")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("07. SCSI Controller Infos")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("08. Sound Infos")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("09. Speicher Infos")
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("10. System Steckplätze Infos")
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("11. USB Infos")
        Dim TreeNode72 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("12. USB Controller Infos")
        Dim TreeNode73 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("02. Mainboard", New System.Windows.Forms.TreeNode() {TreeNode61, TreeNode62, TreeNode63, TreeNode64, TreeNode65, TreeNode66, TreeNode67, TreeNode68, TreeNode69, TreeNode70, TreeNode71, TreeNode72})
        Dim TreeNode74 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("01. Netzwerkadapter Infos")
        Dim TreeNode75 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("02. Netzwerk Protokoll Infos")
        Dim TreeNode76 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("03. Konfiguration")
        Dim TreeNode77 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("03. Netzwerk", New System.Windows.Forms.TreeNode() {TreeNode74, TreeNode75, TreeNode76})
        Dim TreeNode78 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("01. Drucker Infos")
        Dim TreeNode79 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("02. Drucker Treiber Infos")
        Dim TreeNode80 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("03. Monitor Infos")
        Dim TreeNode81 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("04. Anzeige", New System.Windows.Forms.TreeNode() {TreeNode78, TreeNode79, TreeNode80})
        Dim TreeNode82 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("01. DirectX Version Info")
        Dim TreeNode83 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("05. DirectX", New System.Windows.Forms.TreeNode() {TreeNode82})
        Dim TreeNode84 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("01. CD-Rom Infos")
        Dim TreeNode85 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("02. Festplatte(n) Infos")
        Dim TreeNode86 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("06. Laufwerke", New System.Windows.Forms.TreeNode() {TreeNode84, TreeNode85})
        Dim TreeNode87 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("01. Driver VXD")
        Dim TreeNode88 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("02. Partitions Infos")
        Dim TreeNode89 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("03. Page File Info")
        Dim TreeNode90 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("04. Boot Infos")
        Dim TreeNode91 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("05. Dienste")
        Dim TreeNode92 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("07. Sonstiges", New System.Windows.Forms.TreeNode() {TreeNode87, TreeNode88, TreeNode89, TreeNode90, TreeNode91})
        Dim TreeNode93 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("01. System/Anwendungen/Sicherheit")
        Dim TreeNode94 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("08. Ereignisse", New System.Windows.Forms.TreeNode() {TreeNode93})
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiMain))
		Me.m_PrinterControl = New System.Drawing.Printing.PrintDocument
		Me.m_TimerCPU = New System.Windows.Forms.Timer(Me.components)
		Me.pan_Buttons = New System.Windows.Forms.Panel
		Me.pan_MainMenu = New System.Windows.Forms.Panel
		Me.mnu_ContextTask = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnu_KillTask = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_RefreshTask = New System.Windows.Forms.ToolStripMenuItem
		Me.tsl_Sep14 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_PropertiesTask = New System.Windows.Forms.ToolStripMenuItem
		Me.Bgw_ShortReport = New System.ComponentModel.BackgroundWorker
		Me.Bgw_Report = New System.ComponentModel.BackgroundWorker
		Me.Bgw_AddFiles = New System.ComponentModel.BackgroundWorker
		Me.m_FileSystemWatcher = New System.IO.FileSystemWatcher
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
		Me.m_TreeImages = New System.Windows.Forms.ImageList(Me.components)
		Me.spl_MainContainer = New GoGetHardware.cSplitContainer
		Me.pan_Tree = New System.Windows.Forms.Panel
		Me.head_Admin = New GoGetHardware.cHeaderStrip
		Me.mnu_Admin = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_CreateNewRessourceFile = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_LoadMainFormObjects = New System.Windows.Forms.ToolStripMenuItem
		Me.cmd_ImportXMLTree = New System.Windows.Forms.Button
		Me.cmd_ExportTreeXML = New System.Windows.Forms.Button
		Me.Trv_Main = New System.Windows.Forms.TreeView
		Me.head_Tree = New GoGetHardware.cHeaderStrip
		Me.tsl_Choice = New System.Windows.Forms.ToolStripLabel
		Me.cmd_Home = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_ShortReport = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_MakeReport = New System.Windows.Forms.ToolStripButton
		Me.pan_WelcomeMain = New System.Windows.Forms.Panel
		Me.pan_Welcome = New System.Windows.Forms.Panel
		Me.lbl_ClickInstall = New System.Windows.Forms.LinkLabel
		Me.lbl_ShowInstall = New System.Windows.Forms.Label
		Me.lbl_Click = New System.Windows.Forms.LinkLabel
		Me.lbl_ShowOutputDirectory = New System.Windows.Forms.Label
		Me.lbl_HeaderWelcome3 = New System.Windows.Forms.Label
		Me.pic_User = New System.Windows.Forms.PictureBox
		Me.lbl_WatcherValue = New System.Windows.Forms.Label
		Me.lbl_UnexpectedErrorValue = New System.Windows.Forms.Label
		Me.lbl_FileSizeWatcher = New System.Windows.Forms.Label
		Me.lbl_FilesizeUnexpectedError = New System.Windows.Forms.Label
		Me.lbl_Version = New System.Windows.Forms.Label
		Me.lbl_ApplicationCounterValue = New System.Windows.Forms.Label
		Me.lbl_ApplicationCounter = New System.Windows.Forms.Label
		Me.lbl_ErrorInfos = New System.Windows.Forms.Label
		Me.lbl_SendReport = New System.Windows.Forms.LinkLabel
		Me.lbl_LastShortReportCreationTimeDate = New System.Windows.Forms.Label
		Me.lbl_LastApplicationHungDate = New System.Windows.Forms.Label
		Me.lbl_FirstApplicationStartDate = New System.Windows.Forms.Label
		Me.lbl_LastShortReportCreationTime = New System.Windows.Forms.Label
		Me.lbl_SendApplicationErrorLog = New System.Windows.Forms.Label
		Me.lbl_FirstApplicationStart = New System.Windows.Forms.Label
		Me.lbl_LastApplicationHung = New System.Windows.Forms.Label
		Me.lbl_HeaderWelcome2 = New System.Windows.Forms.Label
		Me.lbl_Welcome = New System.Windows.Forms.Label
		Me.lbl_HeaderWelcome1 = New System.Windows.Forms.Label
		Me.pic_Welcome = New System.Windows.Forms.PictureBox
		Me.pic_Communication = New System.Windows.Forms.PictureBox
		Me.pan_ReportMain = New System.Windows.Forms.Panel
		Me.pan_Report = New System.Windows.Forms.Panel
		Me.lvw_Report = New System.Windows.Forms.ListView
		Me.Col_ReportPorperty = New System.Windows.Forms.ColumnHeader
		Me.Col_ReportValue = New System.Windows.Forms.ColumnHeader
		Me.head_Report = New GoGetHardware.cHeaderStrip
		Me.tsl_Report = New System.Windows.Forms.ToolStripLabel
		Me.tsl_Sep12 = New System.Windows.Forms.ToolStripSeparator
		Me.tsd_ReportMore = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_SaveRTF = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_ShowReport = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_SaveHTML = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_CopyToClipboard = New System.Windows.Forms.ToolStripMenuItem
		Me.tsl_Sep7 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_Checkall = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Uncheckall = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Clear = New System.Windows.Forms.ToolStripMenuItem
		Me.tsl_Sep6 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_DoMakeReport = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_ShortReport = New System.Windows.Forms.ToolStripMenuItem
		Me.pan_TaskMain = New System.Windows.Forms.Panel
		Me.pan_Task = New System.Windows.Forms.Panel
		Me.pan_TaskHint = New System.Windows.Forms.Panel
		Me.lbl_TaskHint = New System.Windows.Forms.Label
		Me.lvw_Properties = New System.Windows.Forms.ListView
		Me.Col_Property = New System.Windows.Forms.ColumnHeader
		Me.Col_PropertyValue = New System.Windows.Forms.ColumnHeader
		Me.lvw_Tasks = New System.Windows.Forms.ListView
		Me.Col_Application = New System.Windows.Forms.ColumnHeader
		Me.Col_Pid = New System.Windows.Forms.ColumnHeader
		Me.head_TaskMain = New GoGetHardware.cHeaderStrip
		Me.mnu_TaskManagerHead = New System.Windows.Forms.ToolStripLabel
		Me.tsl_Sep17 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_TaskManager = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_TaskManagerCopyClipboard = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_TaskManagerRefreshTasks = New System.Windows.Forms.ToolStripMenuItem
		Me.pan_DriversMain = New System.Windows.Forms.Panel
		Me.pan_Drivers = New System.Windows.Forms.Panel
		Me.lvw_LoadedDrivers = New System.Windows.Forms.ListView
		Me.lvw_NotLoadedDrivers = New System.Windows.Forms.ListView
		Me.lbl_DriversNotLoaded = New System.Windows.Forms.Label
		Me.pan_Controls = New System.Windows.Forms.Panel
		Me.cmd_Accessibility = New System.Windows.Forms.Button
		Me.cmd_Game = New System.Windows.Forms.Button
		Me.cmd_Power = New System.Windows.Forms.Button
		Me.cmd_System = New System.Windows.Forms.Button
		Me.cmd_Users = New System.Windows.Forms.Button
		Me.cmd_Phone = New System.Windows.Forms.Button
		Me.cmd_Region = New System.Windows.Forms.Button
		Me.cmd_Display = New System.Windows.Forms.Button
		Me.cmd_Mouse = New System.Windows.Forms.Button
		Me.cmd_Software = New System.Windows.Forms.Button
		Me.cmd_Sound = New System.Windows.Forms.Button
		Me.cmd_Network = New System.Windows.Forms.Button
		Me.lbl_DriversLoaded = New System.Windows.Forms.Label
		Me.head_Drivers = New GoGetHardware.cHeaderStrip
		Me.tsl_HeadDrivers = New System.Windows.Forms.ToolStripLabel
		Me.tsl_Sep1 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_WindowsDriver = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_WindowsDriverCopyClipboard = New System.Windows.Forms.ToolStripMenuItem
		Me.pan_ChartingMain = New System.Windows.Forms.Panel
		Me.pan_Charting = New System.Windows.Forms.Panel
		Me.CCharting1 = New GoGetHardware.cDiskChart
		Me.pan_InternetMain = New System.Windows.Forms.Panel
		Me.pan_WatcherList = New System.Windows.Forms.Panel
		Me.LogTextBox = New System.Windows.Forms.TextBox
		Me.head_WatcherList = New GoGetHardware.cHeaderStrip
		Me.pan_Watcher = New System.Windows.Forms.Panel
		Me.chk_WriteWatchToFile = New System.Windows.Forms.CheckBox
		Me.cmd_EndWatch = New System.Windows.Forms.Button
		Me.cmd_StartWatch = New System.Windows.Forms.Button
		Me.txt_WatchPath = New System.Windows.Forms.TextBox
		Me.cmd_BrowseWatchFolder = New System.Windows.Forms.Button
		Me.head_Watcher = New GoGetHardware.cHeaderStrip
		Me.tsl_HeadWatcher = New System.Windows.Forms.ToolStripLabel
		Me.pan_InternetListView = New System.Windows.Forms.Panel
		Me.lvw_Files = New System.Windows.Forms.ListView
		Me.Col_File = New System.Windows.Forms.ColumnHeader
		Me.Col_Create = New System.Windows.Forms.ColumnHeader
		Me.Col_Write = New System.Windows.Forms.ColumnHeader
		Me.head_Internet = New GoGetHardware.cHeaderStrip
		Me.mnu_FilesHead = New System.Windows.Forms.ToolStripLabel
		Me.tsl_Sep22 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_FilesMore = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_Cookies = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_InternetHistory = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_TempInternetFiles = New System.Windows.Forms.ToolStripMenuItem
		Me.tsl_Sep43 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_Delete = New System.Windows.Forms.ToolStripMenuItem
		Me.lbl_Size = New System.Windows.Forms.ToolStripLabel
		Me.pan_LogMain = New System.Windows.Forms.Panel
		Me.pan_Log = New System.Windows.Forms.Panel
		Me.rtb_Log = New System.Windows.Forms.RichTextBox
		Me.head_Log = New GoGetHardware.cHeaderStrip
		Me.tsl_Log = New System.Windows.Forms.ToolStripLabel
		Me.tsl_Sep13 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_DisplayMain = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_Refresh = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Refresh2 = New System.Windows.Forms.ToolStripMenuItem
		Me.tsl_Sep35 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_CopyErrorToClipboard = New System.Windows.Forms.ToolStripMenuItem
		Me.tsl_Sep56 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_DeleteMainLogFile = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_DeleteWatchFile = New System.Windows.Forms.ToolStripMenuItem
		Me.pan_OptionsMain = New System.Windows.Forms.Panel
		Me.pan_ShutDownInfos = New System.Windows.Forms.Panel
		Me.pan_ShowInfos = New System.Windows.Forms.Panel
		Me.lbl_ShutdownType = New System.Windows.Forms.Label
		Me.lbl_Time = New System.Windows.Forms.Label
		Me.lbl_TimeTo = New System.Windows.Forms.Label
		Me.head_Shutdown = New GoGetHardware.cHeaderStrip
		Me.tsl_HeadShutdown = New System.Windows.Forms.ToolStripLabel
		Me.cmb_Select = New System.Windows.Forms.ComboBox
		Me.cmb_Hours2 = New System.Windows.Forms.NumericUpDown
		Me.chk_DoActionIn = New System.Windows.Forms.RadioButton
		Me.lbl_Minutes1 = New System.Windows.Forms.Label
		Me.lbl_Hours2 = New System.Windows.Forms.Label
		Me.cmb_Min2 = New System.Windows.Forms.NumericUpDown
		Me.cmb_Min1 = New System.Windows.Forms.NumericUpDown
		Me.lbl_Minutes2 = New System.Windows.Forms.Label
		Me.lbl_Hours1 = New System.Windows.Forms.Label
		Me.cmb_Hours1 = New System.Windows.Forms.NumericUpDown
		Me.chk_DoActionAt = New System.Windows.Forms.RadioButton
		Me.chk_Countdown = New System.Windows.Forms.CheckBox
		Me.lbl_Modus = New System.Windows.Forms.Label
		Me.pan_DesktopDisplay = New System.Windows.Forms.Panel
		Me.lbl_TestText = New System.Windows.Forms.Label
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.CBackgroundShow1 = New GoGetHardware.cBackgroundShow
		Me.head_DesktopDisplay = New GoGetHardware.cHeaderStrip
		Me.tsl_HeadDesktopDisplay = New System.Windows.Forms.ToolStripLabel
		Me.chk_ShowDontShow = New System.Windows.Forms.CheckBox
		Me.pan_GeneralOptions = New System.Windows.Forms.Panel
		Me.lbl_MainInternetConnection = New System.Windows.Forms.LinkLabel
		Me.lbl_MainProxy = New System.Windows.Forms.LinkLabel
		Me.chk_UpdateCheckEveryStart = New System.Windows.Forms.CheckBox
		Me.chk_FormClosing = New System.Windows.Forms.CheckBox
		Me.chk_UseProxy = New System.Windows.Forms.CheckBox
		Me.chk_FreeDiscSpaceShortReport = New System.Windows.Forms.CheckBox
		Me.chk_DebugMail = New System.Windows.Forms.CheckBox
		Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox
		Me.chk_Categories = New System.Windows.Forms.CheckBox
		Me.chk_DiskChart = New System.Windows.Forms.CheckBox
		Me.lbl_Language = New System.Windows.Forms.Label
		Me.txt_Language = New System.Windows.Forms.TextBox
		Me.head_GeneralOptions = New GoGetHardware.cHeaderStrip
		Me.tsl_HeadGeneralOptions = New System.Windows.Forms.ToolStripLabel
		Me.lbl_FileName = New System.Windows.Forms.Label
		Me.txt_FileName = New System.Windows.Forms.TextBox
		Me.lbl_DayCount = New System.Windows.Forms.Label
		Me.chk_Expert = New System.Windows.Forms.CheckBox
		Me.pan_NetworkMain = New System.Windows.Forms.Panel
		Me.pan_Network = New System.Windows.Forms.Panel
		Me.head_NetworkBottom = New GoGetHardware.cHeaderStrip
		Me.tsl_Received = New System.Windows.Forms.ToolStripLabel
		Me.tsl_Send = New System.Windows.Forms.ToolStripLabel
		Me.m_NetMatrix2 = New GoGetHardware.cMatrix
		Me.m_NetMatrix3 = New GoGetHardware.cMatrix
		Me.lbl_IncomingPacketsWithErrorsHeader = New System.Windows.Forms.Label
		Me.lbl_IncomingPacketsWithErrors = New System.Windows.Forms.Label
		Me.lbl_UnicastPacketsSentHeader = New System.Windows.Forms.Label
		Me.lbl_UnicastPacketsReceivedHeader = New System.Windows.Forms.Label
		Me.lbl_IncomingPacketsDiscardedHeader = New System.Windows.Forms.Label
		Me.lbl_NonUnicastPacketsSentHeader = New System.Windows.Forms.Label
		Me.lbl_NonUnicastPacketsReceivedHeader = New System.Windows.Forms.Label
		Me.lbl_OutgoingPacketsWithErrorsHeader = New System.Windows.Forms.Label
		Me.lbl_BytesSentHeader = New System.Windows.Forms.Label
		Me.lbl_BytesReceivedHeader = New System.Windows.Forms.Label
		Me.lbl_BytesSent = New System.Windows.Forms.Label
		Me.lbl_IncomingPacketsDiscarded = New System.Windows.Forms.Label
		Me.lbl_UnicastPacketsSent = New System.Windows.Forms.Label
		Me.lbl_UnicastPacketsReceived = New System.Windows.Forms.Label
		Me.lbl_OutgoingPacketsWithErrors = New System.Windows.Forms.Label
		Me.lbl_NonUnicastPacketsSent = New System.Windows.Forms.Label
		Me.lbl_NonUnicastPacketsReceived = New System.Windows.Forms.Label
		Me.lbl_BytesReceived = New System.Windows.Forms.Label
		Me.cbo_GetNics = New System.Windows.Forms.ComboBox
		Me.head_Network = New GoGetHardware.cHeaderStrip
		Me.tsl_Net = New System.Windows.Forms.ToolStripLabel
		Me.pan_ProcessesMain = New System.Windows.Forms.Panel
		Me.Pan_Processors = New System.Windows.Forms.Panel
		Me.pan_AutoMain = New System.Windows.Forms.Panel
		Me.pan_Auto = New System.Windows.Forms.Panel
		Me.lvw_AutoStarts = New System.Windows.Forms.ListView
		Me.Col_Registry = New System.Windows.Forms.ColumnHeader
		Me.Col_Type = New System.Windows.Forms.ColumnHeader
		Me.Col_Value = New System.Windows.Forms.ColumnHeader
		Me.Col_Object = New System.Windows.Forms.ColumnHeader
		Me.head_AutoStart = New GoGetHardware.cHeaderStrip
		Me.tsl_AutoStart = New System.Windows.Forms.ToolStripLabel
		Me.tsl_Sep10 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_AutostartsChoice = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_AutostartsRegistry = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_AutostartsAutostart = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_AutostartsServices = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_AutostartsSystemFiles = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_AutostartsGoto = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_Autostarts = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_AutostartsCopyClipboard = New System.Windows.Forms.ToolStripMenuItem
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.txt_StartupCommands = New System.Windows.Forms.TextBox
		Me.CHeaderStrip1 = New GoGetHardware.cHeaderStrip
		Me.tsl_Startup = New System.Windows.Forms.ToolStripLabel
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_Startup = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_StartupStart = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_StartupCopyClipboard = New System.Windows.Forms.ToolStripMenuItem
		Me.head_MainMenu = New GoGetHardware.cHeaderStrip
		Me.mnu_File = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_Print = New System.Windows.Forms.ToolStripMenuItem
		Me.tsl_Sep9 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_Close = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Choose = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_Windows = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Mainboard = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Network = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Display = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_DirectX = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Drives = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Others = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Log = New System.Windows.Forms.ToolStripMenuItem
		Me.tsl_Sep61 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_Serial = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_Language = New System.Windows.Forms.ToolStripDropDownButton
		Me.lbl_Copyright = New System.Windows.Forms.ToolStripLabel
		Me.mnu_HelpMain = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_Help = New System.Windows.Forms.ToolStripMenuItem
		Me.tsl_Sep60 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu_About = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu_StartingPage = New System.Windows.Forms.ToolStripMenuItem
		Me.ts_ReportProgress = New System.Windows.Forms.ToolStripProgressBar
		Me.tsl_Sep50 = New System.Windows.Forms.ToolStripSeparator
		Me.tsl_WatcherActive = New System.Windows.Forms.ToolStripLabel
		Me.mnu_Update = New System.Windows.Forms.ToolStripDropDownButton
		Me.mnu_UpdateManual = New System.Windows.Forms.ToolStripMenuItem
		Me.head_Buttons = New GoGetHardware.cHeaderStrip
		Me.cmd_Report = New System.Windows.Forms.ToolStripButton
		Me.tsl_Sep2 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_Process = New System.Windows.Forms.ToolStripButton
		Me.tsl_Sep30 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_NetProcess = New System.Windows.Forms.ToolStripButton
		Me.tsl_Sep15 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_Autostart = New System.Windows.Forms.ToolStripButton
		Me.tsl_Sep16 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_Task = New System.Windows.Forms.ToolStripButton
		Me.tsl_Sep8 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_Drivers = New System.Windows.Forms.ToolStripButton
		Me.tsl_Sep18 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_Files = New System.Windows.Forms.ToolStripButton
		Me.tsl_Sep11 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_DiskChart = New System.Windows.Forms.ToolStripButton
		Me.tsl_Sep42 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_Log = New System.Windows.Forms.ToolStripButton
		Me.tsl_Sep40 = New System.Windows.Forms.ToolStripSeparator
		Me.cmd_Options = New System.Windows.Forms.ToolStripButton
		Me.CErrorProviderExtended1 = New GoGetHardware.cErrorProviderExtended
		Me.pan_Buttons.SuspendLayout()
		Me.pan_MainMenu.SuspendLayout()
		Me.mnu_ContextTask.SuspendLayout()
		CType(Me.m_FileSystemWatcher, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.spl_MainContainer.Panel1.SuspendLayout()
		Me.spl_MainContainer.Panel2.SuspendLayout()
		Me.spl_MainContainer.SuspendLayout()
		Me.pan_Tree.SuspendLayout()
		Me.head_Admin.SuspendLayout()
		Me.head_Tree.SuspendLayout()
		Me.pan_WelcomeMain.SuspendLayout()
		Me.pan_Welcome.SuspendLayout()
		CType(Me.pic_User, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pic_Welcome, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pic_Communication, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pan_ReportMain.SuspendLayout()
		Me.pan_Report.SuspendLayout()
		Me.head_Report.SuspendLayout()
		Me.pan_TaskMain.SuspendLayout()
		Me.pan_Task.SuspendLayout()
		Me.pan_TaskHint.SuspendLayout()
		Me.head_TaskMain.SuspendLayout()
		Me.pan_DriversMain.SuspendLayout()
		Me.pan_Drivers.SuspendLayout()
		Me.pan_Controls.SuspendLayout()
		Me.head_Drivers.SuspendLayout()
		Me.pan_ChartingMain.SuspendLayout()
		Me.pan_Charting.SuspendLayout()
		Me.pan_InternetMain.SuspendLayout()
		Me.pan_WatcherList.SuspendLayout()
		Me.pan_Watcher.SuspendLayout()
		Me.head_Watcher.SuspendLayout()
		Me.pan_InternetListView.SuspendLayout()
		Me.head_Internet.SuspendLayout()
		Me.pan_LogMain.SuspendLayout()
		Me.pan_Log.SuspendLayout()
		Me.head_Log.SuspendLayout()
		Me.pan_OptionsMain.SuspendLayout()
		Me.pan_ShutDownInfos.SuspendLayout()
		Me.pan_ShowInfos.SuspendLayout()
		Me.head_Shutdown.SuspendLayout()
		CType(Me.cmb_Hours2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmb_Min2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmb_Min1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmb_Hours1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pan_DesktopDisplay.SuspendLayout()
		Me.head_DesktopDisplay.SuspendLayout()
		Me.pan_GeneralOptions.SuspendLayout()
		Me.head_GeneralOptions.SuspendLayout()
		Me.pan_NetworkMain.SuspendLayout()
		Me.pan_Network.SuspendLayout()
		Me.head_NetworkBottom.SuspendLayout()
		Me.head_Network.SuspendLayout()
		Me.pan_ProcessesMain.SuspendLayout()
		Me.pan_AutoMain.SuspendLayout()
		Me.pan_Auto.SuspendLayout()
		Me.head_AutoStart.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.CHeaderStrip1.SuspendLayout()
		Me.head_MainMenu.SuspendLayout()
		Me.head_Buttons.SuspendLayout()
		CType(Me.CErrorProviderExtended1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'm_PrinterControl
		'
		'
		'm_TimerCPU
		'
		Me.m_TimerCPU.Interval = 500
		'
		'pan_Buttons
		'
		Me.pan_Buttons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_Buttons.Controls.Add(Me.head_Buttons)
		Me.pan_Buttons.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pan_Buttons.Location = New System.Drawing.Point(1, 458)
		Me.pan_Buttons.Name = "pan_Buttons"
		Me.pan_Buttons.Size = New System.Drawing.Size(882, 30)
		Me.pan_Buttons.TabIndex = 10
		'
		'pan_MainMenu
		'
		Me.pan_MainMenu.Controls.Add(Me.head_MainMenu)
		Me.pan_MainMenu.Dock = System.Windows.Forms.DockStyle.Top
		Me.pan_MainMenu.Location = New System.Drawing.Point(1, 1)
		Me.pan_MainMenu.Name = "pan_MainMenu"
		Me.pan_MainMenu.Size = New System.Drawing.Size(882, 23)
		Me.pan_MainMenu.TabIndex = 12
		'
		'mnu_ContextTask
		'
		Me.mnu_ContextTask.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_KillTask, Me.mnu_RefreshTask, Me.tsl_Sep14, Me.mnu_PropertiesTask})
		Me.mnu_ContextTask.Name = "ContextMenuStrip1"
		Me.mnu_ContextTask.Size = New System.Drawing.Size(188, 76)
		'
		'mnu_KillTask
		'
		Me.mnu_KillTask.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_KillTask.Name = "mnu_KillTask"
		Me.mnu_KillTask.Size = New System.Drawing.Size(187, 22)
		Me.mnu_KillTask.Text = "Prozess beenden"
		'
		'mnu_RefreshTask
		'
		Me.mnu_RefreshTask.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_RefreshTask.Name = "mnu_RefreshTask"
		Me.mnu_RefreshTask.Size = New System.Drawing.Size(187, 22)
		Me.mnu_RefreshTask.Text = "Prozesse aktualisieren"
		'
		'tsl_Sep14
		'
		Me.tsl_Sep14.Name = "tsl_Sep14"
		Me.tsl_Sep14.Size = New System.Drawing.Size(184, 6)
		'
		'mnu_PropertiesTask
		'
		Me.mnu_PropertiesTask.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_PropertiesTask.Name = "mnu_PropertiesTask"
		Me.mnu_PropertiesTask.Size = New System.Drawing.Size(187, 22)
		Me.mnu_PropertiesTask.Text = "Eigenschaften"
		'
		'Bgw_ShortReport
		'
		'
		'Bgw_Report
		'
		'
		'Bgw_AddFiles
		'
		'
		'm_FileSystemWatcher
		'
		Me.m_FileSystemWatcher.EnableRaisingEvents = True
		Me.m_FileSystemWatcher.IncludeSubdirectories = True
		Me.m_FileSystemWatcher.SynchronizingObject = Me
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.ColumnCount = 2
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 3
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
		Me.TableLayoutPanel1.TabIndex = 0
		'
		'm_TreeImages
		'
		Me.m_TreeImages.ImageStream = CType(resources.GetObject("m_TreeImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.m_TreeImages.TransparentColor = System.Drawing.Color.Transparent
		Me.m_TreeImages.Images.SetKeyName(0, "Windows.png")
		Me.m_TreeImages.Images.SetKeyName(1, "Mainboard.png")
		Me.m_TreeImages.Images.SetKeyName(2, "Netzwerk.png")
		Me.m_TreeImages.Images.SetKeyName(3, "Anzeige.png")
		Me.m_TreeImages.Images.SetKeyName(4, "DirectX.png")
		Me.m_TreeImages.Images.SetKeyName(5, "Laufwerke.png")
		Me.m_TreeImages.Images.SetKeyName(6, "Sonstiges.png")
		Me.m_TreeImages.Images.SetKeyName(7, "Ereignisse.png")
		Me.m_TreeImages.Images.SetKeyName(8, "Report.png")
		Me.m_TreeImages.Images.SetKeyName(9, "Cookies.png")
		Me.m_TreeImages.Images.SetKeyName(10, "Internet Historie.png")
		Me.m_TreeImages.Images.SetKeyName(11, "Temp Internet.png")
		'
		'spl_MainContainer
		'
		Me.spl_MainContainer.Dock = System.Windows.Forms.DockStyle.Fill
		Me.spl_MainContainer.Location = New System.Drawing.Point(1, 24)
		Me.spl_MainContainer.Name = "spl_MainContainer"
		'
		'spl_MainContainer.Panel1
		'
		Me.spl_MainContainer.Panel1.BackColor = System.Drawing.SystemColors.Window
		Me.spl_MainContainer.Panel1.Controls.Add(Me.pan_Tree)
		Me.spl_MainContainer.Panel1.Margin = New System.Windows.Forms.Padding(3)
		Me.spl_MainContainer.Panel1.Padding = New System.Windows.Forms.Padding(6)
		'
		'spl_MainContainer.Panel2
		'
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_WelcomeMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_ReportMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_TaskMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_DriversMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_ChartingMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_InternetMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_LogMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_OptionsMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_NetworkMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_ProcessesMain)
		Me.spl_MainContainer.Panel2.Controls.Add(Me.pan_AutoMain)
		Me.spl_MainContainer.Size = New System.Drawing.Size(882, 434)
		Me.spl_MainContainer.SplitterDistance = 213
		Me.spl_MainContainer.SplitterWidth = 5
		Me.spl_MainContainer.TabIndex = 16
		Me.spl_MainContainer.Text = "SplitContainer1"
		'
		'pan_Tree
		'
		Me.pan_Tree.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_Tree.Controls.Add(Me.head_Admin)
		Me.pan_Tree.Controls.Add(Me.cmd_ImportXMLTree)
		Me.pan_Tree.Controls.Add(Me.cmd_ExportTreeXML)
		Me.pan_Tree.Controls.Add(Me.Trv_Main)
		Me.pan_Tree.Controls.Add(Me.head_Tree)
		Me.pan_Tree.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pan_Tree.Location = New System.Drawing.Point(6, 6)
		Me.pan_Tree.Name = "pan_Tree"
		Me.pan_Tree.Size = New System.Drawing.Size(201, 422)
		Me.pan_Tree.TabIndex = 4
		'
		'head_Admin
		'
		Me.head_Admin.AutoSize = False
		Me.head_Admin.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.head_Admin.ForeColor = System.Drawing.Color.Black
		Me.head_Admin.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.head_Admin.HeaderStyle = AreaHeaderStyle.Small
		Me.head_Admin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Admin})
		Me.head_Admin.Location = New System.Drawing.Point(0, 19)
		Me.head_Admin.Name = "head_Admin"
		Me.head_Admin.Size = New System.Drawing.Size(199, 21)
		Me.head_Admin.TabIndex = 12
		Me.head_Admin.Text = "CHeaderStrip5"
		Me.head_Admin.Visible = False
		'
		'mnu_Admin
		'
		Me.mnu_Admin.AutoToolTip = False
		Me.mnu_Admin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.mnu_Admin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_CreateNewRessourceFile, Me.mnu_LoadMainFormObjects})
		Me.mnu_Admin.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_Admin.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.mnu_Admin.Name = "mnu_Admin"
		Me.mnu_Admin.Size = New System.Drawing.Size(82, 18)
		Me.mnu_Admin.Text = "Adminmenü"
		'
		'mnu_CreateNewRessourceFile
		'
		Me.mnu_CreateNewRessourceFile.Name = "mnu_CreateNewRessourceFile"
		Me.mnu_CreateNewRessourceFile.Size = New System.Drawing.Size(294, 22)
		Me.mnu_CreateNewRessourceFile.Text = "Neue Ressource-Datei erstellen"
		'
		'mnu_LoadMainFormObjects
		'
		Me.mnu_LoadMainFormObjects.Name = "mnu_LoadMainFormObjects"
		Me.mnu_LoadMainFormObjects.Size = New System.Drawing.Size(294, 22)
		Me.mnu_LoadMainFormObjects.Text = "Geladene Objekte der Hauptform auslesen"
		'
		'cmd_ImportXMLTree
		'
		Me.cmd_ImportXMLTree.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmd_ImportXMLTree.Location = New System.Drawing.Point(106, 374)
		Me.cmd_ImportXMLTree.Name = "cmd_ImportXMLTree"
		Me.cmd_ImportXMLTree.Size = New System.Drawing.Size(90, 23)
		Me.cmd_ImportXMLTree.TabIndex = 11
		Me.cmd_ImportXMLTree.Text = "XML -> Tree"
		Me.cmd_ImportXMLTree.UseVisualStyleBackColor = True
		'
		'cmd_ExportTreeXML
		'
		Me.cmd_ExportTreeXML.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmd_ExportTreeXML.Location = New System.Drawing.Point(3, 374)
		Me.cmd_ExportTreeXML.Name = "cmd_ExportTreeXML"
		Me.cmd_ExportTreeXML.Size = New System.Drawing.Size(97, 23)
		Me.cmd_ExportTreeXML.TabIndex = 10
		Me.cmd_ExportTreeXML.Text = "Tree -> XML"
		Me.cmd_ExportTreeXML.UseVisualStyleBackColor = True
		'
		'Trv_Main
		'
		Me.Trv_Main.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Trv_Main.CheckBoxes = True
		Me.Trv_Main.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Trv_Main.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Trv_Main.ImageIndex = 0
		Me.Trv_Main.ImageList = Me.m_TreeImages
		Me.Trv_Main.LineColor = System.Drawing.Color.RoyalBlue
		Me.Trv_Main.Location = New System.Drawing.Point(0, 21)
		Me.Trv_Main.Name = "Trv_Main"
		TreeNode55.ImageKey = "Report.png"
		TreeNode55.Name = "nd_Accounts"
		TreeNode55.SelectedImageKey = "Report.png"
		TreeNode55.Tag = "Win32_UserAccount"
		TreeNode55.Text = "01. Benutzer/Gruppen Infos (lokal)"
		TreeNode56.ImageKey = "Report.png"
		TreeNode56.Name = "nd_Bios"
		TreeNode56.SelectedImageKey = "Report.png"
		TreeNode56.Tag = "Win32_BIOS"
		TreeNode56.Text = "02. Bios Infos"
		TreeNode57.ImageKey = "Report.png"
		TreeNode57.Name = "nd_MSI"
		TreeNode57.SelectedImageKey = "Report.png"
		TreeNode57.Tag = "Win32_Product"
		TreeNode57.Text = "03. MSI Pakete Infos"
		TreeNode58.ImageKey = "Report.png"
		TreeNode58.Name = "nd_Registry"
		TreeNode58.SelectedImageKey = "Report.png"
		TreeNode58.Tag = "Win32_Registry"
		TreeNode58.Text = "04. Registry Infos"
		TreeNode59.ImageKey = "Report.png"
		TreeNode59.Name = "nd_Windows"
		TreeNode59.SelectedImageKey = "Report.png"
		TreeNode59.Tag = "Win32_OperatingSystem"
		TreeNode59.Text = "05. Windows Infos"
		TreeNode60.ImageKey = "Windows.png"
		TreeNode60.Name = "nd_WindowsMain"
		TreeNode60.SelectedImageKey = "Windows.png"
		TreeNode60.Text = "01. Windows"
		TreeNode61.ImageKey = "Report.png"
		TreeNode61.Name = "nd_IDE"
		TreeNode61.SelectedImageKey = "Report.png"
		TreeNode61.Tag = "Win32_IDEController"
		TreeNode61.Text = "01. IDE Infos"
		TreeNode62.ImageKey = "Report.png"
		TreeNode62.Name = "nd_IRQRes"
		TreeNode62.SelectedImageKey = "Report.png"
		TreeNode62.Tag = "Win32_IRQResource"
		TreeNode62.Text = "02. IRQ-Settings Infos"
		TreeNode63.ImageKey = "Report.png"
		TreeNode63.Name = "nd_Video"
		TreeNode63.SelectedImageKey = "Report.png"
		TreeNode63.Tag = "Win32_VideoController"
		TreeNode63.Text = "03. Grafik Infos"
		TreeNode64.ImageKey = "Report.png"
		TreeNode64.Name = "nd_Mainboard"
		TreeNode64.SelectedImageKey = "Report.png"
		TreeNode64.Tag = "Win32_BaseBoard"
		TreeNode64.Text = "04. Mainboard Infos"
		TreeNode65.ImageKey = "Report.png"
		TreeNode65.Name = "nd_OnBoard"
		TreeNode65.SelectedImageKey = "Report.png"
		TreeNode65.Tag = "Win32_OnBoardDevice"
		TreeNode65.Text = "05. OnBoard Infos"
		TreeNode66.ImageKey = "Report.png"
		TreeNode66.Name = "nd_Processor"
		TreeNode66.SelectedImageKey = "Report.png"
		TreeNode66.Tag = "Win32_Processor"
		TreeNode66.Text = "06. Prozessor Infos"
		TreeNode67.ImageKey = "Report.png"
		TreeNode67.Name = "nd_SCSI"
		TreeNode67.SelectedImageKey = "Report.png"
		TreeNode67.Tag = "Win32_SCSIController"
		TreeNode67.Text = "07. SCSI Controller Infos"
		TreeNode68.ImageKey = "Report.png"
		TreeNode68.Name = "nd_Sound"
		TreeNode68.SelectedImageKey = "Report.png"
		TreeNode68.Tag = "Win32_SoundDevice"
		TreeNode68.Text = "08. Sound Infos"
		TreeNode69.ImageKey = "Report.png"
		TreeNode69.Name = "nd_Memory"
		TreeNode69.SelectedImageKey = "Report.png"
		TreeNode69.Tag = "Win32_PhysicalMemory"
		TreeNode69.Text = "09. Speicher Infos"
		TreeNode70.ImageKey = "Report.png"
		TreeNode70.Name = "nd_SystemSlot"
		TreeNode70.SelectedImageKey = "Report.png"
		TreeNode70.Tag = "Win32_SystemSlot"
		TreeNode70.Text = "10. System Steckplätze Infos"
		TreeNode71.ImageKey = "Report.png"
		TreeNode71.Name = "nd_USBHub"
		TreeNode71.SelectedImageKey = "Report.png"
		TreeNode71.Tag = "Win32_USBHub"
		TreeNode71.Text = "11. USB Infos"
		TreeNode72.ImageKey = "Report.png"
		TreeNode72.Name = "nd_USBController"
		TreeNode72.SelectedImageKey = "Report.png"
		TreeNode72.Tag = "Win32_USBController"
		TreeNode72.Text = "12. USB Controller Infos"
		TreeNode73.ImageKey = "Mainboard.png"
		TreeNode73.Name = "nd_MainboardMain"
		TreeNode73.SelectedImageKey = "Mainboard.png"
		TreeNode73.Text = "02. Mainboard"
		TreeNode74.ImageKey = "Report.png"
		TreeNode74.Name = "nd_NetworkAdapter"
		TreeNode74.SelectedImageKey = "Report.png"
		TreeNode74.Tag = "Win32_NetworkAdapter"
		TreeNode74.Text = "01. Netzwerkadapter Infos"
		TreeNode75.ImageKey = "Report.png"
		TreeNode75.Name = "nd_NetworkProtocol"
		TreeNode75.SelectedImageKey = "Report.png"
		TreeNode75.Tag = "Win32_NetworkProtocol"
		TreeNode75.Text = "02. Netzwerk Protokoll Infos"
		TreeNode76.ImageKey = "Report.png"
		TreeNode76.Name = "nd_NetworkConfiguration"
		TreeNode76.SelectedImageKey = "Report.png"
		TreeNode76.Tag = "Win32_NetworkAdapterConfiguration"
		TreeNode76.Text = "03. Konfiguration"
		TreeNode77.ImageKey = "Netzwerk.png"
		TreeNode77.Name = "nd_Network"
		TreeNode77.SelectedImageKey = "Netzwerk.png"
		TreeNode77.Text = "03. Netzwerk"
		TreeNode78.ImageKey = "Report.png"
		TreeNode78.Name = "nd_Printer"
		TreeNode78.SelectedImageKey = "Report.png"
		TreeNode78.Tag = "Win32_Printer"
		TreeNode78.Text = "01. Drucker Infos"
		TreeNode79.ImageKey = "Report.png"
		TreeNode79.Name = "nd_PrinterDrivers"
		TreeNode79.SelectedImageKey = "Report.png"
		TreeNode79.Tag = "Win32_PrinterDriver"
		TreeNode79.Text = "02. Drucker Treiber Infos"
		TreeNode80.ImageKey = "Report.png"
		TreeNode80.Name = "nd_DesktopMonitor"
		TreeNode80.SelectedImageKey = "Report.png"
		TreeNode80.Tag = "Win32_DesktopMonitor"
		TreeNode80.Text = "03. Monitor Infos"
		TreeNode81.ImageKey = "Anzeige.png"
		TreeNode81.Name = "nd_Display"
		TreeNode81.SelectedImageKey = "Anzeige.png"
		TreeNode81.Text = "04. Anzeige"
		TreeNode82.ImageKey = "Report.png"
		TreeNode82.Name = "nd_DXVersion"
		TreeNode82.SelectedImageKey = "Report.png"
		TreeNode82.Tag = "nd_DXVersion"
		TreeNode82.Text = "01. DirectX Version Info"
		TreeNode83.ImageKey = "DirectX.png"
		TreeNode83.Name = "nd_DXMain"
		TreeNode83.SelectedImageKey = "DirectX.png"
		TreeNode83.Tag = ""
		TreeNode83.Text = "05. DirectX"
		TreeNode84.ImageKey = "Report.png"
		TreeNode84.Name = "nd_CDRom"
		TreeNode84.SelectedImageKey = "Report.png"
		TreeNode84.Tag = "Win32_CDROMDrive"
		TreeNode84.Text = "01. CD-Rom Infos"
		TreeNode85.ImageKey = "Report.png"
		TreeNode85.Name = "nd_DiskDrives"
		TreeNode85.SelectedImageKey = "Report.png"
		TreeNode85.Tag = "Win32_DiskDrive"
		TreeNode85.Text = "02. Festplatte(n) Infos"
		TreeNode86.ImageKey = "Laufwerke.png"
		TreeNode86.Name = "nd_Drives"
		TreeNode86.SelectedImageKey = "Laufwerke.png"
		TreeNode86.Text = "06. Laufwerke"
		TreeNode87.ImageKey = "Report.png"
		TreeNode87.Name = "nd_DriverVXD"
		TreeNode87.SelectedImageKey = "Report.png"
		TreeNode87.Tag = "Win32_DriverVXD"
		TreeNode87.Text = "01. Driver VXD"
		TreeNode88.ImageKey = "Report.png"
		TreeNode88.Name = "nd_Partitions"
		TreeNode88.SelectedImageKey = "Report.png"
		TreeNode88.Tag = "Win32_DiskPartition"
		TreeNode88.Text = "02. Partitions Infos"
		TreeNode89.ImageKey = "Report.png"
		TreeNode89.Name = "nd_PageFile"
		TreeNode89.SelectedImageKey = "Report.png"
		TreeNode89.Tag = "Win32_PageFileSetting"
		TreeNode89.Text = "03. Page File Info"
		TreeNode90.ImageKey = "Report.png"
		TreeNode90.Name = "nd_Boot"
		TreeNode90.SelectedImageKey = "Report.png"
		TreeNode90.Tag = "Win32_BootConfiguration"
		TreeNode90.Text = "04. Boot Infos"
		TreeNode91.ImageKey = "Report.png"
		TreeNode91.Name = "nd_Services"
		TreeNode91.SelectedImageKey = "Report.png"
		TreeNode91.Tag = "nd_Services"
		TreeNode91.Text = "05. Dienste"
		TreeNode92.ImageKey = "Sonstiges.png"
		TreeNode92.Name = "nd_Others"
		TreeNode92.SelectedImageKey = "Sonstiges.png"
		TreeNode92.Text = "07. Sonstiges"
		TreeNode93.ImageKey = "Report.png"
		TreeNode93.Name = "nd_Events"
		TreeNode93.SelectedImageKey = "Report.png"
		TreeNode93.Tag = "Win32_NTLogEvent"
		TreeNode93.Text = "01. System/Anwendungen/Sicherheit"
		TreeNode94.ImageKey = "Ereignisse.png"
		TreeNode94.Name = "nd_Log"
		TreeNode94.SelectedImageKey = "Ereignisse.png"
		TreeNode94.Text = "08. Ereignisse"
		Me.Trv_Main.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode60, TreeNode73, TreeNode77, TreeNode81, TreeNode83, TreeNode86, TreeNode92, TreeNode94})
		Me.Trv_Main.SelectedImageIndex = 0
		Me.Trv_Main.Size = New System.Drawing.Size(199, 399)
		Me.Trv_Main.TabIndex = 9
		Me.Trv_Main.TabStop = False
		'
		'head_Tree
		'
		Me.head_Tree.AutoSize = False
		Me.head_Tree.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.head_Tree.ForeColor = System.Drawing.Color.Black
		Me.head_Tree.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.head_Tree.HeaderStyle = AreaHeaderStyle.Small
		Me.head_Tree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_Choice, Me.cmd_Home, Me.ToolStripSeparator4, Me.cmd_ShortReport, Me.ToolStripSeparator2, Me.cmd_MakeReport})
		Me.head_Tree.Location = New System.Drawing.Point(0, 0)
		Me.head_Tree.Name = "head_Tree"
		Me.head_Tree.Size = New System.Drawing.Size(199, 21)
		Me.head_Tree.TabIndex = 8
		'
		'tsl_Choice
		'
		Me.tsl_Choice.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tsl_Choice.Name = "tsl_Choice"
		Me.tsl_Choice.Size = New System.Drawing.Size(51, 18)
		Me.tsl_Choice.Text = "Auswahl"
		'
		'cmd_Home
		'
		Me.cmd_Home.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.cmd_Home.AutoToolTip = False
		Me.cmd_Home.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.cmd_Home.Image = My.Resources.Resources.house
		Me.cmd_Home.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.cmd_Home.Name = "cmd_Home"
		Me.cmd_Home.Size = New System.Drawing.Size(23, 18)
		Me.cmd_Home.Text = "ToolStripButton1"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 21)
		'
		'cmd_ShortReport
		'
		Me.cmd_ShortReport.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.cmd_ShortReport.AutoToolTip = False
		Me.cmd_ShortReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.cmd_ShortReport.Image = My.Resources.Resources.bricks
		Me.cmd_ShortReport.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.cmd_ShortReport.Name = "cmd_ShortReport"
		Me.cmd_ShortReport.Size = New System.Drawing.Size(23, 18)
		Me.cmd_ShortReport.Text = "ToolStripButton1"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 21)
		'
		'cmd_MakeReport
		'
		Me.cmd_MakeReport.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.cmd_MakeReport.AutoToolTip = False
		Me.cmd_MakeReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.cmd_MakeReport.Image = My.Resources.Resources.tick
		Me.cmd_MakeReport.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.cmd_MakeReport.Name = "cmd_MakeReport"
		Me.cmd_MakeReport.Size = New System.Drawing.Size(23, 18)
		Me.cmd_MakeReport.Text = "ToolStripButton1"
		'
		'pan_WelcomeMain
		'
		Me.pan_WelcomeMain.BackColor = System.Drawing.SystemColors.Window
		Me.pan_WelcomeMain.Controls.Add(Me.pan_Welcome)
		Me.pan_WelcomeMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pan_WelcomeMain.Location = New System.Drawing.Point(0, 0)
		Me.pan_WelcomeMain.Name = "pan_WelcomeMain"
		Me.pan_WelcomeMain.Padding = New System.Windows.Forms.Padding(6)
		Me.pan_WelcomeMain.Size = New System.Drawing.Size(664, 434)
		Me.pan_WelcomeMain.TabIndex = 78
		'
		'pan_Welcome
		'
		Me.pan_Welcome.BackColor = System.Drawing.SystemColors.Window
		Me.pan_Welcome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_Welcome.Controls.Add(Me.lbl_ClickInstall)
		Me.pan_Welcome.Controls.Add(Me.lbl_ShowInstall)
		Me.pan_Welcome.Controls.Add(Me.lbl_Click)
		Me.pan_Welcome.Controls.Add(Me.lbl_ShowOutputDirectory)
		Me.pan_Welcome.Controls.Add(Me.lbl_HeaderWelcome3)
		Me.pan_Welcome.Controls.Add(Me.pic_User)
		Me.pan_Welcome.Controls.Add(Me.lbl_WatcherValue)
		Me.pan_Welcome.Controls.Add(Me.lbl_UnexpectedErrorValue)
		Me.pan_Welcome.Controls.Add(Me.lbl_FileSizeWatcher)
		Me.pan_Welcome.Controls.Add(Me.lbl_FilesizeUnexpectedError)
		Me.pan_Welcome.Controls.Add(Me.lbl_Version)
		Me.pan_Welcome.Controls.Add(Me.lbl_ApplicationCounterValue)
		Me.pan_Welcome.Controls.Add(Me.lbl_ApplicationCounter)
		Me.pan_Welcome.Controls.Add(Me.lbl_ErrorInfos)
		Me.pan_Welcome.Controls.Add(Me.lbl_SendReport)
		Me.pan_Welcome.Controls.Add(Me.lbl_LastShortReportCreationTimeDate)
		Me.pan_Welcome.Controls.Add(Me.lbl_LastApplicationHungDate)
		Me.pan_Welcome.Controls.Add(Me.lbl_FirstApplicationStartDate)
		Me.pan_Welcome.Controls.Add(Me.lbl_LastShortReportCreationTime)
		Me.pan_Welcome.Controls.Add(Me.lbl_SendApplicationErrorLog)
		Me.pan_Welcome.Controls.Add(Me.lbl_FirstApplicationStart)
		Me.pan_Welcome.Controls.Add(Me.lbl_LastApplicationHung)
		Me.pan_Welcome.Controls.Add(Me.lbl_HeaderWelcome2)
		Me.pan_Welcome.Controls.Add(Me.lbl_Welcome)
		Me.pan_Welcome.Controls.Add(Me.lbl_HeaderWelcome1)
		Me.pan_Welcome.Controls.Add(Me.pic_Welcome)
		Me.pan_Welcome.Controls.Add(Me.pic_Communication)
		Me.pan_Welcome.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pan_Welcome.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.pan_Welcome.Location = New System.Drawing.Point(6, 6)
		Me.pan_Welcome.Margin = New System.Windows.Forms.Padding(0)
		Me.pan_Welcome.Name = "pan_Welcome"
		Me.pan_Welcome.Size = New System.Drawing.Size(652, 422)
		Me.pan_Welcome.TabIndex = 9
		'
		'lbl_ClickInstall
		'
		Me.lbl_ClickInstall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbl_ClickInstall.Location = New System.Drawing.Point(576, 367)
		Me.lbl_ClickInstall.Name = "lbl_ClickInstall"
		Me.lbl_ClickInstall.Size = New System.Drawing.Size(64, 15)
		Me.lbl_ClickInstall.TabIndex = 36
		Me.InitializeWelcomeReportTasksDrivers()
		Me.InitializeFilesLogOptions()
		Me.InitializeNetworkAutostartsMenu()
		Me.InitializeTabButtons()
	End Sub

    ''' <summary>
    ''' Handles clauses on WithEvents fields follow the field. Assigning a new control moves those
    ''' handlers to it, and setting the field to Nothing detaches them, so replace a control only by
    ''' assigning this field.
    ''' </summary>
    Friend WithEvents tsl_Sep12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsd_ReportMore As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_SaveRTF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_SaveHTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_CopyToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ShowReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsl_Sep7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Checkall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Uncheckall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Clear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsl_Sep6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_DoMakeReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ShortReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pan_TaskMain As System.Windows.Forms.Panel
    Friend WithEvents pan_Task As System.Windows.Forms.Panel
    Friend WithEvents pan_TaskHint As System.Windows.Forms.Panel
    Friend WithEvents lbl_TaskHint As System.Windows.Forms.Label
    Friend WithEvents lvw_Properties As System.Windows.Forms.ListView
    Friend WithEvents Col_Property As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_PropertyValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvw_Tasks As System.Windows.Forms.ListView
    Friend WithEvents Col_Application As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Pid As System.Windows.Forms.ColumnHeader
    Friend WithEvents head_TaskMain As GoGetHardware.cHeaderStrip
    Friend WithEvents mnu_TaskManagerHead As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl_Sep17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_TaskManager As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_TaskManagerCopyClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pan_DriversMain As System.Windows.Forms.Panel
    Friend WithEvents pan_Drivers As System.Windows.Forms.Panel
    Friend WithEvents pan_Controls As System.Windows.Forms.Panel
    Friend WithEvents cmd_Accessibility As System.Windows.Forms.Button
    Friend WithEvents lbl_DriversNotLoaded As System.Windows.Forms.Label
    Friend WithEvents lbl_DriversLoaded As System.Windows.Forms.Label
    Friend WithEvents cmd_Game As System.Windows.Forms.Button
    Friend WithEvents cmd_Power As System.Windows.Forms.Button
    Friend WithEvents cmd_System As System.Windows.Forms.Button
    Friend WithEvents cmd_Users As System.Windows.Forms.Button
    Friend WithEvents cmd_Phone As System.Windows.Forms.Button
    Friend WithEvents cmd_Region As System.Windows.Forms.Button
    Friend WithEvents cmd_Display As System.Windows.Forms.Button
    Friend WithEvents cmd_Mouse As System.Windows.Forms.Button
    Friend WithEvents cmd_Software As System.Windows.Forms.Button
    Friend WithEvents cmd_Sound As System.Windows.Forms.Button
    Friend WithEvents cmd_Network As System.Windows.Forms.Button
    Friend WithEvents lvw_LoadedDrivers As System.Windows.Forms.ListView
    Friend WithEvents head_Drivers As GoGetHardware.cHeaderStrip
    Friend WithEvents tsl_HeadDrivers As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl_Sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_WindowsDriver As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_WindowsDriverCopyClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pan_ChartingMain As System.Windows.Forms.Panel
    Friend WithEvents pan_Charting As System.Windows.Forms.Panel
    Friend WithEvents CCharting1 As GoGetHardware.cDiskChart
    Friend WithEvents lvw_NotLoadedDrivers As System.Windows.Forms.ListView
    Friend WithEvents CErrorProviderExtended1 As GoGetHardware.cErrorProviderExtended
    Friend WithEvents tsl_Sep35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chk_Categories As System.Windows.Forms.CheckBox
    Friend WithEvents mnu_DeleteMainLogFile As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch the list views, labels or progress
    ''' bar directly. ProgressChanged and RunWorkerCompleted are raised back on the form's thread,
    ''' and UI updates belong there. Calling RunWorkerAsync while IsBusy is True throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents Bgw_ShortReport As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Value must stay between Minimum and Maximum, or setting it throws
    ''' ArgumentOutOfRangeException. With the default range of 0 to 100, a percentage such as 45 can
    ''' be assigned directly.
    ''' </summary>
    Friend WithEvents ts_ReportProgress As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' Each worker has its own IsBusy state. Starting one does not block or cancel the others, so
    ''' guard each start separately.
    ''' </summary>
    Friend WithEvents Bgw_Report As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bgw_AddFiles As System.ComponentModel.BackgroundWorker
    Friend WithEvents m_PrinterControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents m_TimerCPU As System.Windows.Forms.Timer
    Friend WithEvents pan_Buttons As System.Windows.Forms.Panel
    Friend WithEvents pan_MainMenu As System.Windows.Forms.Panel
    Friend WithEvents head_MainMenu As GoGetHardware.cHeaderStrip
    Friend WithEvents mnu_File As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_Choose As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents hs_Choice As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsl_Sep9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Close As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Windows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Mainboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Network As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Display As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_DirectX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Drives As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Others As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Log As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents head_Buttons As GoGetHardware.cHeaderStrip
    Friend WithEvents lbl_Copyright As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmd_Report As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmd_Process As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmd_Log As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmd_Options As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu_HelpMain As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsl_Sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsl_Sep8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsl_Sep11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_ContextTask As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnu_KillTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_RefreshTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_PropertiesTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsl_Sep14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsl_Sep15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmd_Task As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmd_Autostart As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsl_Sep16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsl_Sep18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmd_Drivers As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu_Language As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsl_Sep30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmd_NetProcess As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsl_Sep40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmd_DiskChart As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsl_Sep61 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Serial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmd_Files As System.Windows.Forms.ToolStripButton
    Friend WithEvents spl_MainContainer As GoGetHardware.cSplitContainer
    Friend WithEvents pan_Tree As System.Windows.Forms.Panel
    Friend WithEvents Trv_Main As System.Windows.Forms.TreeView
    Friend WithEvents head_Tree As GoGetHardware.cHeaderStrip
    Friend WithEvents tsl_Choice As System.Windows.Forms.ToolStripLabel
    Friend WithEvents pan_InternetMain As System.Windows.Forms.Panel
    Friend WithEvents pan_InternetListView As System.Windows.Forms.Panel
    Friend WithEvents lvw_Files As System.Windows.Forms.ListView
    Friend WithEvents Col_File As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Create As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Write As System.Windows.Forms.ColumnHeader
    Friend WithEvents head_Internet As GoGetHardware.cHeaderStrip
    Friend WithEvents mnu_FilesHead As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl_Sep22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_FilesMore As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_Cookies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_InternetHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_TempInternetFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsl_Sep43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pan_LogMain As System.Windows.Forms.Panel
    Friend WithEvents pan_Log As System.Windows.Forms.Panel
    Friend WithEvents rtb_Log As System.Windows.Forms.RichTextBox
    Friend WithEvents head_Log As cHeaderStrip
    Friend WithEvents tsl_Log As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl_Sep13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_DisplayMain As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_CopyErrorToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pan_OptionsMain As System.Windows.Forms.Panel
    Friend WithEvents pan_ShutDownInfos As System.Windows.Forms.Panel
    Friend WithEvents pan_ShowInfos As System.Windows.Forms.Panel
    Friend WithEvents lbl_ShutdownType As System.Windows.Forms.Label
    Friend WithEvents lbl_Time As System.Windows.Forms.Label
    Friend WithEvents lbl_TimeTo As System.Windows.Forms.Label
    Friend WithEvents head_Shutdown As cHeaderStrip
    Friend WithEvents tsl_HeadShutdown As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmb_Select As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Hours2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk_DoActionIn As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Minutes1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Hours2 As System.Windows.Forms.Label
    Friend WithEvents cmb_Min2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmb_Min1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Minutes2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Hours1 As System.Windows.Forms.Label
    Friend WithEvents cmb_Hours1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk_DoActionAt As System.Windows.Forms.RadioButton
    Friend WithEvents chk_Countdown As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Modus As System.Windows.Forms.Label
    Friend WithEvents pan_DesktopDisplay As System.Windows.Forms.Panel
    Friend WithEvents head_DesktopDisplay As cHeaderStrip
    Friend WithEvents tsl_HeadDesktopDisplay As System.Windows.Forms.ToolStripLabel
    Friend WithEvents chk_ShowDontShow As System.Windows.Forms.CheckBox
    Friend WithEvents pan_GeneralOptions As System.Windows.Forms.Panel
    Friend WithEvents chk_DiskChart As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Language As System.Windows.Forms.Label
    Friend WithEvents txt_Language As System.Windows.Forms.TextBox
    Friend WithEvents head_GeneralOptions As cHeaderStrip
    Friend WithEvents tsl_HeadGeneralOptions As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbl_FileName As System.Windows.Forms.Label
    Friend WithEvents txt_FileName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_DayCount As System.Windows.Forms.Label
    Friend WithEvents chk_Expert As System.Windows.Forms.CheckBox
    Friend WithEvents pan_NetworkMain As System.Windows.Forms.Panel
    Friend WithEvents pan_Network As System.Windows.Forms.Panel
    Friend WithEvents cbo_GetNics As System.Windows.Forms.ComboBox
    Friend WithEvents head_Network As cHeaderStrip
    Friend WithEvents tsl_Net As System.Windows.Forms.ToolStripLabel
    Friend WithEvents pan_ProcessesMain As System.Windows.Forms.Panel
    Friend WithEvents Pan_Processors As System.Windows.Forms.Panel
    Friend WithEvents pan_AutoMain As System.Windows.Forms.Panel
    Friend WithEvents pan_ReportMain As System.Windows.Forms.Panel
    Friend WithEvents pan_Report As System.Windows.Forms.Panel
    Friend WithEvents lvw_Report As System.Windows.Forms.ListView
    Friend WithEvents Col_ReportPorperty As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ReportValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents head_Report As cHeaderStrip
    Friend WithEvents tsl_Report As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl_Sep42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_FileSystemWatcher As System.IO.FileSystemWatcher
    Friend WithEvents tsl_Sep50 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsl_WatcherActive As System.Windows.Forms.ToolStripLabel
    Friend WithEvents CBackgroundShow1 As GoGetHardware.cBackgroundShow
    Friend WithEvents lbl_TestText As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pan_WelcomeMain As System.Windows.Forms.Panel
    Friend WithEvents pan_Welcome As System.Windows.Forms.Panel
    Friend WithEvents lbl_HeaderWelcome1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Welcome As System.Windows.Forms.Label
    Friend WithEvents lbl_HeaderWelcome2 As System.Windows.Forms.Label
    Friend WithEvents lbl_LastApplicationHung As System.Windows.Forms.Label
    Friend WithEvents lbl_FirstApplicationStart As System.Windows.Forms.Label
    Friend WithEvents lbl_LastShortReportCreationTime As System.Windows.Forms.Label
    Friend WithEvents lbl_SendApplicationErrorLog As System.Windows.Forms.Label
    Friend WithEvents pic_Welcome As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Communication As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_LastShortReportCreationTimeDate As System.Windows.Forms.Label
    Friend WithEvents lbl_LastApplicationHungDate As System.Windows.Forms.Label
    Friend WithEvents lbl_FirstApplicationStartDate As System.Windows.Forms.Label
    Friend WithEvents lbl_SendReport As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_ErrorInfos As System.Windows.Forms.Label
    Friend WithEvents tsl_Sep60 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_StartingPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_ApplicationCounterValue As System.Windows.Forms.Label
    Friend WithEvents lbl_ApplicationCounter As System.Windows.Forms.Label
    Friend WithEvents lbl_Size As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents lbl_WatcherValue As System.Windows.Forms.Label
    Friend WithEvents lbl_UnexpectedErrorValue As System.Windows.Forms.Label
    Friend WithEvents lbl_FileSizeWatcher As System.Windows.Forms.Label
    Friend WithEvents lbl_FilesizeUnexpectedError As System.Windows.Forms.Label
    Friend WithEvents tsl_Sep56 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_DeleteWatchFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Refresh2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents chk_DebugMail As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FreeDiscSpaceShortReport As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CHeaderStrip1 As GoGetHardware.cHeaderStrip
    Friend WithEvents tsl_Startup As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Startup As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_StartupStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txt_StartupCommands As System.Windows.Forms.TextBox
    Friend WithEvents mnu_StartupCopyClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pan_Auto As System.Windows.Forms.Panel
    Friend WithEvents lvw_AutoStarts As System.Windows.Forms.ListView
    Friend WithEvents Col_Registry As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Object As System.Windows.Forms.ColumnHeader
    Friend WithEvents head_AutoStart As GoGetHardware.cHeaderStrip
    Friend WithEvents tsl_AutoStart As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl_Sep10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Autostarts As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_AutostartsCopyClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmd_ExportTreeXML As System.Windows.Forms.Button
    Friend WithEvents cmd_ImportXMLTree As System.Windows.Forms.Button
    Friend WithEvents m_TreeImages As System.Windows.Forms.ImageList
    Friend WithEvents lbl_HeaderWelcome3 As System.Windows.Forms.Label
    Friend WithEvents pic_User As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_ShowOutputDirectory As System.Windows.Forms.Label
    Friend WithEvents lbl_Click As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_ClickInstall As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_ShowInstall As System.Windows.Forms.Label
    Friend WithEvents chk_UseProxy As System.Windows.Forms.CheckBox
    Friend WithEvents mnu_Update As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_UpdateManual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmd_MakeReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmd_ShortReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chk_FormClosing As System.Windows.Forms.CheckBox
    Friend WithEvents chk_UpdateCheckEveryStart As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmd_Home As System.Windows.Forms.ToolStripButton

    Friend WithEvents pan_WatcherList As System.Windows.Forms.Panel
    Friend WithEvents LogTextBox As System.Windows.Forms.TextBox
    Friend WithEvents head_WatcherList As GoGetHardware.cHeaderStrip
    Friend WithEvents pan_Watcher As System.Windows.Forms.Panel
    Friend WithEvents chk_WriteWatchToFile As System.Windows.Forms.CheckBox
    Friend WithEvents cmd_EndWatch As System.Windows.Forms.Button
    Friend WithEvents cmd_StartWatch As System.Windows.Forms.Button
    Friend WithEvents txt_WatchPath As System.Windows.Forms.TextBox
    Friend WithEvents cmd_BrowseWatchFolder As System.Windows.Forms.Button
    Friend WithEvents head_Watcher As GoGetHardware.cHeaderStrip
    Friend WithEvents tsl_HeadWatcher As System.Windows.Forms.ToolStripLabel
    Friend WithEvents mnu_AutostartsChoice As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnu_AutostartsRegistry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_AutostartsAutostart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_AutostartsServices As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_AutostartsSystemFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_AutostartsGoto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_TaskManagerRefreshTasks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_IncomingPacketsWithErrorsHeader As System.Windows.Forms.Label
    Friend WithEvents lbl_IncomingPacketsWithErrors As System.Windows.Forms.Label
    Friend WithEvents lbl_UnicastPacketsSentHeader As System.Windows.Forms.Label
    Friend WithEvents lbl_UnicastPacketsReceivedHeader As System.Windows.Forms.Label
    Friend WithEvents lbl_IncomingPacketsDiscardedHeader As System.Windows.Forms.Label
    Friend WithEvents lbl_NonUnicastPacketsSentHeader As System.Windows.Forms.Label
    Friend WithEvents lbl_NonUnicastPacketsReceivedHeader As System.Windows.Forms.Label
    Friend WithEvents lbl_OutgoingPacketsWithErrorsHeader As System.Windows.Forms.Label
    Friend WithEvents lbl_BytesSentHeader As System.Windows.Forms.Label
    Friend WithEvents lbl_BytesReceivedHeader As System.Windows.Forms.Label
    Friend WithEvents lbl_BytesSent As System.Windows.Forms.Label
    Friend WithEvents lbl_IncomingPacketsDiscarded As System.Windows.Forms.Label
    Friend WithEvents lbl_UnicastPacketsSent As System.Windows.Forms.Label
    Friend WithEvents lbl_UnicastPacketsReceived As System.Windows.Forms.Label
    Friend WithEvents lbl_OutgoingPacketsWithErrors As System.Windows.Forms.Label
    Friend WithEvents lbl_NonUnicastPacketsSent As System.Windows.Forms.Label
    Friend WithEvents lbl_NonUnicastPacketsReceived As System.Windows.Forms.Label
    Friend WithEvents lbl_BytesReceived As System.Windows.Forms.Label
    Friend WithEvents head_NetworkBottom As GoGetHardware.cHeaderStrip
    Friend WithEvents tsl_Received As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl_Send As System.Windows.Forms.ToolStripLabel
    Friend WithEvents m_NetMatrix2 As GoGetHardware.cMatrix
    Friend WithEvents m_NetMatrix3 As GoGetHardware.cMatrix
    Friend WithEvents head_Admin As GoGetHardware.cHeaderStrip
End Class
