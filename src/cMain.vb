Imports System.IO

''' <summary>
''' The core of GoGetHardware: log files, the program's folders and files, the languages, and the
''' system information that the tabs of uiMain and the desktop overlay show.
''' </summary>
Public Class cMain

    Private Shared m_Translate As cGetControls
    Private Shared m_ApplicationAvailable As Boolean = False

    Public Enum LogFileType
        AddError
        AddWatch
    End Enum

    Public Sub New()
    End Sub

    ''' <summary>Keeps the translator and fills the WMI code tables from ggh-wmi-codes.xml.</summary>
    Public Sub New(ByVal Translate As cGetControls)
        m_Translate = Translate
        Dim HashTables As New cHashTables(Translate)
    End Sub

#Region "Application files"

    ''' <summary>LocalAppData\GoGetHardware\, ending in "\".</summary>
    Public Shared Function GetLocalApplicationFolder() As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GoGetHardware\")
    End Function

    ''' <summary>
    ''' AddError appends the exception and the text to UnexpectedError.txt, AddWatch the text to
    ''' Watcher.txt.
    ''' </summary>
    Public Shared Sub WriteLogFile(ByVal ex As Exception, ByVal LogType As LogFileType, ByVal Message As String)
        Try
            Directory.CreateDirectory(GetLocalApplicationFolder())
            Select Case LogType
                Case LogFileType.AddError
                    File.AppendAllText(GetLocalApplicationFolder() & "UnexpectedError.txt", _
                                       DateTime.Now.ToString() & vbNewLine & If(ex Is Nothing, "", ex.ToString() & vbNewLine) & _
                                       If(Message = "", "", Message & vbNewLine) & vbNewLine)
                Case LogFileType.AddWatch
                    File.AppendAllText(GetLocalApplicationFolder() & "Watcher.txt", Message & vbNewLine)
            End Select
        Catch LogEx As Exception
        End Try
    End Sub

    ''' <summary>Checks that the language files and ggh-wmi-codes.xml lie beside the program.</summary>
    Public Shared Sub CheckManifest()
        Dim LanguageFolder As String = Path.Combine(Application.StartupPath, "ressourcen")
        m_ApplicationAvailable = File.Exists(Path.Combine(Application.StartupPath, "ggh-wmi-codes.xml")) _
            AndAlso Directory.Exists(LanguageFolder) _
            AndAlso Directory.GetFiles(LanguageFolder, "language.*.resx").Length > 0
    End Sub

    Public Shared Function GetApplicationAvailability() As Boolean
        Return m_ApplicationAvailable
    End Function

    ''' <summary>
    ''' One entry per language file ressourcen\language.xx-XX.resx:
    ''' "menu text|menu item name|setting value|file name".
    ''' </summary>
    Public Shared Function ReadLanguages() As ArrayList
        Dim Languages As New ArrayList
        For Each LanguageFile As String In Directory.GetFiles(Path.Combine(Application.StartupPath, "ressourcen"), "language.*.resx")
            Dim FileName As String = Path.GetFileName(LanguageFile)
            Dim Culture As New Globalization.CultureInfo(FileName.Split("."c)(1))
            Languages.Add(Culture.NativeName & "|mnu_Language" & Culture.Name.Replace("-", "") & "|" & Culture.Name & "|" & FileName)
        Next
        Return Languages
    End Function

    ''' <summary>The rows lvw_Report shows at start.</summary>
    Public Shared Function GetWelcomeText() As ListViewItem()
        Return New ListViewItem() { _
            New ListViewItem(New String() {"GoGetHardware", "V " & My.Application.Info.Version.ToString}), _
            New ListViewItem(New String() {Environment.MachineName, Environment.UserName})}
    End Function

#End Region

