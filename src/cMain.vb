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

    Public Shared Function GetApplicationAvailablity() As Boolean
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

    Public Shared Sub FillTasks(ByVal List As ListView)
    End Sub

    Public Shared Sub FillTaskDetails(ByVal List As ListView, ByVal ProcessName As String)
    End Sub

#End Region

#Region "Autostarts and drivers"

    Public Shared Sub GetRegistryItems(ByVal List As ListView)
    End Sub

    Public Shared Sub GetStartup(ByVal List As ListView)
    End Sub

    Public Shared Sub GetSysFile(ByVal List As ListView)
    End Sub

    Public Shared Sub GetServices(ByVal List As ListView)
    End Sub

    Public Shared Sub GetLoadedDrivers(ByVal LoadedList As ListView, ByVal NotLoadedList As ListView)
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
                    UpdateHelper.CreateXMLPath(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GoGetHardware"), Application.StartupPath)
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
