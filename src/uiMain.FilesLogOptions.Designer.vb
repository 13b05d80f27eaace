Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class uiMain
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeFilesLogOptions()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiMain))
		'
		'chk_WriteWatchToFile
		'
		Me.chk_WriteWatchToFile.AutoSize = True
		Me.chk_WriteWatchToFile.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_WriteWatchToFile.Location = New System.Drawing.Point(3, 47)
		Me.chk_WriteWatchToFile.Name = "chk_WriteWatchToFile"
		Me.chk_WriteWatchToFile.Size = New System.Drawing.Size(456, 17)
		Me.chk_WriteWatchToFile.TabIndex = 69
		Me.chk_WriteWatchToFile.Text = "Sollen die Daten der Überwachung ebenfalls in eine Logdatei geschrieben werden?"
		Me.chk_WriteWatchToFile.UseVisualStyleBackColor = True
		'
		'cmd_EndWatch
		'
		Me.cmd_EndWatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmd_EndWatch.BackColor = System.Drawing.SystemColors.Window
		Me.cmd_EndWatch.Enabled = False
		Me.cmd_EndWatch.Image = CType(resources.GetObject("cmd_EndWatch.Image"), System.Drawing.Image)
		Me.cmd_EndWatch.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmd_EndWatch.Location = New System.Drawing.Point(622, 21)
		Me.cmd_EndWatch.Name = "cmd_EndWatch"
		Me.cmd_EndWatch.Size = New System.Drawing.Size(24, 23)
		Me.cmd_EndWatch.TabIndex = 68
		Me.cmd_EndWatch.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_EndWatch.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.cmd_EndWatch.UseVisualStyleBackColor = True
		'
		'cmd_StartWatch
		'
		Me.cmd_StartWatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmd_StartWatch.BackColor = System.Drawing.SystemColors.Window
		Me.cmd_StartWatch.Image = CType(resources.GetObject("cmd_StartWatch.Image"), System.Drawing.Image)
		Me.cmd_StartWatch.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmd_StartWatch.Location = New System.Drawing.Point(597, 21)
		Me.cmd_StartWatch.Name = "cmd_StartWatch"
		Me.cmd_StartWatch.Size = New System.Drawing.Size(24, 23)
		Me.cmd_StartWatch.TabIndex = 67
		Me.cmd_StartWatch.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_StartWatch.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.cmd_StartWatch.UseVisualStyleBackColor = True
		'
		'txt_WatchPath
		'
		Me.txt_WatchPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txt_WatchPath.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_WatchPath.Location = New System.Drawing.Point(3, 23)
		Me.txt_WatchPath.Name = "txt_WatchPath"
		Me.txt_WatchPath.Size = New System.Drawing.Size(567, 22)
		Me.txt_WatchPath.TabIndex = 66
		'
		'cmd_BrowseWatchFolder
		'
		Me.cmd_BrowseWatchFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmd_BrowseWatchFolder.BackColor = System.Drawing.SystemColors.Window
		Me.cmd_BrowseWatchFolder.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmd_BrowseWatchFolder.Location = New System.Drawing.Point(572, 21)
		Me.cmd_BrowseWatchFolder.Name = "cmd_BrowseWatchFolder"
		Me.cmd_BrowseWatchFolder.Size = New System.Drawing.Size(24, 23)
		Me.cmd_BrowseWatchFolder.TabIndex = 65
		Me.cmd_BrowseWatchFolder.Text = "..."
		Me.cmd_BrowseWatchFolder.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_BrowseWatchFolder.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.cmd_BrowseWatchFolder.UseVisualStyleBackColor = True
		'
		'head_Watcher
		'
		Me.head_Watcher.AutoSize = False
		Me.head_Watcher.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.head_Watcher.ForeColor = System.Drawing.Color.Black
		Me.head_Watcher.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.head_Watcher.HeaderStyle = AreaHeaderStyle.Small
		Me.head_Watcher.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_HeadWatcher})
		Me.head_Watcher.Location = New System.Drawing.Point(0, 0)
		Me.head_Watcher.Name = "head_Watcher"
		Me.head_Watcher.Size = New System.Drawing.Size(650, 21)
		Me.head_Watcher.TabIndex = 53
		'
		'tsl_HeadWatcher
		'
		Me.tsl_HeadWatcher.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tsl_HeadWatcher.Name = "tsl_HeadWatcher"
		Me.tsl_HeadWatcher.Size = New System.Drawing.Size(46, 18)
		Me.tsl_HeadWatcher.Text = "FWatch"
		'
		'pan_InternetListView
		'
		Me.pan_InternetListView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_InternetListView.Controls.Add(Me.lvw_Files)
		Me.pan_InternetListView.Controls.Add(Me.head_Internet)
		Me.pan_InternetListView.Dock = System.Windows.Forms.DockStyle.Top
		Me.pan_InternetListView.Location = New System.Drawing.Point(6, 6)
		Me.pan_InternetListView.Name = "pan_InternetListView"
		Me.pan_InternetListView.Size = New System.Drawing.Size(652, 193)
		Me.pan_InternetListView.TabIndex = 3
		'
		'lvw_Files
		'
		Me.lvw_Files.Activation = System.Windows.Forms.ItemActivation.OneClick
		Me.lvw_Files.AllowColumnReorder = True
		Me.lvw_Files.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lvw_Files.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lvw_Files.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_File, Me.Col_Create, Me.Col_Write})
		Me.lvw_Files.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lvw_Files.FullRowSelect = True
		Me.lvw_Files.GridLines = True
		Me.lvw_Files.HideSelection = False
		Me.lvw_Files.Location = New System.Drawing.Point(3, 22)
		Me.lvw_Files.MultiSelect = False
		Me.lvw_Files.Name = "lvw_Files"
		Me.lvw_Files.Size = New System.Drawing.Size(644, 166)
		Me.lvw_Files.Sorting = System.Windows.Forms.SortOrder.Ascending
		Me.lvw_Files.TabIndex = 14
		Me.lvw_Files.UseCompatibleStateImageBehavior = False
		Me.lvw_Files.View = System.Windows.Forms.View.Details
		'
		'Col_File
		'
		Me.Col_File.Tag = "Col_File"
		Me.Col_File.Text = "Datei"
		Me.Col_File.Width = 436
		'
		'Col_Create
		'
		Me.Col_Create.Tag = "Col_Create"
		Me.Col_Create.Text = "Erstellt am"
		Me.Col_Create.Width = 83
		'
		'Col_Write
		'
		Me.Col_Write.Tag = "Col_Write"
		Me.Col_Write.Text = "Letzter Zugriff"
		Me.Col_Write.Width = 107
		'
		'head_Internet
		'
		Me.head_Internet.AutoSize = False
		Me.head_Internet.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.head_Internet.ForeColor = System.Drawing.Color.Black
		Me.head_Internet.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.head_Internet.HeaderStyle = AreaHeaderStyle.Small
		Me.head_Internet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_FilesHead, Me.tsl_Sep22, Me.mnu_FilesMore, Me.lbl_Size})
		Me.head_Internet.Location = New System.Drawing.Point(0, 0)
		Me.head_Internet.Name = "head_Internet"
		Me.head_Internet.Size = New System.Drawing.Size(650, 21)
		Me.head_Internet.TabIndex = 3
		'
		'mnu_FilesHead
		'
		Me.mnu_FilesHead.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_FilesHead.Name = "mnu_FilesHead"
		Me.mnu_FilesHead.Size = New System.Drawing.Size(47, 18)
		Me.mnu_FilesHead.Text = "Dateien"
		'
		'tsl_Sep22
		'
		Me.tsl_Sep22.Name = "tsl_Sep22"
		Me.tsl_Sep22.Size = New System.Drawing.Size(6, 21)
		'
		'mnu_FilesMore
		'
		Me.mnu_FilesMore.AutoToolTip = False
		Me.mnu_FilesMore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.mnu_FilesMore.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Cookies, Me.mnu_InternetHistory, Me.mnu_TempInternetFiles, Me.tsl_Sep43, Me.mnu_Delete})
		Me.mnu_FilesMore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_FilesMore.ForeColor = System.Drawing.Color.RoyalBlue
		Me.mnu_FilesMore.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.mnu_FilesMore.Name = "mnu_FilesMore"
		Me.mnu_FilesMore.Size = New System.Drawing.Size(56, 18)
		Me.mnu_FilesMore.Text = "Mehr..."
		'
		'mnu_Cookies
		'
		Me.mnu_Cookies.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_Cookies.Name = "mnu_Cookies"
		Me.mnu_Cookies.Size = New System.Drawing.Size(227, 22)
		Me.mnu_Cookies.Text = "Cookies"
		'
		'mnu_InternetHistory
		'
		Me.mnu_InternetHistory.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_InternetHistory.Name = "mnu_InternetHistory"
		Me.mnu_InternetHistory.Size = New System.Drawing.Size(227, 22)
		Me.mnu_InternetHistory.Text = "Internet Historie"
		'
		'mnu_TempInternetFiles
		'
		Me.mnu_TempInternetFiles.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_TempInternetFiles.Name = "mnu_TempInternetFiles"
		Me.mnu_TempInternetFiles.Size = New System.Drawing.Size(227, 22)
		Me.mnu_TempInternetFiles.Text = "Temp. Internet Dateien"
		'
		'tsl_Sep43
		'
		Me.tsl_Sep43.Name = "tsl_Sep43"
		Me.tsl_Sep43.Size = New System.Drawing.Size(224, 6)
		'
		'mnu_Delete
		'
		Me.mnu_Delete.ForeColor = System.Drawing.Color.Red
		Me.mnu_Delete.Name = "mnu_Delete"
		Me.mnu_Delete.Size = New System.Drawing.Size(227, 22)
		Me.mnu_Delete.Text = "Angezeigte Dateien löschen..."
		'
		'lbl_Size
		'
		Me.lbl_Size.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.lbl_Size.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Size.ForeColor = System.Drawing.Color.Red
		Me.lbl_Size.Name = "lbl_Size"
		Me.lbl_Size.Size = New System.Drawing.Size(43, 18)
		Me.lbl_Size.Text = "<Size>"
		Me.lbl_Size.Visible = False
		'
		'pan_LogMain
		'
		Me.pan_LogMain.BackColor = System.Drawing.SystemColors.Window
		Me.pan_LogMain.Controls.Add(Me.pan_Log)
		Me.pan_LogMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pan_LogMain.Location = New System.Drawing.Point(0, 0)
		Me.pan_LogMain.Name = "pan_LogMain"
		Me.pan_LogMain.Padding = New System.Windows.Forms.Padding(6)
		Me.pan_LogMain.Size = New System.Drawing.Size(664, 434)
		Me.pan_LogMain.TabIndex = 67
		'
		'pan_Log
		'
		Me.pan_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_Log.Controls.Add(Me.rtb_Log)
		Me.pan_Log.Controls.Add(Me.head_Log)
		Me.pan_Log.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pan_Log.Location = New System.Drawing.Point(6, 6)
		Me.pan_Log.Name = "pan_Log"
		Me.pan_Log.Size = New System.Drawing.Size(652, 422)
		Me.pan_Log.TabIndex = 2
		'
		'rtb_Log
		'
		Me.rtb_Log.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.rtb_Log.Dock = System.Windows.Forms.DockStyle.Fill
		Me.rtb_Log.Location = New System.Drawing.Point(0, 21)
		Me.rtb_Log.Name = "rtb_Log"
		Me.rtb_Log.Size = New System.Drawing.Size(650, 399)
		Me.rtb_Log.TabIndex = 4
		Me.rtb_Log.Text = ""
		'
		'head_Log
		'
		Me.head_Log.AutoSize = False
		Me.head_Log.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.head_Log.ForeColor = System.Drawing.Color.Black
		Me.head_Log.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.head_Log.HeaderStyle = AreaHeaderStyle.Small
		Me.head_Log.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_Log, Me.tsl_Sep13, Me.mnu_DisplayMain})
		Me.head_Log.Location = New System.Drawing.Point(0, 0)
		Me.head_Log.Name = "head_Log"
		Me.head_Log.Size = New System.Drawing.Size(650, 21)
		Me.head_Log.TabIndex = 3
		'
		'tsl_Log
		'
		Me.tsl_Log.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tsl_Log.Name = "tsl_Log"
		Me.tsl_Log.Size = New System.Drawing.Size(26, 18)
		Me.tsl_Log.Text = "Log"
		'
		'tsl_Sep13
		'
		Me.tsl_Sep13.Name = "tsl_Sep13"
		Me.tsl_Sep13.Size = New System.Drawing.Size(6, 21)
		'
		'mnu_DisplayMain
		'
		Me.mnu_DisplayMain.AutoToolTip = False
		Me.mnu_DisplayMain.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.mnu_DisplayMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Refresh, Me.mnu_Refresh2, Me.tsl_Sep35, Me.mnu_CopyErrorToClipboard, Me.tsl_Sep56, Me.mnu_DeleteMainLogFile, Me.mnu_DeleteWatchFile})
		Me.mnu_DisplayMain.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_DisplayMain.ForeColor = System.Drawing.Color.RoyalBlue
		Me.mnu_DisplayMain.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.mnu_DisplayMain.Name = "mnu_DisplayMain"
		Me.mnu_DisplayMain.Size = New System.Drawing.Size(58, 18)
		Me.mnu_DisplayMain.Text = "Ansicht"
		'
		'mnu_Refresh
		'
		Me.mnu_Refresh.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_Refresh.Name = "mnu_Refresh"
		Me.mnu_Refresh.Size = New System.Drawing.Size(276, 22)
		Me.mnu_Refresh.Text = "Aktualisieren (UnexpectedError.txt)"
		'
		'mnu_Refresh2
		'
		Me.mnu_Refresh2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_Refresh2.Name = "mnu_Refresh2"
		Me.mnu_Refresh2.Size = New System.Drawing.Size(276, 22)
		Me.mnu_Refresh2.Text = "Aktualisieren (Watcher.txt)"
		'
		'tsl_Sep35
		'
		Me.tsl_Sep35.Name = "tsl_Sep35"
		Me.tsl_Sep35.Size = New System.Drawing.Size(273, 6)
		'
		'mnu_CopyErrorToClipboard
		'
		Me.mnu_CopyErrorToClipboard.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_CopyErrorToClipboard.Name = "mnu_CopyErrorToClipboard"
		Me.mnu_CopyErrorToClipboard.Size = New System.Drawing.Size(276, 22)
		Me.mnu_CopyErrorToClipboard.Text = "Fehler in die Zwischenablage kopieren."
		'
		'tsl_Sep56
		'
		Me.tsl_Sep56.Name = "tsl_Sep56"
		Me.tsl_Sep56.Size = New System.Drawing.Size(273, 6)
		'
		'mnu_DeleteMainLogFile
		'
		Me.mnu_DeleteMainLogFile.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnu_DeleteMainLogFile.Name = "mnu_DeleteMainLogFile"
		Me.mnu_DeleteMainLogFile.Size = New System.Drawing.Size(276, 22)
		Me.mnu_DeleteMainLogFile.Text = "Logdatei löschen (UnexpectedError.txt)"
		'
		'mnu_DeleteWatchFile
		'
		Me.mnu_DeleteWatchFile.Name = "mnu_DeleteWatchFile"
		Me.mnu_DeleteWatchFile.Size = New System.Drawing.Size(276, 22)
		Me.mnu_DeleteWatchFile.Text = "Logdatei löschen (Watcher.txt)"
		'
		'pan_OptionsMain
		'
		Me.pan_OptionsMain.BackColor = System.Drawing.SystemColors.Window
		Me.pan_OptionsMain.Controls.Add(Me.pan_ShutDownInfos)
		Me.pan_OptionsMain.Controls.Add(Me.pan_DesktopDisplay)
		Me.pan_OptionsMain.Controls.Add(Me.pan_GeneralOptions)
		Me.pan_OptionsMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pan_OptionsMain.Location = New System.Drawing.Point(0, 0)
		Me.pan_OptionsMain.Name = "pan_OptionsMain"
		Me.pan_OptionsMain.Padding = New System.Windows.Forms.Padding(6)
		Me.pan_OptionsMain.Size = New System.Drawing.Size(664, 434)
		Me.pan_OptionsMain.TabIndex = 65
		'
		'pan_ShutDownInfos
		'
		Me.pan_ShutDownInfos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_ShutDownInfos.Controls.Add(Me.pan_ShowInfos)
		Me.pan_ShutDownInfos.Controls.Add(Me.head_Shutdown)
		Me.pan_ShutDownInfos.Controls.Add(Me.cmb_Select)
		Me.pan_ShutDownInfos.Controls.Add(Me.cmb_Hours2)
		Me.pan_ShutDownInfos.Controls.Add(Me.chk_DoActionIn)
		Me.pan_ShutDownInfos.Controls.Add(Me.lbl_Minutes1)
		Me.pan_ShutDownInfos.Controls.Add(Me.lbl_Hours2)
		Me.pan_ShutDownInfos.Controls.Add(Me.cmb_Min2)
		Me.pan_ShutDownInfos.Controls.Add(Me.cmb_Min1)
		Me.pan_ShutDownInfos.Controls.Add(Me.lbl_Minutes2)
		Me.pan_ShutDownInfos.Controls.Add(Me.lbl_Hours1)
		Me.pan_ShutDownInfos.Controls.Add(Me.cmb_Hours1)
		Me.pan_ShutDownInfos.Controls.Add(Me.chk_DoActionAt)
		Me.pan_ShutDownInfos.Controls.Add(Me.chk_Countdown)
		Me.pan_ShutDownInfos.Controls.Add(Me.lbl_Modus)
		Me.pan_ShutDownInfos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pan_ShutDownInfos.Location = New System.Drawing.Point(6, 274)
		Me.pan_ShutDownInfos.Name = "pan_ShutDownInfos"
		Me.pan_ShutDownInfos.Size = New System.Drawing.Size(652, 154)
		Me.pan_ShutDownInfos.TabIndex = 12
		'
		'pan_ShowInfos
		'
		Me.pan_ShowInfos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pan_ShowInfos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_ShowInfos.Controls.Add(Me.lbl_ShutdownType)
		Me.pan_ShowInfos.Controls.Add(Me.lbl_Time)
		Me.pan_ShowInfos.Controls.Add(Me.lbl_TimeTo)
		Me.pan_ShowInfos.Location = New System.Drawing.Point(220, 92)
		Me.pan_ShowInfos.Name = "pan_ShowInfos"
		Me.pan_ShowInfos.Size = New System.Drawing.Size(423, 53)
		Me.pan_ShowInfos.TabIndex = 131
		'
		'lbl_ShutdownType
		'
		Me.lbl_ShutdownType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbl_ShutdownType.AutoSize = True
		Me.lbl_ShutdownType.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_ShutdownType.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_ShutdownType.Location = New System.Drawing.Point(3, 0)
		Me.lbl_ShutdownType.Name = "lbl_ShutdownType"
		Me.lbl_ShutdownType.Size = New System.Drawing.Size(10, 13)
		Me.lbl_ShutdownType.TabIndex = 41
		Me.lbl_ShutdownType.Text = "."
		'
		'lbl_Time
		'
		Me.lbl_Time.AutoSize = True
		Me.lbl_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Time.ForeColor = System.Drawing.Color.Red
		Me.lbl_Time.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_Time.Location = New System.Drawing.Point(3, 38)
		Me.lbl_Time.Name = "lbl_Time"
		Me.lbl_Time.Size = New System.Drawing.Size(10, 13)
		Me.lbl_Time.TabIndex = 44
		Me.lbl_Time.Text = "."
		'
		'lbl_TimeTo
		'
		Me.lbl_TimeTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbl_TimeTo.AutoSize = True
		Me.lbl_TimeTo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_TimeTo.ForeColor = System.Drawing.Color.Red
		Me.lbl_TimeTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_TimeTo.Location = New System.Drawing.Point(3, 19)
		Me.lbl_TimeTo.Name = "lbl_TimeTo"
		Me.lbl_TimeTo.Size = New System.Drawing.Size(10, 13)
		Me.lbl_TimeTo.TabIndex = 42
		Me.lbl_TimeTo.Text = "."
		'
		'head_Shutdown
		'
		Me.head_Shutdown.AutoSize = False
		Me.head_Shutdown.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.head_Shutdown.ForeColor = System.Drawing.Color.Black
		Me.head_Shutdown.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.head_Shutdown.HeaderStyle = AreaHeaderStyle.Small
		Me.head_Shutdown.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_HeadShutdown})
		Me.head_Shutdown.Location = New System.Drawing.Point(0, 0)
		Me.head_Shutdown.Name = "head_Shutdown"
		Me.head_Shutdown.Size = New System.Drawing.Size(650, 21)
		Me.head_Shutdown.TabIndex = 88
		'
		'tsl_HeadShutdown
		'
		Me.tsl_HeadShutdown.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tsl_HeadShutdown.Name = "tsl_HeadShutdown"
		Me.tsl_HeadShutdown.Size = New System.Drawing.Size(61, 18)
		Me.tsl_HeadShutdown.Text = "Shutdown"
		'
		'cmb_Select
		'
		Me.cmb_Select.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmb_Select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_Select.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmb_Select.Items.AddRange(New Object() {"Abmelden", "Ausschalten", "Neu Starten", "Herunterfahren", "Suspend", "Hybernate"})
		Me.cmb_Select.Location = New System.Drawing.Point(220, 70)
		Me.cmb_Select.Name = "cmb_Select"
		Me.cmb_Select.Size = New System.Drawing.Size(423, 21)
		Me.cmb_Select.TabIndex = 73
		'
		'cmb_Hours2
		'
		Me.cmb_Hours2.Enabled = False
		Me.cmb_Hours2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmb_Hours2.Location = New System.Drawing.Point(220, 47)
		Me.cmb_Hours2.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
		Me.cmb_Hours2.Name = "cmb_Hours2"
		Me.cmb_Hours2.Size = New System.Drawing.Size(47, 22)
		Me.cmb_Hours2.TabIndex = 78
		Me.cmb_Hours2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'chk_DoActionIn
		'
		Me.chk_DoActionIn.AutoSize = True
		Me.chk_DoActionIn.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.chk_DoActionIn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_DoActionIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chk_DoActionIn.Location = New System.Drawing.Point(8, 49)
		Me.chk_DoActionIn.Name = "chk_DoActionIn"
		Me.chk_DoActionIn.Size = New System.Drawing.Size(137, 18)
		Me.chk_DoActionIn.TabIndex = 77
		Me.chk_DoActionIn.Text = "Aktion ausführen in:"
		'
		'lbl_Minutes1
		'
		Me.lbl_Minutes1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbl_Minutes1.AutoSize = True
		Me.lbl_Minutes1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Minutes1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_Minutes1.Location = New System.Drawing.Point(592, 30)
		Me.lbl_Minutes1.Name = "lbl_Minutes1"
		Me.lbl_Minutes1.Size = New System.Drawing.Size(51, 13)
		Me.lbl_Minutes1.TabIndex = 83
		Me.lbl_Minutes1.Text = "Minuten"
		'
		'lbl_Hours2
		'
		Me.lbl_Hours2.AutoSize = True
		Me.lbl_Hours2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Hours2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_Hours2.Location = New System.Drawing.Point(273, 52)
		Me.lbl_Hours2.Name = "lbl_Hours2"
		Me.lbl_Hours2.Size = New System.Drawing.Size(27, 13)
		Me.lbl_Hours2.TabIndex = 82
		Me.lbl_Hours2.Text = "Std."
		'
		'cmb_Min2
		'
		Me.cmb_Min2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmb_Min2.Enabled = False
		Me.cmb_Min2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmb_Min2.Location = New System.Drawing.Point(544, 47)
		Me.cmb_Min2.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
		Me.cmb_Min2.Name = "cmb_Min2"
		Me.cmb_Min2.Size = New System.Drawing.Size(48, 22)
		Me.cmb_Min2.TabIndex = 79
		Me.cmb_Min2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmb_Min1
		'
		Me.cmb_Min1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmb_Min1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmb_Min1.Location = New System.Drawing.Point(544, 24)
		Me.cmb_Min1.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
		Me.cmb_Min1.Name = "cmb_Min1"
		Me.cmb_Min1.Size = New System.Drawing.Size(48, 22)
		Me.cmb_Min1.TabIndex = 76
		Me.cmb_Min1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lbl_Minutes2
		'
		Me.lbl_Minutes2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbl_Minutes2.AutoSize = True
		Me.lbl_Minutes2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Minutes2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_Minutes2.Location = New System.Drawing.Point(592, 51)
		Me.lbl_Minutes2.Name = "lbl_Minutes2"
		Me.lbl_Minutes2.Size = New System.Drawing.Size(51, 13)
		Me.lbl_Minutes2.TabIndex = 84
		Me.lbl_Minutes2.Text = "Minuten"
		'
		'lbl_Hours1
		'
		Me.lbl_Hours1.AutoSize = True
		Me.lbl_Hours1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Hours1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_Hours1.Location = New System.Drawing.Point(273, 30)
		Me.lbl_Hours1.Name = "lbl_Hours1"
		Me.lbl_Hours1.Size = New System.Drawing.Size(26, 13)
		Me.lbl_Hours1.TabIndex = 81
		Me.lbl_Hours1.Text = "Uhr"
		'
		'cmb_Hours1
		'
		Me.cmb_Hours1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmb_Hours1.Location = New System.Drawing.Point(220, 24)
		Me.cmb_Hours1.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
		Me.cmb_Hours1.Name = "cmb_Hours1"
		Me.cmb_Hours1.Size = New System.Drawing.Size(47, 22)
		Me.cmb_Hours1.TabIndex = 75
		Me.cmb_Hours1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'chk_DoActionAt
		'
		Me.chk_DoActionAt.AutoSize = True
		Me.chk_DoActionAt.Checked = True
		Me.chk_DoActionAt.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.chk_DoActionAt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_DoActionAt.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chk_DoActionAt.Location = New System.Drawing.Point(8, 28)
		Me.chk_DoActionAt.Name = "chk_DoActionAt"
		Me.chk_DoActionAt.Size = New System.Drawing.Size(143, 18)
		Me.chk_DoActionAt.TabIndex = 74
		Me.chk_DoActionAt.TabStop = True
		Me.chk_DoActionAt.Text = "Aktion ausführen um:"
		'
		'chk_Countdown
		'
		Me.chk_Countdown.AutoSize = True
		Me.chk_Countdown.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_Countdown.Location = New System.Drawing.Point(8, 103)
		Me.chk_Countdown.Name = "chk_Countdown"
		Me.chk_Countdown.Size = New System.Drawing.Size(111, 30)
		Me.chk_Countdown.TabIndex = 80
		Me.chk_Countdown.Text = "Countdown ein/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-ausschalten"
		Me.chk_Countdown.UseVisualStyleBackColor = True
		'
		'lbl_Modus
		'
		Me.lbl_Modus.AutoSize = True
		Me.lbl_Modus.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Modus.Location = New System.Drawing.Point(5, 73)
		Me.lbl_Modus.Name = "lbl_Modus"
		Me.lbl_Modus.Size = New System.Drawing.Size(46, 13)
		Me.lbl_Modus.TabIndex = 87
		Me.lbl_Modus.Text = "Modus:"
		'
		'pan_DesktopDisplay
		'
		Me.pan_DesktopDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_DesktopDisplay.Controls.Add(Me.lbl_TestText)
		Me.pan_DesktopDisplay.Controls.Add(Me.TextBox1)
		Me.pan_DesktopDisplay.Controls.Add(Me.CBackgroundShow1)
		Me.pan_DesktopDisplay.Controls.Add(Me.head_DesktopDisplay)
		Me.pan_DesktopDisplay.Controls.Add(Me.chk_ShowDontShow)
		Me.pan_DesktopDisplay.Dock = System.Windows.Forms.DockStyle.Top
		Me.pan_DesktopDisplay.Location = New System.Drawing.Point(6, 160)
		Me.pan_DesktopDisplay.Name = "pan_DesktopDisplay"
		Me.pan_DesktopDisplay.Size = New System.Drawing.Size(652, 114)
		Me.pan_DesktopDisplay.TabIndex = 11
		'
		'lbl_TestText
		'
		Me.lbl_TestText.AutoSize = True
		Me.lbl_TestText.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_TestText.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_TestText.Location = New System.Drawing.Point(4, 91)
		Me.lbl_TestText.Name = "lbl_TestText"
		Me.lbl_TestText.Size = New System.Drawing.Size(49, 13)
		Me.lbl_TestText.TabIndex = 72
		Me.lbl_TestText.Text = "Testtext:"
		'
		'TextBox1
		'
		Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextBox1.Location = New System.Drawing.Point(220, 88)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(425, 20)
		Me.TextBox1.TabIndex = 72
		Me.TextBox1.Text = "Dieser Text wird ^^ angezeigt..."
		'
		'CBackgroundShow1
		'
		Me.CBackgroundShow1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CBackgroundShow1.BackColor = System.Drawing.Color.Transparent
		Me.CBackgroundShow1.Location = New System.Drawing.Point(220, 22)
		Me.CBackgroundShow1.Name = "CBackgroundShow1"
		Me.CBackgroundShow1.SetColor = System.Drawing.Color.Black
		Me.CBackgroundShow1.SetFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
		Me.CBackgroundShow1.SetText = "Farb Test"
		Me.CBackgroundShow1.Size = New System.Drawing.Size(425, 64)
		Me.CBackgroundShow1.TabIndex = 71
		'
		'head_DesktopDisplay
		'
		Me.head_DesktopDisplay.AutoSize = False
		Me.head_DesktopDisplay.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.head_DesktopDisplay.ForeColor = System.Drawing.Color.Black
		Me.head_DesktopDisplay.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.head_DesktopDisplay.HeaderStyle = AreaHeaderStyle.Small
		Me.head_DesktopDisplay.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_HeadDesktopDisplay})
		Me.head_DesktopDisplay.Location = New System.Drawing.Point(0, 0)
		Me.head_DesktopDisplay.Name = "head_DesktopDisplay"
		Me.head_DesktopDisplay.Size = New System.Drawing.Size(650, 21)
		Me.head_DesktopDisplay.TabIndex = 0
		'
		'tsl_HeadDesktopDisplay
		'
		Me.tsl_HeadDesktopDisplay.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tsl_HeadDesktopDisplay.Name = "tsl_HeadDesktopDisplay"
		Me.tsl_HeadDesktopDisplay.Size = New System.Drawing.Size(90, 18)
		Me.tsl_HeadDesktopDisplay.Text = "Desktopanzeige"
		'
		'chk_ShowDontShow
		'
		Me.chk_ShowDontShow.AutoSize = True
		Me.chk_ShowDontShow.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_ShowDontShow.Location = New System.Drawing.Point(8, 24)
		Me.chk_ShowDontShow.Name = "chk_ShowDontShow"
		Me.chk_ShowDontShow.Size = New System.Drawing.Size(193, 17)
		Me.chk_ShowDontShow.TabIndex = 70
		Me.chk_ShowDontShow.Text = "Infos auf dem Desktop anzeigen"
		Me.chk_ShowDontShow.UseVisualStyleBackColor = True
		'
		'pan_GeneralOptions
		'
		Me.pan_GeneralOptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_GeneralOptions.Controls.Add(Me.lbl_MainInternetConnection)
		Me.pan_GeneralOptions.Controls.Add(Me.lbl_MainProxy)
		Me.pan_GeneralOptions.Controls.Add(Me.chk_UpdateCheckEveryStart)
		Me.pan_GeneralOptions.Controls.Add(Me.chk_FormClosing)
		Me.pan_GeneralOptions.Controls.Add(Me.chk_UseProxy)
		Me.pan_GeneralOptions.Controls.Add(Me.chk_FreeDiscSpaceShortReport)
		Me.pan_GeneralOptions.Controls.Add(Me.chk_DebugMail)
		Me.pan_GeneralOptions.Controls.Add(Me.MaskedTextBox1)
		Me.pan_GeneralOptions.Controls.Add(Me.chk_Categories)
		Me.pan_GeneralOptions.Controls.Add(Me.chk_DiskChart)
		Me.pan_GeneralOptions.Controls.Add(Me.lbl_Language)
		Me.pan_GeneralOptions.Controls.Add(Me.txt_Language)
		Me.pan_GeneralOptions.Controls.Add(Me.head_GeneralOptions)
		Me.pan_GeneralOptions.Controls.Add(Me.lbl_FileName)
		Me.pan_GeneralOptions.Controls.Add(Me.txt_FileName)
		Me.pan_GeneralOptions.Controls.Add(Me.lbl_DayCount)
		Me.pan_GeneralOptions.Controls.Add(Me.chk_Expert)
		Me.pan_GeneralOptions.Dock = System.Windows.Forms.DockStyle.Top
		Me.pan_GeneralOptions.Location = New System.Drawing.Point(6, 6)
		Me.pan_GeneralOptions.Name = "pan_GeneralOptions"
		Me.pan_GeneralOptions.Size = New System.Drawing.Size(652, 154)
		Me.pan_GeneralOptions.TabIndex = 10
		'
		'lbl_MainInternetConnection
		'
		Me.lbl_MainInternetConnection.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbl_MainInternetConnection.AutoSize = True
		Me.lbl_MainInternetConnection.Location = New System.Drawing.Point(366, 118)
		Me.lbl_MainInternetConnection.Name = "lbl_MainInternetConnection"
		Me.lbl_MainInternetConnection.Size = New System.Drawing.Size(102, 13)
		Me.lbl_MainInternetConnection.TabIndex = 102
		Me.lbl_MainInternetConnection.TabStop = True
		Me.lbl_MainInternetConnection.Text = "Internetanbindung..."
		'
		'lbl_MainProxy
		'
		Me.lbl_MainProxy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbl_MainProxy.AutoSize = True
		Me.lbl_MainProxy.Location = New System.Drawing.Point(366, 134)
		Me.lbl_MainProxy.Name = "lbl_MainProxy"
		Me.lbl_MainProxy.Size = New System.Drawing.Size(116, 13)
		Me.lbl_MainProxy.TabIndex = 101
		Me.lbl_MainProxy.TabStop = True
		Me.lbl_MainProxy.Text = "Proxydaten eingeben..."
		'
		'chk_UpdateCheckEveryStart
		'
		Me.chk_UpdateCheckEveryStart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.chk_UpdateCheckEveryStart.AutoSize = True
		Me.chk_UpdateCheckEveryStart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_UpdateCheckEveryStart.Location = New System.Drawing.Point(369, 69)
		Me.chk_UpdateCheckEveryStart.Name = "chk_UpdateCheckEveryStart"
		Me.chk_UpdateCheckEveryStart.Size = New System.Drawing.Size(192, 17)
		Me.chk_UpdateCheckEveryStart.TabIndex = 72
		Me.chk_UpdateCheckEveryStart.Tag = ""
		Me.chk_UpdateCheckEveryStart.Text = "Jeden Start auf Updates prüfen?"
		Me.chk_UpdateCheckEveryStart.UseVisualStyleBackColor = True
		'
		'chk_FormClosing
		'
		Me.chk_FormClosing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.chk_FormClosing.AutoSize = True
		Me.chk_FormClosing.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_FormClosing.Location = New System.Drawing.Point(369, 85)
		Me.chk_FormClosing.Name = "chk_FormClosing"
		Me.chk_FormClosing.Size = New System.Drawing.Size(204, 17)
		Me.chk_FormClosing.TabIndex = 71
		Me.chk_FormClosing.Tag = ""
		Me.chk_FormClosing.Text = "Sicherheitsabfrage beim Beenden?"
		Me.chk_FormClosing.UseVisualStyleBackColor = True
		'
		'chk_UseProxy
		'
		Me.chk_UseProxy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.chk_UseProxy.AutoSize = True
		Me.chk_UseProxy.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_UseProxy.Location = New System.Drawing.Point(369, 101)
		Me.chk_UseProxy.Name = "chk_UseProxy"
		Me.chk_UseProxy.Size = New System.Drawing.Size(145, 17)
		Me.chk_UseProxy.TabIndex = 70
		Me.chk_UseProxy.Tag = ""
		Me.chk_UseProxy.Text = "Proxy-Server benutzen?"
		Me.chk_UseProxy.UseVisualStyleBackColor = True
		'
		'chk_FreeDiscSpaceShortReport
		'
		Me.chk_FreeDiscSpaceShortReport.AutoSize = True
		Me.chk_FreeDiscSpaceShortReport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_FreeDiscSpaceShortReport.Location = New System.Drawing.Point(8, 117)
		Me.chk_FreeDiscSpaceShortReport.Name = "chk_FreeDiscSpaceShortReport"
		Me.chk_FreeDiscSpaceShortReport.Size = New System.Drawing.Size(242, 17)
		Me.chk_FreeDiscSpaceShortReport.TabIndex = 68
		Me.chk_FreeDiscSpaceShortReport.Tag = ""
		Me.chk_FreeDiscSpaceShortReport.Text = "Laufwerk Infos beim Kurzreport anzeigen?"
		Me.chk_FreeDiscSpaceShortReport.UseVisualStyleBackColor = True
		'
		'chk_DebugMail
		'
		Me.chk_DebugMail.AutoSize = True
		Me.chk_DebugMail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_DebugMail.Location = New System.Drawing.Point(8, 133)
		Me.chk_DebugMail.Name = "chk_DebugMail"
		Me.chk_DebugMail.Size = New System.Drawing.Size(149, 17)
		Me.chk_DebugMail.TabIndex = 69
		Me.chk_DebugMail.Tag = ""
		Me.chk_DebugMail.Text = "Debug-Mail über SMTP?"
		Me.chk_DebugMail.UseVisualStyleBackColor = True
		'
		'MaskedTextBox1
		'
		Me.MaskedTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.MaskedTextBox1.Location = New System.Drawing.Point(220, 45)
		Me.MaskedTextBox1.Mask = "0"
		Me.MaskedTextBox1.Name = "MaskedTextBox1"
		Me.MaskedTextBox1.Size = New System.Drawing.Size(163, 20)
		Me.MaskedTextBox1.TabIndex = 61
		Me.MaskedTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'chk_Categories
		'
		Me.chk_Categories.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.chk_Categories.AutoSize = True
		Me.chk_Categories.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_Categories.Location = New System.Drawing.Point(8, 85)
		Me.chk_Categories.Name = "chk_Categories"
		Me.chk_Categories.Size = New System.Drawing.Size(251, 17)
		Me.chk_Categories.TabIndex = 66
		Me.chk_Categories.Tag = ""
		Me.chk_Categories.Text = "Klick auf Kategorie erzeugt Kategoriebericht"
		Me.chk_Categories.UseVisualStyleBackColor = True
		'
		'chk_DiskChart
		'
		Me.chk_DiskChart.AutoSize = True
		Me.chk_DiskChart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_DiskChart.Location = New System.Drawing.Point(8, 101)
		Me.chk_DiskChart.Name = "chk_DiskChart"
		Me.chk_DiskChart.Size = New System.Drawing.Size(193, 17)
		Me.chk_DiskChart.TabIndex = 67
		Me.chk_DiskChart.Tag = ""
		Me.chk_DiskChart.Text = "Dateien des DiskCharts löschen?"
		Me.chk_DiskChart.UseVisualStyleBackColor = True
		'
		'lbl_Language
		'
		Me.lbl_Language.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lbl_Language.AutoSize = True
		Me.lbl_Language.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Language.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_Language.Location = New System.Drawing.Point(403, 48)
		Me.lbl_Language.Name = "lbl_Language"
		Me.lbl_Language.Size = New System.Drawing.Size(96, 13)
		Me.lbl_Language.TabIndex = 94
		Me.lbl_Language.Text = "Aktuelle Sprache:"
		'
		'txt_Language
		'
		Me.txt_Language.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txt_Language.Enabled = False
		Me.txt_Language.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_Language.Location = New System.Drawing.Point(546, 45)
		Me.txt_Language.Name = "txt_Language"
		Me.txt_Language.Size = New System.Drawing.Size(99, 22)
		Me.txt_Language.TabIndex = 64
		'
		'head_GeneralOptions
		'
		Me.head_GeneralOptions.AutoSize = False
		Me.head_GeneralOptions.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.head_GeneralOptions.ForeColor = System.Drawing.Color.Black
		Me.head_GeneralOptions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.head_GeneralOptions.HeaderStyle = AreaHeaderStyle.Small
		Me.head_GeneralOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_HeadGeneralOptions})
		Me.head_GeneralOptions.Location = New System.Drawing.Point(0, 0)
		Me.head_GeneralOptions.Name = "head_GeneralOptions"
		Me.head_GeneralOptions.Size = New System.Drawing.Size(650, 21)
		Me.head_GeneralOptions.TabIndex = 92
		'
		'tsl_HeadGeneralOptions
		'
		Me.tsl_HeadGeneralOptions.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tsl_HeadGeneralOptions.Name = "tsl_HeadGeneralOptions"
		Me.tsl_HeadGeneralOptions.Size = New System.Drawing.Size(117, 18)
		Me.tsl_HeadGeneralOptions.Text = "Allgemeine Optionen"
		'
		'lbl_FileName
		'
		Me.lbl_FileName.AutoSize = True
		Me.lbl_FileName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_FileName.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_FileName.Location = New System.Drawing.Point(5, 25)
		Me.lbl_FileName.Name = "lbl_FileName"
		Me.lbl_FileName.Size = New System.Drawing.Size(129, 13)
		Me.lbl_FileName.TabIndex = 68
		Me.lbl_FileName.Text = "Dateiname des Reports:"
		'
		'txt_FileName
		'
		Me.txt_FileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txt_FileName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_FileName.Location = New System.Drawing.Point(220, 22)
		Me.txt_FileName.Name = "txt_FileName"
		Me.txt_FileName.Size = New System.Drawing.Size(424, 22)
		Me.txt_FileName.TabIndex = 60
		'
		'lbl_DayCount
		'
		Me.lbl_DayCount.AutoSize = True
		Me.lbl_DayCount.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_DayCount.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbl_DayCount.Location = New System.Drawing.Point(5, 45)
		Me.lbl_DayCount.Name = "lbl_DayCount"
		Me.lbl_DayCount.Size = New System.Drawing.Size(172, 13)
		Me.lbl_DayCount.TabIndex = 91
		Me.lbl_DayCount.Text = "Max. Anzahl Tage für Ereignisse:"
		'
		'chk_Expert
		'
		Me.chk_Expert.AutoSize = True
		Me.chk_Expert.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_Expert.Location = New System.Drawing.Point(8, 69)
		Me.chk_Expert.Name = "chk_Expert"
		Me.chk_Expert.Size = New System.Drawing.Size(171, 17)
		Me.chk_Expert.TabIndex = 65
		Me.chk_Expert.Tag = ""
		Me.chk_Expert.Text = """Experten""-modus aktivieren"
		Me.chk_Expert.UseVisualStyleBackColor = True
		'
		'pan_NetworkMain
		'
		Me.pan_NetworkMain.BackColor = System.Drawing.SystemColors.Window
		Me.pan_NetworkMain.Controls.Add(Me.pan_Network)
		Me.pan_NetworkMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pan_NetworkMain.Location = New System.Drawing.Point(0, 0)
		Me.pan_NetworkMain.Name = "pan_NetworkMain"
		Me.pan_NetworkMain.Padding = New System.Windows.Forms.Padding(6)
		Me.pan_NetworkMain.Size = New System.Drawing.Size(664, 434)
		Me.pan_NetworkMain.TabIndex = 72
		'
		'pan_Network
		'
		Me.pan_Network.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pan_Network.Controls.Add(Me.head_NetworkBottom)
		Me.pan_Network.Controls.Add(Me.m_NetMatrix2)
		Me.pan_Network.Controls.Add(Me.m_NetMatrix3)
		Me.pan_Network.Controls.Add(Me.lbl_IncomingPacketsWithErrorsHeader)
		Me.pan_Network.Controls.Add(Me.lbl_IncomingPacketsWithErrors)
		Me.pan_Network.Controls.Add(Me.lbl_UnicastPacketsSentHeader)
	End Sub

End Class
