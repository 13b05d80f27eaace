Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
#Region "Funktion zum automatischen Speichern von My.Settings"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Expert() As Boolean
            Get
                Return CType(Me("Expert"),Boolean)
            End Get
            Set
                Me("Expert") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute("Richtext Word Format; .rtf"),  _
         Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileTyp() As String
            Get
                Return CType(Me("FileTyp"),String)
            End Get
            Set
                Me("FileTyp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GoGetHardware Report")>  _
        Public Property FileName() As String
            Get
                Return CType(Me("FileName"),String)
            End Get
            Set
                Me("FileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GoGetHardware Hilfe.chm"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HelpFile() As String
            Get
                Return CType(Me("HelpFile"),String)
            End Get
            Set
                Me("HelpFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Run")>  _
        Public Property RegistryRun() As String
            Get
                Return CType(Me("RegistryRun"),String)
            End Get
            Set
                Me("RegistryRun") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RunOnce")>  _
        Public Property RegistryRunOnce() As String
            Get
                Return CType(Me("RegistryRunOnce"),String)
            End Get
            Set
                Me("RegistryRunOnce") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RunOnceEx")>  _
        Public Property RegistryRunOnceEx() As String
            Get
                Return CType(Me("RegistryRunOnceEx"),String)
            End Get
            Set
                Me("RegistryRunOnceEx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RunServices")>  _
        Public Property RegistryRunServices() As String
            Get
                Return CType(Me("RegistryRunServices"),String)
            End Get
            Set
                Me("RegistryRunServices") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".DEFAULT\Software\Microsoft\Windows\CurrentVersion\")>  _
        Public Property RegistryDefaultCurrentVersion() As String
            Get
                Return CType(Me("RegistryDefaultCurrentVersion"),String)
            End Get
            Set
                Me("RegistryDefaultCurrentVersion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Software\Microsoft\Windows\CurrentVersion\")>  _
        Public Property RegistrySoftwareCurrentVersion() As String
            Get
                Return CType(Me("RegistrySoftwareCurrentVersion"),String)
            End Get
            Set
                Me("RegistrySoftwareCurrentVersion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Software\Microsoft\Windows NT\CurrentVersion\Windows")>  _
        Public Property RegistrySoftwareWinNTCurrentVersionWindows() As String
            Get
                Return CType(Me("RegistrySoftwareWinNTCurrentVersionWindows"),String)
            End Get
            Set
                Me("RegistrySoftwareWinNTCurrentVersionWindows") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Local Machine")>  _
        Public Property RegistryLocationLocalMachine() As String
            Get
                Return CType(Me("RegistryLocationLocalMachine"),String)
            End Get
            Set
                Me("RegistryLocationLocalMachine") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Current User")>  _
        Public Property RegistryLocationCurrentUser() As String
            Get
                Return CType(Me("RegistryLocationCurrentUser"),String)
            End Get
            Set
                Me("RegistryLocationCurrentUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".DEFAULT\Software\Microsoft\Windows NT\CurrentVersion\Windows")>  _
        Public Property RegistryDefaultSoftwareWinNTCurrentVersionWindows() As String
            Get
                Return CType(Me("RegistryDefaultSoftwareWinNTCurrentVersionWindows"),String)
            End Get
            Set
                Me("RegistryDefaultSoftwareWinNTCurrentVersionWindows") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Default")>  _
        Public Property RegistryLocationDefault() As String
            Get
                Return CType(Me("RegistryLocationDefault"),String)
            End Get
            Set
                Me("RegistryLocationDefault") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("de-DE")>  _
        Public Property Language() As String
            Get
                Return CType(Me("Language"),String)
            End Get
            Set
                Me("Language") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DeleteDiskChartFiles() As Boolean
            Get
                Return CType(Me("DeleteDiskChartFiles"),Boolean)
            End Get
            Set
                Me("DeleteDiskChartFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("language.de-DE.resx")>  _
        Public Property LanguagedeDE() As String
            Get
                Return CType(Me("LanguagedeDE"),String)
            End Get
            Set
                Me("LanguagedeDE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("language.en-GB.resx")>  _
        Public Property LanguageenGB() As String
            Get
                Return CType(Me("LanguageenGB"),String)
            End Get
            Set
                Me("LanguageenGB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CreateCategorieReport() As Boolean
            Get
                Return CType(Me("CreateCategorieReport"),Boolean)
            End Get
            Set
                Me("CreateCategorieReport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\")>  _
        Public Property WatchPath() As String
            Get
                Return CType(Me("WatchPath"),String)
            End Get
            Set
                Me("WatchPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WriteWatchToFile() As Boolean
            Get
                Return CType(Me("WriteWatchToFile"),Boolean)
            End Get
            Set
                Me("WriteWatchToFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CurrentGUICulture() As String
            Get
                Return CType(Me("CurrentGUICulture"),String)
            End Get
            Set
                Me("CurrentGUICulture") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GoGetHardware hat festgestellt, dass keine Ressourcedateien (Sprachdateien) vorhand"& _ 
            "en sind und muss beendet werden.")>  _
        Public Property MsgNoRessourceFilesdeDE() As String
            Get
                Return CType(Me("MsgNoRessourceFilesdeDE"),String)
            End Get
            Set
                Me("MsgNoRessourceFilesdeDE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sorry, no ressourcefiles available. GoGetHardware will be terminated.")>  _
        Public Property MsgNoRessourceFilesOther() As String
            Get
                Return CType(Me("MsgNoRessourceFilesOther"),String)
            End Get
            Set
                Me("MsgNoRessourceFilesOther") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GoGetHardware kann nur in einer Instanz ausgeführt werden.")>  _
        Public Property MsgOnlyOneInstancedeDE() As String
            Get
                Return CType(Me("MsgOnlyOneInstancedeDE"),String)
            End Get
            Set
                Me("MsgOnlyOneInstancedeDE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GoGetHardware can be started only once (one instance).")>  _
        Public Property MsgOnlyOneInstanceOther() As String
            Get
                Return CType(Me("MsgOnlyOneInstanceOther"),String)
            End Get
            Set
                Me("MsgOnlyOneInstanceOther") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Es ist ein unerwarteter Fehler aufgetreten. Die Anwendung wird geschlossen. Es wurd"& _ 
            "e im Anwendungsverzeichnis ein Fehlerprotokoll 'UnexpectedError.txt' erzeugt.")>  _
        Public Property MsgUnexpectedErrordeDE() As String
            Get
                Return CType(Me("MsgUnexpectedErrordeDE"),String)
            End Get
            Set
                Me("MsgUnexpectedErrordeDE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("An unexpected error occurred. Application produced a log file in user-profile.")>  _
        Public Property MsgUnexpectedErrorOther() As String
            Get
                Return CType(Me("MsgUnexpectedErrorOther"),String)
            End Get
            Set
                Me("MsgUnexpectedErrorOther") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Die Datei 'ggh-wmi-codes.xml' konnte nicht geladen werden. Bitte installieren Sie "& _ 
            "GoGetHardware neu.")>  _
        Public Property MsgErrorReadingWMICodesXMLdeDE() As String
            Get
                Return CType(Me("MsgErrorReadingWMICodesXMLdeDE"),String)
            End Get
            Set
                Me("MsgErrorReadingWMICodesXMLdeDE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sorry, can not load file 'ggh-wmi-codes.xml'.Please reinstall GoGetHardware.")>  _
        Public Property MsgErrorReadingWMICodesXMLOther() As String
            Get
                Return CType(Me("MsgErrorReadingWMICodesXMLOther"),String)
            End Get
            Set
                Me("MsgErrorReadingWMICodesXMLOther") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ApplicationFirstRunDate() As String
            Get
                Return CType(Me("ApplicationFirstRunDate"),String)
            End Get
            Set
                Me("ApplicationFirstRunDate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ApplicationLastHung() As String
            Get
                Return CType(Me("ApplicationLastHung"),String)
            End Get
            Set
                Me("ApplicationLastHung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ApplicationLastShortReport() As String
            Get
                Return CType(Me("ApplicationLastShortReport"),String)
            End Get
            Set
                Me("ApplicationLastShortReport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("webmaster@contact-desk.example")>  _
        Public Property ApplicationDeveloperMainEmail() As String
            Get
                Return CType(Me("ApplicationDeveloperMainEmail"),String)
            End Get
            Set
                Me("ApplicationDeveloperMainEmail") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ApplicationStartCounter() As Integer
            Get
                Return CType(Me("ApplicationStartCounter"),Integer)
            End Get
            Set
                Me("ApplicationStartCounter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EventLogFilterDays() As Integer
            Get
                Return CType(Me("EventLogFilterDays"),Integer)
            End Get
            Set
                Me("EventLogFilterDays") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property EventLogFilterLines() As Integer
            Get
                Return CType(Me("EventLogFilterLines"),Integer)
            End Get
            Set
                Me("EventLogFilterLines") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SMTPMail() As Boolean
            Get
                Return CType(Me("SMTPMail"),Boolean)
            End Get
            Set
                Me("SMTPMail") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4eD9k0iyXwQ3HkejP97t9y9BPFjgX/2cJ87FIPDxJylHl52zEjNGKi9XiRfHJIoA")>  _
        Public ReadOnly Property Server() As String
            Get
                Return CType(Me("Server"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("nqc9Kxd+EjtFOpSiFmmV2hj1kT2YFDHR6gc6+uY9ipHI9LE0pVv/KP0b1Yf7QSum")>  _
        Public ReadOnly Property FromAddress() As String
            Get
                Return CType(Me("FromAddress"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("z2yu0gznPYFWEfqoat9tu7lFAGIYc27s2Pam1sastgYFst9FxVSIpuwNXEmpOqX0")>  _
        Public ReadOnly Property ToAddress() As String
            Get
                Return CType(Me("ToAddress"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("87puouHxloVD42bmOki3g0KxY9cMgRZC3hulEdG71eW/SsMOVVHfcOR3tpW5F5lT")>  _
        Public ReadOnly Property User() As String
            Get
                Return CType(Me("User"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LLeXm2qjq3a8RAPVjkMJIBleAxjYih/fuRFvAu3trHU=")>  _
        Public ReadOnly Property UserPass() As String
            Get
                Return CType(Me("UserPass"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowDiskInfosShortReport() As Boolean
            Get
                Return CType(Me("ShowDiskInfosShortReport"),Boolean)
            End Get
            Set
                Me("ShowDiskInfosShortReport") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public ReadOnly Property PatchLevel() As Byte
            Get
                Return CType(Me("PatchLevel"),Byte)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.project-home.example/")>  _
        Public ReadOnly Property ProjectWebPage() As String
            Get
                Return CType(Me("ProjectWebPage"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.famfamfam.com/lab/icons/silk/")>  _
        Public ReadOnly Property IconWebPage() As String
            Get
                Return CType(Me("IconWebPage"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.codeproject.com/vb/net/Disk_Size_Explorer.asp")>  _
        Public ReadOnly Property DiskWebPage() As String
            Get
                Return CType(Me("DiskWebPage"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.project-home.example/smf/index.php?PHPSESSID=b42b964bafc75d243d269f768477b"& _ 
            "75a&type=rss;action=.xml")>  _
        Public ReadOnly Property RSSFeed() As String
            Get
                Return CType(Me("RSSFeed"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.project-home.example/update/version.txt")>  _
        Public ReadOnly Property UpdateURL() As String
            Get
                Return CType(Me("UpdateURL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseProxy() As Boolean
            Get
                Return CType(Me("UseProxy"),Boolean)
            End Get
            Set
                Me("UseProxy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyServer() As String
            Get
                Return CType(Me("ProxyServer"),String)
            End Get
            Set
                Me("ProxyServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyPort() As String
            Get
                Return CType(Me("ProxyPort"),String)
            End Get
            Set
                Me("ProxyPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyUser() As String
            Get
                Return CType(Me("ProxyUser"),String)
            End Get
            Set
                Me("ProxyUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyPass() As String
            Get
                Return CType(Me("ProxyPass"),String)
            End Get
            Set
                Me("ProxyPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ProxyAuth() As Boolean
            Get
                Return CType(Me("ProxyAuth"),Boolean)
            End Get
            Set
                Me("ProxyAuth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.dezinerfolio.com/2007/02/25/free-aqua-gloss-icons/")>  _
        Public Property IconWebPage2() As String
            Get
                Return CType(Me("IconWebPage2"),String)
            End Get
            Set
                Me("IconWebPage2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UpdateCheckEveryStart() As Boolean
            Get
                Return CType(Me("UpdateCheckEveryStart"),Boolean)
            End Get
            Set
                Me("UpdateCheckEveryStart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FormClosing() As String
            Get
                Return CType(Me("FormClosing"),String)
            End Get
            Set
                Me("FormClosing") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1024")>  _
        Public Property MaxDownSpeed() As Long
            Get
                Return CType(Me("MaxDownSpeed"),Long)
            End Get
            Set
                Me("MaxDownSpeed") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.GoGetHardware.My.MySettings
            Get
                Return Global.GoGetHardware.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
