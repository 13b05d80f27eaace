Partial Class uiMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeWelcomeReportTasksDrivers()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiMain))
        'lbl_ClickInstall
        Me.lbl_ClickInstall.TabStop = true
        Me.lbl_ClickInstall.Text = "Anzeigen"
        Me.lbl_ClickInstall.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lbl_ShowInstall
        Me.lbl_ShowInstall.AutoSize = true
        Me.lbl_ShowInstall.Location = New System.Drawing.Point(61, 367)
        Me.lbl_ShowInstall.Name = "lbl_ShowInstall"
        Me.lbl_ShowInstall.Size = New System.Drawing.Size(179, 13)
        Me.lbl_ShowInstall.TabIndex = 35
        Me.lbl_ShowInstall.Text = "Installationsverzeichnis anzeigen:"
        'lbl_Click
        Me.lbl_Click.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_Click.Location = New System.Drawing.Point(576, 353)
        Me.lbl_Click.Name = "lbl_Click"
        Me.lbl_Click.Size = New System.Drawing.Size(64, 15)
        Me.lbl_Click.TabIndex = 34
        Me.lbl_Click.TabStop = true
        Me.lbl_Click.Text = "Anzeigen"
        Me.lbl_Click.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lbl_ShowOutputDirectory
        Me.lbl_ShowOutputDirectory.AutoSize = true
        Me.lbl_ShowOutputDirectory.Location = New System.Drawing.Point(61, 353)
        Me.lbl_ShowOutputDirectory.Name = "lbl_ShowOutputDirectory"
        Me.lbl_ShowOutputDirectory.Size = New System.Drawing.Size(210, 13)
        Me.lbl_ShowOutputDirectory.TabIndex = 33
        Me.lbl_ShowOutputDirectory.Text = "Ausgabeverzeichnis von GGH anzeigen:"
        'lbl_HeaderWelcome3
        Me.lbl_HeaderWelcome3.AutoSize = true
        Me.lbl_HeaderWelcome3.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_HeaderWelcome3.Location = New System.Drawing.Point(60, 306)
        Me.lbl_HeaderWelcome3.Name = "lbl_HeaderWelcome3"
        Me.lbl_HeaderWelcome3.Size = New System.Drawing.Size(343, 21)
        Me.lbl_HeaderWelcome3.TabIndex = 32
        Me.lbl_HeaderWelcome3.Text = "Kommunikative und Funktionen im Dateisystem"
        'pic_User
        Me.pic_User.Image = My.Resources.Resources.user_48
        Me.pic_User.Location = New System.Drawing.Point(6, 306)
        Me.pic_User.Name = "pic_User"
        Me.pic_User.Size = New System.Drawing.Size(47, 51)
        Me.pic_User.TabIndex = 31
        Me.pic_User.TabStop = false
        'lbl_WatcherValue
        Me.lbl_WatcherValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_WatcherValue.Location = New System.Drawing.Point(541, 283)
        Me.lbl_WatcherValue.Name = "lbl_WatcherValue"
        Me.lbl_WatcherValue.Size = New System.Drawing.Size(99, 13)
        Me.lbl_WatcherValue.TabIndex = 30
        Me.lbl_WatcherValue.Text = "32146"
        Me.lbl_WatcherValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lbl_UnexpectedErrorValue
        Me.lbl_UnexpectedErrorValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_UnexpectedErrorValue.Location = New System.Drawing.Point(541, 270)
        Me.lbl_UnexpectedErrorValue.Name = "lbl_UnexpectedErrorValue"
        Me.lbl_UnexpectedErrorValue.Size = New System.Drawing.Size(99, 13)
        Me.lbl_UnexpectedErrorValue.TabIndex = 29
        Me.lbl_UnexpectedErrorValue.Text = "32146"
        Me.lbl_UnexpectedErrorValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lbl_FileSizeWatcher
        Me.lbl_FileSizeWatcher.AutoSize = true
        Me.lbl_FileSizeWatcher.Location = New System.Drawing.Point(61, 283)
        Me.lbl_FileSizeWatcher.Name = "lbl_FileSizeWatcher"
        Me.lbl_FileSizeWatcher.Size = New System.Drawing.Size(165, 13)
        Me.lbl_FileSizeWatcher.TabIndex = 28
        Me.lbl_FileSizeWatcher.Text = "Grösse der Datei ""Watcher.txt"":"
        'lbl_FilesizeUnexpectedError
        Me.lbl_FilesizeUnexpectedError.AutoSize = true
        Me.lbl_FilesizeUnexpectedError.Location = New System.Drawing.Point(61, 270)
        Me.lbl_FilesizeUnexpectedError.Name = "lbl_FilesizeUnexpectedError"
        Me.lbl_FilesizeUnexpectedError.Size = New System.Drawing.Size(208, 13)
        Me.lbl_FilesizeUnexpectedError.TabIndex = 27
        Me.lbl_FilesizeUnexpectedError.Text = "Grösse der Datei ""Unexpectederror.txt"":"
        'lbl_Version
        Me.lbl_Version.AutoSize = true
        Me.lbl_Version.ForeColor = System.Drawing.Color.Red
        Me.lbl_Version.Location = New System.Drawing.Point(61, 37)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(62, 13)
        Me.lbl_Version.TabIndex = 26
        Me.lbl_Version.Text = "V 1.0.20.20"
        'lbl_ApplicationCounterValue
        Me.lbl_ApplicationCounterValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_ApplicationCounterValue.Location = New System.Drawing.Point(541, 258)
        Me.lbl_ApplicationCounterValue.Name = "lbl_ApplicationCounterValue"
        Me.lbl_ApplicationCounterValue.Size = New System.Drawing.Size(99, 13)
        Me.lbl_ApplicationCounterValue.TabIndex = 25
        Me.lbl_ApplicationCounterValue.Text = "32146"
        Me.lbl_ApplicationCounterValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lbl_ApplicationCounter
        Me.lbl_ApplicationCounter.AutoSize = true
        Me.lbl_ApplicationCounter.Location = New System.Drawing.Point(61, 258)
        Me.lbl_ApplicationCounter.Name = "lbl_ApplicationCounter"
        Me.lbl_ApplicationCounter.Size = New System.Drawing.Size(151, 13)
        Me.lbl_ApplicationCounter.TabIndex = 24
        Me.lbl_ApplicationCounter.Text = "GGH wurde bereits benutzt:"
        'lbl_ErrorInfos
        Me.lbl_ErrorInfos.AutoSize = true
        Me.lbl_ErrorInfos.ForeColor = System.Drawing.Color.Red
        Me.lbl_ErrorInfos.Location = New System.Drawing.Point(61, 340)
        Me.lbl_ErrorInfos.Name = "lbl_ErrorInfos"
        Me.lbl_ErrorInfos.Size = New System.Drawing.Size(401, 13)
        Me.lbl_ErrorInfos.TabIndex = 23
        Me.lbl_ErrorInfos.Text = "(Es werden keine persönlichen Daten verschickt, lediglich eine Debug-Datei!)"
        'lbl_SendReport
        Me.lbl_SendReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_SendReport.Location = New System.Drawing.Point(594, 325)
        Me.lbl_SendReport.Name = "lbl_SendReport"
        Me.lbl_SendReport.Size = New System.Drawing.Size(46, 13)
        Me.lbl_SendReport.TabIndex = 22
        Me.lbl_SendReport.TabStop = true
        Me.lbl_SendReport.Text = "Senden"
        Me.lbl_SendReport.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lbl_LastShortReportCreationTimeDate
        Me.lbl_LastShortReportCreationTimeDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_LastShortReportCreationTimeDate.AutoSize = true
        Me.lbl_LastShortReportCreationTimeDate.Location = New System.Drawing.Point(534, 245)
        Me.lbl_LastShortReportCreationTimeDate.Name = "lbl_LastShortReportCreationTimeDate"
        Me.lbl_LastShortReportCreationTimeDate.Size = New System.Drawing.Size(106, 13)
        Me.lbl_LastShortReportCreationTimeDate.TabIndex = 21
        Me.lbl_LastShortReportCreationTimeDate.Text = "01.01.2007 00:00:00"
        'lbl_LastApplicationHungDate
        Me.lbl_LastApplicationHungDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_LastApplicationHungDate.AutoSize = true
        Me.lbl_LastApplicationHungDate.Location = New System.Drawing.Point(534, 232)
        Me.lbl_LastApplicationHungDate.Name = "lbl_LastApplicationHungDate"
        Me.lbl_LastApplicationHungDate.Size = New System.Drawing.Size(106, 13)
        Me.lbl_LastApplicationHungDate.TabIndex = 20
        Me.lbl_LastApplicationHungDate.Text = "01.01.2007 00:00:00"
        'lbl_FirstApplicationStartDate
        Me.lbl_FirstApplicationStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_FirstApplicationStartDate.AutoSize = true
        Me.lbl_FirstApplicationStartDate.Location = New System.Drawing.Point(534, 219)
        Me.lbl_FirstApplicationStartDate.Name = "lbl_FirstApplicationStartDate"
        Me.lbl_FirstApplicationStartDate.Size = New System.Drawing.Size(106, 13)
        Me.lbl_FirstApplicationStartDate.TabIndex = 19
        Me.lbl_FirstApplicationStartDate.Text = "01.01.2007 00:00:00"
        'lbl_LastShortReportCreationTime
        Me.lbl_LastShortReportCreationTime.AutoSize = true
        Me.lbl_LastShortReportCreationTime.Location = New System.Drawing.Point(61, 245)
        Me.lbl_LastShortReportCreationTime.Name = "lbl_LastShortReportCreationTime"
        Me.lbl_LastShortReportCreationTime.Size = New System.Drawing.Size(193, 13)
        Me.lbl_LastShortReportCreationTime.TabIndex = 16
        Me.lbl_LastShortReportCreationTime.Text = "Letzter Kurzreport wurde erstellt am:"
        'lbl_SendApplicationErrorLog
        Me.lbl_SendApplicationErrorLog.AutoSize = true
        Me.lbl_SendApplicationErrorLog.Location = New System.Drawing.Point(61, 327)
        Me.lbl_SendApplicationErrorLog.Name = "lbl_SendApplicationErrorLog"
        Me.lbl_SendApplicationErrorLog.Size = New System.Drawing.Size(423, 13)
        Me.lbl_SendApplicationErrorLog.TabIndex = 15
        Me.lbl_SendApplicationErrorLog.Text = "Möchten Sie das Fehler-Log zu Auswertungszwecken an die Entwickler schicken?"
        'lbl_FirstApplicationStart
        Me.lbl_FirstApplicationStart.AutoSize = true
        Me.lbl_FirstApplicationStart.Location = New System.Drawing.Point(61, 219)
        Me.lbl_FirstApplicationStart.Name = "lbl_FirstApplicationStart"
        Me.lbl_FirstApplicationStart.Size = New System.Drawing.Size(115, 13)
        Me.lbl_FirstApplicationStart.TabIndex = 14
        Me.lbl_FirstApplicationStart.Text = "Erster Start von GGH:"
        'lbl_LastApplicationHung
        Me.lbl_LastApplicationHung.AutoSize = true
        Me.lbl_LastApplicationHung.Location = New System.Drawing.Point(61, 232)
        Me.lbl_LastApplicationHung.Name = "lbl_LastApplicationHung"
        Me.lbl_LastApplicationHung.Size = New System.Drawing.Size(198, 13)
        Me.lbl_LastApplicationHung.TabIndex = 13
        Me.lbl_LastApplicationHung.Text = "Letzter unerwarteter Fehler von GGH:"
        'lbl_HeaderWelcome2
        Me.lbl_HeaderWelcome2.AutoSize = true
        Me.lbl_HeaderWelcome2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_HeaderWelcome2.Location = New System.Drawing.Point(60, 195)
        Me.lbl_HeaderWelcome2.Name = "lbl_HeaderWelcome2"
        Me.lbl_HeaderWelcome2.Size = New System.Drawing.Size(82, 21)
        Me.lbl_HeaderWelcome2.TabIndex = 12
        Me.lbl_HeaderWelcome2.Text = "Statistiken"
        'lbl_Welcome
        Me.lbl_Welcome.AutoSize = true
        Me.lbl_Welcome.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Welcome.Location = New System.Drawing.Point(61, 58)
        Me.lbl_Welcome.Name = "lbl_Welcome"
        Me.lbl_Welcome.Size = New System.Drawing.Size(274, 130)
        Me.lbl_Welcome.TabIndex = 11
        Me.lbl_Welcome.Text = resources.GetString("lbl_Welcome.Text")
        'lbl_HeaderWelcome1
        Me.lbl_HeaderWelcome1.AutoSize = true
        Me.lbl_HeaderWelcome1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_HeaderWelcome1.Location = New System.Drawing.Point(60, 16)
        Me.lbl_HeaderWelcome1.Name = "lbl_HeaderWelcome1"
        Me.lbl_HeaderWelcome1.Size = New System.Drawing.Size(153, 21)
        Me.lbl_HeaderWelcome1.TabIndex = 10
        Me.lbl_HeaderWelcome1.Text = "Willkommen in GGH"
        'pic_Welcome
        Me.pic_Welcome.BackColor = System.Drawing.Color.Transparent
        Me.pic_Welcome.Image = My.Resources.Resources.shield_exc
        Me.pic_Welcome.Location = New System.Drawing.Point(6, 16)
        Me.pic_Welcome.Name = "pic_Welcome"
        Me.pic_Welcome.Size = New System.Drawing.Size(46, 53)
        Me.pic_Welcome.TabIndex = 17
        Me.pic_Welcome.TabStop = false
        'pic_Communication
        Me.pic_Communication.Image = My.Resources.Resources.shieldQ
        Me.pic_Communication.Location = New System.Drawing.Point(6, 199)
        Me.pic_Communication.Name = "pic_Communication"
        Me.pic_Communication.Size = New System.Drawing.Size(47, 51)
        Me.pic_Communication.TabIndex = 18
        Me.pic_Communication.TabStop = false
        '
        'pan_ReportMain
        '
        Me.pan_ReportMain.BackColor = System.Drawing.SystemColors.Window
        Me.pan_ReportMain.Controls.Add(Me.pan_Report)
        Me.pan_ReportMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_ReportMain.Location = New System.Drawing.Point(0, 0)
        Me.pan_ReportMain.Name = "pan_ReportMain"
        Me.pan_ReportMain.Padding = New System.Windows.Forms.Padding(6)
        Me.pan_ReportMain.Size = New System.Drawing.Size(664, 434)
        Me.pan_ReportMain.TabIndex = 63
        '
        'pan_Report
        '
        Me.pan_Report.BackColor = System.Drawing.SystemColors.Window
        Me.pan_Report.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Report.Controls.Add(Me.lvw_Report)
        Me.pan_Report.Controls.Add(Me.head_Report)
        Me.pan_Report.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_Report.Location = New System.Drawing.Point(6, 6)
        Me.pan_Report.Margin = New System.Windows.Forms.Padding(0)
        Me.pan_Report.Name = "pan_Report"
        Me.pan_Report.Size = New System.Drawing.Size(652, 422)
        Me.pan_Report.TabIndex = 9
        '
        'lvw_Report
        '
        Me.lvw_Report.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvw_Report.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_ReportPorperty, Me.Col_ReportValue})
        Me.lvw_Report.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvw_Report.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lvw_Report.Location = New System.Drawing.Point(0, 21)
        Me.lvw_Report.Name = "lvw_Report"
        Me.lvw_Report.Size = New System.Drawing.Size(650, 399)
        Me.lvw_Report.TabIndex = 12
        Me.lvw_Report.UseCompatibleStateImageBehavior = false
        Me.lvw_Report.View = System.Windows.Forms.View.Details
        '
        'Col_ReportPorperty
        '
        Me.Col_ReportPorperty.Tag = "col_ReportPorperty"
        Me.Col_ReportPorperty.Text = "Eigenschaft"
        '
        'Col_ReportValue
        '
        Me.Col_ReportValue.Tag = "Col_ReportValue"
        Me.Col_ReportValue.Text = "Wert"
        '
        'head_Report
        '
        Me.head_Report.AutoSize = false
        Me.head_Report.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.head_Report.ForeColor = System.Drawing.Color.Black
        Me.head_Report.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_Report.HeaderStyle = GoGetHardware.AreaHeaderStyle.[Small]
        Me.head_Report.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_Report, Me.tsl_Sep12, Me.tsd_ReportMore})
        Me.head_Report.Location = New System.Drawing.Point(0, 0)
        Me.head_Report.Name = "head_Report"
        Me.head_Report.Size = New System.Drawing.Size(650, 21)
        Me.head_Report.TabIndex = 10
        '
        'tsl_Report
        '
        Me.tsl_Report.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tsl_Report.Name = "tsl_Report"
        Me.tsl_Report.Size = New System.Drawing.Size(42, 18)
        Me.tsl_Report.Text = "Report"
        '
        'tsl_Sep12
        '
        Me.tsl_Sep12.Name = "tsl_Sep12"
        Me.tsl_Sep12.Size = New System.Drawing.Size(6, 21)
        '
        'tsd_ReportMore
        '
        Me.tsd_ReportMore.AutoToolTip = false
        Me.tsd_ReportMore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsd_ReportMore.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_SaveRTF, Me.mnu_ShowReport, Me.ToolStripSeparator3, Me.mnu_SaveHTML, Me.mnu_CopyToClipboard, Me.tsl_Sep7, Me.mnu_Checkall, Me.mnu_Uncheckall, Me.mnu_Clear, Me.tsl_Sep6, Me.mnu_DoMakeReport, Me.mnu_ShortReport})
        Me.tsd_ReportMore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tsd_ReportMore.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.tsd_ReportMore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsd_ReportMore.Name = "tsd_ReportMore"
        Me.tsd_ReportMore.Size = New System.Drawing.Size(74, 18)
        Me.tsd_ReportMore.Text = "Weiteres..."
        '
        'mnu_SaveRTF
        '
        Me.mnu_SaveRTF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_SaveRTF.Name = "mnu_SaveRTF"
        Me.mnu_SaveRTF.Size = New System.Drawing.Size(299, 22)
        Me.mnu_SaveRTF.Text = "Speichern (als RTF)"
        '
        'mnu_ShowReport
        '
        Me.mnu_ShowReport.ForeColor = System.Drawing.Color.Red
        Me.mnu_ShowReport.Name = "mnu_ShowReport"
        Me.mnu_ShowReport.Size = New System.Drawing.Size(299, 22)
        Me.mnu_ShowReport.Text = "Erzeugten gespeicherten Report anzeigen..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(296, 6)
        '
        'mnu_SaveHTML
        '
        Me.mnu_SaveHTML.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_SaveHTML.Name = "mnu_SaveHTML"
        Me.mnu_SaveHTML.Size = New System.Drawing.Size(299, 22)
        Me.mnu_SaveHTML.Text = "Speichern (als HTML)"
        '
        'mnu_CopyToClipboard
        '
        Me.mnu_CopyToClipboard.Name = "mnu_CopyToClipboard"
        Me.mnu_CopyToClipboard.Size = New System.Drawing.Size(299, 22)
        Me.mnu_CopyToClipboard.Text = "In die Zwischenablage kopieren"
        '
        'tsl_Sep7
        '
        Me.tsl_Sep7.Name = "tsl_Sep7"
        Me.tsl_Sep7.Size = New System.Drawing.Size(296, 6)
        '
        'mnu_Checkall
        '
        Me.mnu_Checkall.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_Checkall.Image = CType(resources.GetObject("mnu_Checkall.Image"),System.Drawing.Image)
        Me.mnu_Checkall.Name = "mnu_Checkall"
        Me.mnu_Checkall.Size = New System.Drawing.Size(299, 22)
        Me.mnu_Checkall.Text = "Alle Kategorien markieren"
        '
        'mnu_Uncheckall
        '
        Me.mnu_Uncheckall.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_Uncheckall.Image = CType(resources.GetObject("mnu_Uncheckall.Image"),System.Drawing.Image)
        Me.mnu_Uncheckall.Name = "mnu_Uncheckall"
        Me.mnu_Uncheckall.Size = New System.Drawing.Size(299, 22)
        Me.mnu_Uncheckall.Text = "Alle Kategorien entmarkieren"
        '
        'mnu_Clear
        '
        Me.mnu_Clear.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_Clear.Name = "mnu_Clear"
        Me.mnu_Clear.Size = New System.Drawing.Size(299, 22)
        Me.mnu_Clear.Text = "Leeren"
        '
        'tsl_Sep6
        '
        Me.tsl_Sep6.Name = "tsl_Sep6"
        Me.tsl_Sep6.Size = New System.Drawing.Size(296, 6)
        '
        'mnu_DoMakeReport
        '
        Me.mnu_DoMakeReport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_DoMakeReport.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.mnu_DoMakeReport.Image = My.Resources.Resources.tick
        Me.mnu_DoMakeReport.Name = "mnu_DoMakeReport"
        Me.mnu_DoMakeReport.Size = New System.Drawing.Size(299, 22)
        Me.mnu_DoMakeReport.Text = "Erstellen..."
        '
        'mnu_ShortReport
        '
        Me.mnu_ShortReport.ForeColor = System.Drawing.Color.Red
        Me.mnu_ShortReport.Image = My.Resources.Resources.bricks
        Me.mnu_ShortReport.Name = "mnu_ShortReport"
        Me.mnu_ShortReport.Size = New System.Drawing.Size(299, 22)
        Me.mnu_ShortReport.Text = "-> Kurzreport erstellen <-"
        '
        'pan_TaskMain
        '
        Me.pan_TaskMain.BackColor = System.Drawing.SystemColors.Window
        Me.pan_TaskMain.Controls.Add(Me.pan_Task)
        Me.pan_TaskMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_TaskMain.Location = New System.Drawing.Point(0, 0)
        Me.pan_TaskMain.Name = "pan_TaskMain"
        Me.pan_TaskMain.Padding = New System.Windows.Forms.Padding(6)
        Me.pan_TaskMain.Size = New System.Drawing.Size(664, 434)
        Me.pan_TaskMain.TabIndex = 68
        '
        'pan_Task
        '
        Me.pan_Task.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Task.Controls.Add(Me.pan_TaskHint)
        Me.pan_Task.Controls.Add(Me.lvw_Properties)
        Me.pan_Task.Controls.Add(Me.lvw_Tasks)
        Me.pan_Task.Controls.Add(Me.head_TaskMain)
        Me.pan_Task.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_Task.Location = New System.Drawing.Point(6, 6)
        Me.pan_Task.Name = "pan_Task"
        Me.pan_Task.Size = New System.Drawing.Size(652, 422)
        Me.pan_Task.TabIndex = 2
        '
        'pan_TaskHint
        '
        Me.pan_TaskHint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pan_TaskHint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_TaskHint.Controls.Add(Me.lbl_TaskHint)
        Me.pan_TaskHint.Location = New System.Drawing.Point(6, 209)
        Me.pan_TaskHint.Name = "pan_TaskHint"
        Me.pan_TaskHint.Size = New System.Drawing.Size(639, 22)
        Me.pan_TaskHint.TabIndex = 14
        '
        'lbl_TaskHint
        '
        Me.lbl_TaskHint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_TaskHint.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_TaskHint.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_TaskHint.Location = New System.Drawing.Point(2, 4)
        Me.lbl_TaskHint.Name = "lbl_TaskHint"
        Me.lbl_TaskHint.Size = New System.Drawing.Size(635, 13)
        Me.lbl_TaskHint.TabIndex = 0
        Me.lbl_TaskHint.Text = "Durch einen Rechtsklick in der oberen Listenansicht stehen weitere Optionen zur V"& _ 
            "erfügung."
        Me.lbl_TaskHint.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lvw_Properties
        '
        Me.lvw_Properties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lvw_Properties.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Property, Me.Col_PropertyValue})
        Me.lvw_Properties.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lvw_Properties.ForeColor = System.Drawing.Color.Black
        Me.lvw_Properties.FullRowSelect = true
        Me.lvw_Properties.Location = New System.Drawing.Point(6, 237)
        Me.lvw_Properties.Name = "lvw_Properties"
        Me.lvw_Properties.Size = New System.Drawing.Size(639, 176)
        Me.lvw_Properties.TabIndex = 13
        Me.lvw_Properties.UseCompatibleStateImageBehavior = false
        Me.lvw_Properties.View = System.Windows.Forms.View.Details
        '
        'Col_Property
        '
        Me.Col_Property.Tag = "Col_Property"
        Me.Col_Property.Text = "Eigenschaft"
        Me.Col_Property.Width = 126
        '
        'Col_PropertyValue
        '
        Me.Col_PropertyValue.Tag = "Col_PropertyValue"
        Me.Col_PropertyValue.Text = "Wert"
        Me.Col_PropertyValue.Width = 509
        '
        'lvw_Tasks
        '
        Me.lvw_Tasks.AllowColumnReorder = true
        Me.lvw_Tasks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lvw_Tasks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Application, Me.Col_Pid})
        Me.lvw_Tasks.ContextMenuStrip = Me.mnu_ContextTask
        Me.lvw_Tasks.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lvw_Tasks.ForeColor = System.Drawing.Color.Black
        Me.lvw_Tasks.FullRowSelect = true
        Me.lvw_Tasks.Location = New System.Drawing.Point(6, 23)
        Me.lvw_Tasks.Name = "lvw_Tasks"
        Me.lvw_Tasks.Size = New System.Drawing.Size(639, 180)
        Me.lvw_Tasks.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_Tasks.TabIndex = 12
        Me.lvw_Tasks.UseCompatibleStateImageBehavior = false
        Me.lvw_Tasks.View = System.Windows.Forms.View.Details
        '
        'Col_Application
        '
        Me.Col_Application.Tag = "Col_Application"
        Me.Col_Application.Text = "Applikation"
        Me.Col_Application.Width = 505
        '
        'Col_Pid
        '
        Me.Col_Pid.Tag = "Col_Pid"
        Me.Col_Pid.Text = "PID"
        Me.Col_Pid.Width = 130
        '
        'head_TaskMain
        '
        Me.head_TaskMain.AutoSize = false
        Me.head_TaskMain.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.head_TaskMain.ForeColor = System.Drawing.Color.Black
        Me.head_TaskMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_TaskMain.HeaderStyle = GoGetHardware.AreaHeaderStyle.[Small]
        Me.head_TaskMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_TaskManagerHead, Me.tsl_Sep17, Me.mnu_TaskManager})
        Me.head_TaskMain.Location = New System.Drawing.Point(0, 0)
        Me.head_TaskMain.Name = "head_TaskMain"
        Me.head_TaskMain.Size = New System.Drawing.Size(650, 21)
        Me.head_TaskMain.TabIndex = 3
        Me.head_TaskMain.Text = "CHeaderStrip12"
        '
        'mnu_TaskManagerHead
        '
        Me.mnu_TaskManagerHead.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_TaskManagerHead.Name = "mnu_TaskManagerHead"
        Me.mnu_TaskManagerHead.Size = New System.Drawing.Size(78, 18)
        Me.mnu_TaskManagerHead.Text = "Task Manager"
        '
        'tsl_Sep17
        '
        Me.tsl_Sep17.Name = "tsl_Sep17"
        Me.tsl_Sep17.Size = New System.Drawing.Size(6, 21)
        '
        'mnu_TaskManager
        '
        Me.mnu_TaskManager.AutoToolTip = false
        Me.mnu_TaskManager.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_TaskManager.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_TaskManagerCopyClipboard, Me.mnu_TaskManagerRefreshTasks})
        Me.mnu_TaskManager.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_TaskManager.ForeColor = System.Drawing.Color.RoyalBlue
        Me.mnu_TaskManager.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_TaskManager.Name = "mnu_TaskManager"
        Me.mnu_TaskManager.Size = New System.Drawing.Size(74, 18)
        Me.mnu_TaskManager.Text = "Weiteres..."
        '
        'mnu_TaskManagerCopyClipboard
        '
        Me.mnu_TaskManagerCopyClipboard.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_TaskManagerCopyClipboard.Name = "mnu_TaskManagerCopyClipboard"
        Me.mnu_TaskManagerCopyClipboard.Size = New System.Drawing.Size(238, 22)
        Me.mnu_TaskManagerCopyClipboard.Text = "In die Zwischenablage kopieren"
        '
        'mnu_TaskManagerRefreshTasks
        '
        Me.mnu_TaskManagerRefreshTasks.Name = "mnu_TaskManagerRefreshTasks"
        Me.mnu_TaskManagerRefreshTasks.Size = New System.Drawing.Size(238, 22)
        Me.mnu_TaskManagerRefreshTasks.Text = "Tasks aktualisieren"
        '
        'pan_DriversMain
        '
        Me.pan_DriversMain.BackColor = System.Drawing.SystemColors.Window
        Me.pan_DriversMain.Controls.Add(Me.pan_Drivers)
        Me.pan_DriversMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_DriversMain.Location = New System.Drawing.Point(0, 0)
        Me.pan_DriversMain.Name = "pan_DriversMain"
        Me.pan_DriversMain.Padding = New System.Windows.Forms.Padding(6)
        Me.pan_DriversMain.Size = New System.Drawing.Size(664, 434)
        Me.pan_DriversMain.TabIndex = 71
        '
        'pan_Drivers
        '
        Me.pan_Drivers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Drivers.Controls.Add(Me.lvw_LoadedDrivers)
        Me.pan_Drivers.Controls.Add(Me.lvw_NotLoadedDrivers)
        Me.pan_Drivers.Controls.Add(Me.lbl_DriversNotLoaded)
        Me.pan_Drivers.Controls.Add(Me.pan_Controls)
        Me.pan_Drivers.Controls.Add(Me.lbl_DriversLoaded)
        Me.pan_Drivers.Controls.Add(Me.head_Drivers)
        Me.pan_Drivers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_Drivers.Location = New System.Drawing.Point(6, 6)
        Me.pan_Drivers.Name = "pan_Drivers"
        Me.pan_Drivers.Size = New System.Drawing.Size(652, 422)
        Me.pan_Drivers.TabIndex = 2
        '
        'lvw_LoadedDrivers
        '
        Me.lvw_LoadedDrivers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lvw_LoadedDrivers.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lvw_LoadedDrivers.Location = New System.Drawing.Point(3, 41)
        Me.lvw_LoadedDrivers.Name = "lvw_LoadedDrivers"
        Me.lvw_LoadedDrivers.Size = New System.Drawing.Size(644, 112)
        Me.lvw_LoadedDrivers.TabIndex = 5
        Me.lvw_LoadedDrivers.UseCompatibleStateImageBehavior = false
        '
        'lvw_NotLoadedDrivers
        '
        Me.lvw_NotLoadedDrivers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lvw_NotLoadedDrivers.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lvw_NotLoadedDrivers.Location = New System.Drawing.Point(3, 172)
        Me.lvw_NotLoadedDrivers.Name = "lvw_NotLoadedDrivers"
        Me.lvw_NotLoadedDrivers.Size = New System.Drawing.Size(644, 145)
        Me.lvw_NotLoadedDrivers.TabIndex = 17
        Me.lvw_NotLoadedDrivers.UseCompatibleStateImageBehavior = false
        '
        'lbl_DriversNotLoaded
        '
        Me.lbl_DriversNotLoaded.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_DriversNotLoaded.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_DriversNotLoaded.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_DriversNotLoaded.ImageIndex = 10
        Me.lbl_DriversNotLoaded.Location = New System.Drawing.Point(0, 153)
        Me.lbl_DriversNotLoaded.Name = "lbl_DriversNotLoaded"
        Me.lbl_DriversNotLoaded.Size = New System.Drawing.Size(647, 16)
        Me.lbl_DriversNotLoaded.TabIndex = 15
        Me.lbl_DriversNotLoaded.Text = "Nicht geladene Treiber"
        Me.lbl_DriversNotLoaded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pan_Controls
        '
        Me.pan_Controls.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pan_Controls.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Controls.Controls.Add(Me.cmd_Accessibility)
        Me.pan_Controls.Controls.Add(Me.cmd_Game)
        Me.pan_Controls.Controls.Add(Me.cmd_Power)
        Me.pan_Controls.Controls.Add(Me.cmd_System)
        Me.pan_Controls.Controls.Add(Me.cmd_Users)
        Me.pan_Controls.Controls.Add(Me.cmd_Phone)
        Me.pan_Controls.Controls.Add(Me.cmd_Region)
        Me.pan_Controls.Controls.Add(Me.cmd_Display)
        Me.pan_Controls.Controls.Add(Me.cmd_Mouse)
        Me.pan_Controls.Controls.Add(Me.cmd_Software)
        Me.pan_Controls.Controls.Add(Me.cmd_Sound)
        Me.pan_Controls.Controls.Add(Me.cmd_Network)
        Me.pan_Controls.Location = New System.Drawing.Point(3, 323)
        Me.pan_Controls.Name = "pan_Controls"
        Me.pan_Controls.Size = New System.Drawing.Size(644, 94)
        Me.pan_Controls.TabIndex = 16
        '
        'cmd_Accessibility
        '
        Me.cmd_Accessibility.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Accessibility.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Accessibility.Location = New System.Drawing.Point(4, 5)
        Me.cmd_Accessibility.Name = "cmd_Accessibility"
        Me.cmd_Accessibility.Size = New System.Drawing.Size(138, 23)
        Me.cmd_Accessibility.TabIndex = 0
        Me.cmd_Accessibility.Text = "Eingabehilfen"
        Me.cmd_Accessibility.UseVisualStyleBackColor = true
        '
        'cmd_Game
        '
        Me.cmd_Game.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cmd_Game.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Game.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Game.Location = New System.Drawing.Point(471, 63)
        Me.cmd_Game.Name = "cmd_Game"
        Me.cmd_Game.Size = New System.Drawing.Size(168, 23)
        Me.cmd_Game.TabIndex = 13
        Me.cmd_Game.Text = "Gamecontroller"
        Me.cmd_Game.UseVisualStyleBackColor = true
        '
        'cmd_Power
        '
        Me.cmd_Power.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Power.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Power.Location = New System.Drawing.Point(312, 63)
        Me.cmd_Power.Name = "cmd_Power"
        Me.cmd_Power.Size = New System.Drawing.Size(144, 23)
        Me.cmd_Power.TabIndex = 12
        Me.cmd_Power.Text = "Energie"
        Me.cmd_Power.UseVisualStyleBackColor = true
        '
        'cmd_System
        '
        Me.cmd_System.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_System.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_System.Location = New System.Drawing.Point(157, 63)
        Me.cmd_System.Name = "cmd_System"
        Me.cmd_System.Size = New System.Drawing.Size(138, 23)
        Me.cmd_System.TabIndex = 11
        Me.cmd_System.Text = "System"
        Me.cmd_System.UseVisualStyleBackColor = true
        '
        'cmd_Users
        '
        Me.cmd_Users.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Users.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Users.Location = New System.Drawing.Point(4, 63)
        Me.cmd_Users.Name = "cmd_Users"
        Me.cmd_Users.Size = New System.Drawing.Size(137, 23)
        Me.cmd_Users.TabIndex = 10
        Me.cmd_Users.Text = "Benutzerkonten"
        Me.cmd_Users.UseVisualStyleBackColor = true
        '
        'cmd_Phone
        '
        Me.cmd_Phone.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Phone.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Phone.Location = New System.Drawing.Point(312, 5)
        Me.cmd_Phone.Name = "cmd_Phone"
        Me.cmd_Phone.Size = New System.Drawing.Size(144, 23)
        Me.cmd_Phone.TabIndex = 8
        Me.cmd_Phone.Text = "Telefon/Modem"
        Me.cmd_Phone.UseVisualStyleBackColor = true
        '
        'cmd_Region
        '
        Me.cmd_Region.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cmd_Region.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Region.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Region.Location = New System.Drawing.Point(470, 5)
        Me.cmd_Region.Name = "cmd_Region"
        Me.cmd_Region.Size = New System.Drawing.Size(169, 23)
        Me.cmd_Region.TabIndex = 7
        Me.cmd_Region.Text = "Region/Sprache"
        Me.cmd_Region.UseVisualStyleBackColor = true
        '
        'cmd_Display
        '
        Me.cmd_Display.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Display.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Display.Location = New System.Drawing.Point(4, 35)
        Me.cmd_Display.Name = "cmd_Display"
        Me.cmd_Display.Size = New System.Drawing.Size(138, 23)
        Me.cmd_Display.TabIndex = 6
        Me.cmd_Display.Text = "Anzeige"
        Me.cmd_Display.UseVisualStyleBackColor = true
        '
        'cmd_Mouse
        '
        Me.cmd_Mouse.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Mouse.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Mouse.Location = New System.Drawing.Point(157, 35)
        Me.cmd_Mouse.Name = "cmd_Mouse"
        Me.cmd_Mouse.Size = New System.Drawing.Size(138, 23)
        Me.cmd_Mouse.TabIndex = 5
        Me.cmd_Mouse.Text = "Maus"
        Me.cmd_Mouse.UseVisualStyleBackColor = true
        '
        'cmd_Software
        '
        Me.cmd_Software.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Software.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Software.Location = New System.Drawing.Point(312, 35)
        Me.cmd_Software.Name = "cmd_Software"
        Me.cmd_Software.Size = New System.Drawing.Size(144, 23)
        Me.cmd_Software.TabIndex = 4
        Me.cmd_Software.Text = "Software"
        Me.cmd_Software.UseVisualStyleBackColor = true
        '
        'cmd_Sound
        '
        Me.cmd_Sound.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cmd_Sound.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Sound.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Sound.Location = New System.Drawing.Point(471, 35)
        Me.cmd_Sound.Name = "cmd_Sound"
        Me.cmd_Sound.Size = New System.Drawing.Size(169, 23)
        Me.cmd_Sound.TabIndex = 2
        Me.cmd_Sound.Text = "Sound"
        Me.cmd_Sound.UseVisualStyleBackColor = true
        '
        'cmd_Network
        '
        Me.cmd_Network.BackColor = System.Drawing.SystemColors.Window
        Me.cmd_Network.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_Network.Location = New System.Drawing.Point(157, 5)
        Me.cmd_Network.Name = "cmd_Network"
        Me.cmd_Network.Size = New System.Drawing.Size(138, 23)
        Me.cmd_Network.TabIndex = 1
        Me.cmd_Network.Text = "Netzwerk"
        Me.cmd_Network.UseVisualStyleBackColor = true
        '
        'lbl_DriversLoaded
        '
        Me.lbl_DriversLoaded.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbl_DriversLoaded.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_DriversLoaded.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_DriversLoaded.ImageIndex = 9
        Me.lbl_DriversLoaded.Location = New System.Drawing.Point(0, 22)
        Me.lbl_DriversLoaded.Name = "lbl_DriversLoaded"
        Me.lbl_DriversLoaded.Size = New System.Drawing.Size(647, 18)
        Me.lbl_DriversLoaded.TabIndex = 14
        Me.lbl_DriversLoaded.Text = "Geladene Treiber"
        Me.lbl_DriversLoaded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'head_Drivers
        '
        Me.head_Drivers.AutoSize = false
        Me.head_Drivers.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.head_Drivers.ForeColor = System.Drawing.Color.Black
        Me.head_Drivers.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_Drivers.HeaderStyle = GoGetHardware.AreaHeaderStyle.[Small]
        Me.head_Drivers.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_HeadDrivers, Me.tsl_Sep1, Me.mnu_WindowsDriver})
        Me.head_Drivers.Location = New System.Drawing.Point(0, 0)
        Me.head_Drivers.Name = "head_Drivers"
        Me.head_Drivers.Size = New System.Drawing.Size(650, 21)
        Me.head_Drivers.TabIndex = 3
        '
        'tsl_HeadDrivers
        '
        Me.tsl_HeadDrivers.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tsl_HeadDrivers.Name = "tsl_HeadDrivers"
        Me.tsl_HeadDrivers.Size = New System.Drawing.Size(94, 18)
        Me.tsl_HeadDrivers.Text = "Windows Treiber"
        '
        'tsl_Sep1
        '
        Me.tsl_Sep1.Name = "tsl_Sep1"
        Me.tsl_Sep1.Size = New System.Drawing.Size(6, 21)
        '
        'mnu_WindowsDriver
        '
        Me.mnu_WindowsDriver.AutoToolTip = false
        Me.mnu_WindowsDriver.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_WindowsDriver.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_WindowsDriverCopyClipboard})
        Me.mnu_WindowsDriver.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_WindowsDriver.ForeColor = System.Drawing.Color.RoyalBlue
        Me.mnu_WindowsDriver.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_WindowsDriver.Name = "mnu_WindowsDriver"
        Me.mnu_WindowsDriver.Size = New System.Drawing.Size(74, 18)
        Me.mnu_WindowsDriver.Text = "Weiteres..."
        '
        'mnu_WindowsDriverCopyClipboard
        '
        Me.mnu_WindowsDriverCopyClipboard.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnu_WindowsDriverCopyClipboard.Name = "mnu_WindowsDriverCopyClipboard"
        Me.mnu_WindowsDriverCopyClipboard.Size = New System.Drawing.Size(238, 22)
        Me.mnu_WindowsDriverCopyClipboard.Text = "In die Zwischenablage kopieren"
        '
        'pan_ChartingMain
        '
        Me.pan_ChartingMain.BackColor = System.Drawing.SystemColors.Window
        Me.pan_ChartingMain.Controls.Add(Me.pan_Charting)
        Me.pan_ChartingMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_ChartingMain.Location = New System.Drawing.Point(0, 0)
        Me.pan_ChartingMain.Name = "pan_ChartingMain"
        Me.pan_ChartingMain.Padding = New System.Windows.Forms.Padding(6)
        Me.pan_ChartingMain.Size = New System.Drawing.Size(664, 434)
        Me.pan_ChartingMain.TabIndex = 74
        '
        'pan_Charting
        '
        Me.pan_Charting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Charting.Controls.Add(Me.CCharting1)
        Me.pan_Charting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_Charting.Location = New System.Drawing.Point(6, 6)
        Me.pan_Charting.Name = "pan_Charting"
        Me.pan_Charting.Size = New System.Drawing.Size(652, 422)
        Me.pan_Charting.TabIndex = 2
        '
        'CCharting1
        '
        Me.CCharting1.BackColor = System.Drawing.SystemColors.Window
        Me.CCharting1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCharting1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CCharting1.Location = New System.Drawing.Point(0, 0)
        Me.CCharting1.Name = "CCharting1"
        Me.CCharting1.Size = New System.Drawing.Size(650, 420)
        Me.CCharting1.TabIndex = 0
        '
        'pan_InternetMain
        '
        Me.pan_InternetMain.BackColor = System.Drawing.SystemColors.Window
        Me.pan_InternetMain.Controls.Add(Me.pan_WatcherList)
        Me.pan_InternetMain.Controls.Add(Me.pan_Watcher)
        Me.pan_InternetMain.Controls.Add(Me.pan_InternetListView)
        Me.pan_InternetMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_InternetMain.Location = New System.Drawing.Point(0, 0)
        Me.pan_InternetMain.Name = "pan_InternetMain"
        Me.pan_InternetMain.Padding = New System.Windows.Forms.Padding(6)
        Me.pan_InternetMain.Size = New System.Drawing.Size(664, 434)
        Me.pan_InternetMain.TabIndex = 75
        '
        'pan_WatcherList
        '
        Me.pan_WatcherList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_WatcherList.Controls.Add(Me.LogTextBox)
        Me.pan_WatcherList.Controls.Add(Me.head_WatcherList)
        Me.pan_WatcherList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_WatcherList.Location = New System.Drawing.Point(6, 267)
        Me.pan_WatcherList.Name = "pan_WatcherList"
        Me.pan_WatcherList.Size = New System.Drawing.Size(652, 161)
        Me.pan_WatcherList.TabIndex = 66
        '
        'LogTextBox
        '
        Me.LogTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LogTextBox.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CErrorProviderExtended1.SetIconAlignment(Me.LogTextBox, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.LogTextBox.Location = New System.Drawing.Point(3, 23)
        Me.LogTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LogTextBox.Multiline = true
        Me.LogTextBox.Name = "LogTextBox"
        Me.LogTextBox.ReadOnly = true
        Me.LogTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LogTextBox.Size = New System.Drawing.Size(643, 133)
        Me.LogTextBox.TabIndex = 65
        '
        'head_WatcherList
        '
        Me.head_WatcherList.AutoSize = false
        Me.head_WatcherList.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.head_WatcherList.ForeColor = System.Drawing.Color.Black
        Me.head_WatcherList.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_WatcherList.HeaderStyle = GoGetHardware.AreaHeaderStyle.[Small]
        Me.head_WatcherList.Location = New System.Drawing.Point(0, 0)
        Me.head_WatcherList.Name = "head_WatcherList"
        Me.head_WatcherList.Size = New System.Drawing.Size(650, 21)
        Me.head_WatcherList.TabIndex = 64
        '
        'pan_Watcher
        '
        Me.pan_Watcher.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Watcher.Controls.Add(Me.chk_WriteWatchToFile)
        Me.pan_Watcher.Controls.Add(Me.cmd_EndWatch)
        Me.pan_Watcher.Controls.Add(Me.cmd_StartWatch)
        Me.pan_Watcher.Controls.Add(Me.txt_WatchPath)
        Me.pan_Watcher.Controls.Add(Me.cmd_BrowseWatchFolder)
        Me.pan_Watcher.Controls.Add(Me.head_Watcher)
        Me.pan_Watcher.Dock = System.Windows.Forms.DockStyle.Top
        Me.pan_Watcher.Location = New System.Drawing.Point(6, 199)
        Me.pan_Watcher.Name = "pan_Watcher"
        Me.pan_Watcher.Size = New System.Drawing.Size(652, 68)
        Me.pan_Watcher.TabIndex = 65
        '
        'chk_WriteWatchToFile
        '
        Me.chk_WriteWatchToFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    End Sub

End Class