#Region "Task manager"

    ''' <summary>Replaces the rows of List with one row per running process: its name, then its id.</summary>
    Public Shared Sub FillTasks(ByVal List As ListView)
        List.Items.Clear()
        For Each Proc As Process In Process.GetProcesses()
            Try
                List.Items.Add(New ListViewItem(New String() {Proc.ProcessName, Proc.Id.ToString}))
            Catch ex As InvalidOperationException
                ' The process ended after the list was taken; it is left out.
            End Try
        Next
    End Sub

    ''' <summary>Lists id, path, start time, memory, threads and priority of the processes of that name.</summary>
    Public Shared Sub FillTaskDetails(ByVal List As ListView, ByVal ProcessName As String)
        List.Items.Clear()
        For Each Proc As Process In Process.GetProcessesByName(ProcessName)
            AddTaskDetail(List, "TaskId", Function() Proc.Id)
            AddTaskDetail(List, "TaskPath", Function() Proc.MainModule.FileName)
            AddTaskDetail(List, "TaskStartTime", Function() Proc.StartTime)
            AddTaskDetail(List, "TaskMemory", Function() (Proc.WorkingSet64 \ 1024).ToString("N0") & " KB")
            AddTaskDetail(List, "TaskThreads", Function() Proc.Threads.Count)
            AddTaskDetail(List, "TaskPriority", Function() Proc.PriorityClass)
        Next
    End Sub

    ''' <summary>A row of the details; a value the system refuses shows the refusal's message.</summary>
    Private Shared Sub AddTaskDetail(ByVal List As ListView, ByVal Key As String, ByVal Value As Func(Of Object))
        Dim Text As String
        Try
            Text = Value().ToString
        Catch ex As Exception
            Text = ex.Message
        End Try
        List.Items.Add(New ListViewItem(New String() {m_Translate.Read_ResX(Key), Text}))
    End Sub

#End Region

#Region "Autostarts and drivers"

    ''' <summary>
    ''' The values of the Run, RunOnce, RunOnceEx and RunServices keys of HKLM, HKCU and HKU\.DEFAULT,
    ''' and the load and run values of their Windows NT\CurrentVersion\Windows keys.
    ''' </summary>
    Public Shared Sub GetRegistryItems(ByVal List As ListView)
        Dim Roots() As Microsoft.Win32.RegistryKey = {Microsoft.Win32.Registry.LocalMachine, Microsoft.Win32.Registry.CurrentUser, Microsoft.Win32.Registry.Users}
        Dim Paths() As String = {My.Settings.RegistrySoftwareCurrentVersion, My.Settings.RegistrySoftwareCurrentVersion, My.Settings.RegistryDefaultCurrentVersion}
        Dim Locations() As String = {My.Settings.RegistryLocationLocalMachine, My.Settings.RegistryLocationCurrentUser, My.Settings.RegistryLocationDefault}
        Dim WindowsKeys() As String = {My.Settings.RegistrySoftwareWinNTCurrentVersionWindows, My.Settings.RegistrySoftwareWinNTCurrentVersionWindows, My.Settings.RegistryDefaultSoftwareWinNTCurrentVersionWindows}
        For Index As Integer = 0 To Roots.Length - 1
            For Each KeyName As String In New String() {My.Settings.RegistryRun, My.Settings.RegistryRunOnce, My.Settings.RegistryRunOnceEx, My.Settings.RegistryRunServices}
                Using Key As Microsoft.Win32.RegistryKey = Roots(Index).OpenSubKey(Paths(Index) & KeyName)
                    If Key IsNot Nothing Then
                        For Each ValueName As String In Key.GetValueNames()
                            AddAutostart(List, Locations(Index), KeyName, CStr(Key.GetValue(ValueName)), ValueName, Roots(Index).Name & "\" & Paths(Index) & KeyName)
                        Next
                    End If
                End Using
            Next
            Using Key As Microsoft.Win32.RegistryKey = Roots(Index).OpenSubKey(WindowsKeys(Index))
                For Each ValueName As String In New String() {"load", "run"}
                    If Key IsNot Nothing AndAlso Key.GetValue(ValueName) IsNot Nothing Then
                        AddAutostart(List, Locations(Index), ValueName, CStr(Key.GetValue(ValueName)), ValueName, Roots(Index).Name & "\" & WindowsKeys(Index))
                    End If
                Next
            End Using
        Next
    End Sub

    ''' <summary>
    ''' The files of the user's and the common startup folder, as the registry's Explorer\Shell Folders
    ''' values "Startup" (HKCU) and "Common Startup" (HKLM) name them.
    ''' </summary>
    Public Shared Sub GetStartup(ByVal List As ListView)
        Dim ShellFolders As String = My.Settings.RegistrySoftwareCurrentVersion & "Explorer\Shell Folders"
        Dim Roots() As String = {"HKEY_CURRENT_USER\", "HKEY_LOCAL_MACHINE\"}
        Dim Types() As String = {"Startup", "Common Startup"}
        Dim Locations() As String = {My.Settings.RegistryLocationCurrentUser, My.Settings.RegistryLocationLocalMachine}
        For Index As Integer = 0 To Roots.Length - 1
            Dim Folder As String = CStr(Microsoft.Win32.Registry.GetValue(Roots(Index) & ShellFolders, Types(Index), ""))
            If Directory.Exists(Folder) Then
                For Each FileName As String In Directory.GetFiles(Folder)
                    AddAutostart(List, Locations(Index), Types(Index), FileName, Path.GetFileName(FileName), FileName)
                Next
            End If
        Next
    End Sub

    ''' <summary>The load= and run= lines of win.ini and the shell= line of system.ini in the Windows folder.</summary>
    Public Shared Sub GetSysFile(ByVal List As ListView)
        Dim WindowsFolder As String = Environment.GetEnvironmentVariable("windir")
        If WindowsFolder Is Nothing Then Exit Sub
        For Each IniFile As String() In New String()() {New String() {"win.ini", "load", "run"}, New String() {"system.ini", "shell"}}
            Dim FileName As String = Path.Combine(WindowsFolder, IniFile(0))
            If File.Exists(FileName) Then
                For Each Line As String In File.ReadAllLines(FileName)
                    Dim Parts() As String = Line.Split(New Char() {"="c}, 2)
                    If Parts.Length = 2 AndAlso Array.IndexOf(IniFile, Parts(0).Trim.ToLower, 1) > 0 Then
                        AddAutostart(List, WindowsFolder, IniFile(0), Parts(1).Trim, Parts(0).Trim, FileName)
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>The services that start automatically (WMI Win32_Service, StartMode Auto).</summary>
    Public Shared Sub GetServices(ByVal List As ListView)
        Using Searcher As New System.Management.ManagementObjectSearcher("SELECT Name, DisplayName, PathName FROM Win32_Service WHERE StartMode = 'Auto'")
            For Each Service As System.Management.ManagementObject In Searcher.Get()
                AddAutostart(List, My.Settings.RegistryLocationLocalMachine, m_Translate.Read_ResX("hdr_Win32_Service"), CStr(Service("PathName")), _
                             CStr(Service("DisplayName")), "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\" & CStr(Service("Name")))
            Next
        End Using
    End Sub

    ''' <summary>The running drivers (WMI Win32_SystemDriver, State Running) go into LoadedList, the others into NotLoadedList.</summary>
    Public Shared Sub GetLoadedDrivers(ByVal LoadedList As ListView, ByVal NotLoadedList As ListView)
        Using Searcher As New System.Management.ManagementObjectSearcher("SELECT Name, State FROM Win32_SystemDriver")
            For Each Driver As System.Management.ManagementObject In Searcher.Get()
                If CStr(Driver("State")) = "Running" Then
                    LoadedList.Items.Add(CStr(Driver("Name")))
                Else
                    NotLoadedList.Items.Add(CStr(Driver("Name")))
                End If
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A row of the autostarts: location, type, value (the command) and object (its name). The Tag
    ''' holds where the entry lives, a registry key or a file, for mnu_AutostartsGoto.
    ''' </summary>
    Private Shared Sub AddAutostart(ByVal List As ListView, ByVal Location As String, ByVal Type As String, ByVal Value As String, ByVal Name As String, ByVal Target As String)
        Dim Item As New ListViewItem(New String() {Location, Type, Value, Name})
        Item.Tag = Target
        List.Items.Add(Item)
    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' Asks the update server (My.Settings.UpdateURL) and tells the user the answer. On a newer
    ''' version and the user's yes, writes Path.xml for the updater, starts it and ends the program.
    ''' </summary>
    Public Shared Sub CheckForUpdate()
        Try
            If IsUpdateAvailable(My.Settings.UpdateURL) Then
                If MsgBox(m_Translate.Read_ResX("MsgUpdateAvailable"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    Dim UpdateHelper As New cUpdateHelper(My.Settings.UpdateURL)
                    UpdateHelper.CreateXMLPath(GetLocalApplicationFolder(), Application.StartupPath)
                    Shell("Updater.exe", AppWinStyle.NormalFocus)
                    Application.Exit()
                End If
            Else
                MsgBox(m_Translate.Read_ResX("MsgNoUpdate"), MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(m_Translate.Read_ResX("MsgUpdateError") & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' True when the number the server at URL names is higher than this version's; throws when
    ''' the server can't be reached. The proxy comes from the proxy settings.
    ''' </summary>
    Public Shared Function IsUpdateAvailable(ByVal URL As String) As Boolean
        Dim Proxy As New Hashtable
        Proxy("UseProxy") = My.Settings.UseProxy
        Proxy("Proxyserver") = My.Settings.ProxyServer
        Proxy("ProxyPort") = My.Settings.ProxyPort
        Proxy("UseProxyAuth") = My.Settings.ProxyAuth
        Proxy("ProxyUserName") = My.Settings.ProxyUser
        Proxy("ProxyUserPass") = My.Settings.ProxyPass
        Dim UpdateHelper As New cUpdateHelper(URL)
        Return UpdateHelper.CheckForUpdate(My.Application.Info.Version.ToString, Proxy)
    End Function

#End Region

#Region "Desktop overlay"

    ''' <summary>One row per ready fixed drive: its name, free and total space in GB.</summary>
    Public Shared Function GetFreeDriveSpace() As String()
        Dim Rows As New List(Of String)
        For Each Drive As DriveInfo In DriveInfo.GetDrives()
            If Drive.IsReady AndAlso Drive.DriveType = DriveType.Fixed Then
                Rows.Add(String.Format(m_Translate.Read_ResX("DeskDriveSpace"), Drive.Name, Drive.AvailableFreeSpace / 1024 ^ 3, Drive.TotalSize / 1024 ^ 3))
            End If
        Next
        Return Rows.ToArray
    End Function

    Public Shared Function GetWinVerString() As String
        Return Environment.OSVersion.VersionString
    End Function

    Public Shared Function GetUserName() As String
        Return Environment.UserName
    End Function

    Public Shared Function GetComputerName() As String
        Return Environment.MachineName
    End Function

    ''' <summary>The drives' root folders, separated by blanks.</summary>
    Public Shared Function GetLogicalDrives() As String
        Return String.Join(" ", Environment.GetLogicalDrives())
    End Function

    Public Shared Function GetProcessCount() As String
        Return Process.GetProcesses().Length.ToString
    End Function

    ''' <summary>The time since the system started, in days, hours, minutes and seconds.</summary>
    Public Shared Function GetWindowsUpTime() As String
        ' TickCount turns negative after 24.9 days; read as unsigned it counts up to 49.7 days.
        Dim UpTime As TimeSpan = TimeSpan.FromMilliseconds(Environment.TickCount And &HFFFFFFFFL)
        Return String.Format(m_Translate.Read_ResX("DeskUptimeValue"), UpTime.Days, UpTime.Hours, UpTime.Minutes, UpTime.Seconds)
    End Function

    ''' <summary>The IPv4 addresses of the network interfaces that are up, loopback left out.</summary>
    Public Shared Function GetIP() As ArrayList
        Dim Addresses As New ArrayList
        For Each Nic As Net.NetworkInformation.NetworkInterface In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            If Nic.OperationalStatus = Net.NetworkInformation.OperationalStatus.Up AndAlso Nic.NetworkInterfaceType <> Net.NetworkInformation.NetworkInterfaceType.Loopback Then
                For Each Address As Net.NetworkInformation.UnicastIPAddressInformation In Nic.GetIPProperties().UnicastAddresses
                    If Address.Address.AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then Addresses.Add(Address.Address.ToString)
                Next
            End If
        Next
        Return Addresses
    End Function

#End Region

End Class
