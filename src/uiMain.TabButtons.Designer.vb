Partial Public Class uiMain
    Inherits System.Windows.Forms.Form

    'Notiz: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeTabButtons()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(uiMain))
        '
        'mnu_Update
        '
        Me.mnu_Update.Name = "mnu_Update"
        Me.mnu_Update.Size = New System.Drawing.Size(58, 18)
        Me.mnu_Update.Text = "Update"
        '
        'mnu_UpdateManual
        '
        Me.mnu_UpdateManual.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_UpdateManual.Name = "mnu_UpdateManual"
        Me.mnu_UpdateManual.Size = New System.Drawing.Size(220, 22)
        Me.mnu_UpdateManual.Text = "Manuell auf Updates prüfen"
        '
        'head_Buttons
        '
        Me.head_Buttons.AutoSize = False
        Me.head_Buttons.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.head_Buttons.ForeColor = System.Drawing.Color.Black
        Me.head_Buttons.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_Buttons.HeaderStyle = AreaHeaderStyle.Small
        Me.head_Buttons.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmd_Report, Me.tsl_Sep2, Me.cmd_Process, Me.tsl_Sep30, Me.cmd_NetProcess, Me.tsl_Sep15, Me.cmd_Autostart, Me.tsl_Sep16, Me.cmd_Task, Me.tsl_Sep8, Me.cmd_Drivers, Me.tsl_Sep18, Me.cmd_Files, Me.tsl_Sep11, Me.cmd_DiskChart, Me.tsl_Sep42, Me.cmd_Log, Me.tsl_Sep40, Me.cmd_Options})
        Me.head_Buttons.Location = New System.Drawing.Point(0, 0)
        Me.head_Buttons.Name = "head_Buttons"
        Me.head_Buttons.Size = New System.Drawing.Size(880, 29)
        Me.head_Buttons.TabIndex = 7
        '
        'cmd_Report
        '
        Me.cmd_Report.AutoToolTip = False
        Me.cmd_Report.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Report.Image = CType(resources.GetObject("cmd_Report.Image"), System.Drawing.Image)
        Me.cmd_Report.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_Report.Name = "cmd_Report"
        Me.cmd_Report.Size = New System.Drawing.Size(62, 26)
        Me.cmd_Report.Text = "Report"
        '
        'tsl_Sep2
        '
        Me.tsl_Sep2.Name = "tsl_Sep2"
        Me.tsl_Sep2.Size = New System.Drawing.Size(6, 29)
        '
        'cmd_Process
        '
        Me.cmd_Process.AutoToolTip = False
        Me.cmd_Process.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Process.Image = CType(resources.GetObject("cmd_Process.Image"), System.Drawing.Image)
        Me.cmd_Process.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_Process.Name = "cmd_Process"
        Me.cmd_Process.Size = New System.Drawing.Size(90, 26)
        Me.cmd_Process.Text = "Lasten (CPU)"
        '
        'tsl_Sep30
        '
        Me.tsl_Sep30.Name = "tsl_Sep30"
        Me.tsl_Sep30.Size = New System.Drawing.Size(6, 29)
        '
        'cmd_NetProcess
        '
        Me.cmd_NetProcess.AutoToolTip = False
        Me.cmd_NetProcess.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_NetProcess.Image = CType(resources.GetObject("cmd_NetProcess.Image"), System.Drawing.Image)
        Me.cmd_NetProcess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_NetProcess.Name = "cmd_NetProcess"
        Me.cmd_NetProcess.Size = New System.Drawing.Size(92, 26)
        Me.cmd_NetProcess.Text = "Lasten (Netz)"
        '
        'tsl_Sep15
        '
        Me.tsl_Sep15.Name = "tsl_Sep15"
        Me.tsl_Sep15.Size = New System.Drawing.Size(6, 29)
        '
        'cmd_Autostart
        '
        Me.cmd_Autostart.AutoToolTip = False
        Me.cmd_Autostart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Autostart.Image = CType(resources.GetObject("cmd_Autostart.Image"), System.Drawing.Image)
        Me.cmd_Autostart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_Autostart.Name = "cmd_Autostart"
        Me.cmd_Autostart.Size = New System.Drawing.Size(80, 26)
        Me.cmd_Autostart.Text = "Autostarts"
        '
        'tsl_Sep16
        '
        Me.tsl_Sep16.Name = "tsl_Sep16"
        Me.tsl_Sep16.Size = New System.Drawing.Size(6, 29)
        '
        'cmd_Task
        '
        Me.cmd_Task.AutoToolTip = False
        Me.cmd_Task.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Task.Image = CType(resources.GetObject("cmd_Task.Image"), System.Drawing.Image)
        Me.cmd_Task.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_Task.Name = "cmd_Task"
        Me.cmd_Task.Size = New System.Drawing.Size(54, 26)
        Me.cmd_Task.Text = "Tasks"
        '
        'tsl_Sep8
        '
        Me.tsl_Sep8.Name = "tsl_Sep8"
        Me.tsl_Sep8.Size = New System.Drawing.Size(6, 29)
        '
        'cmd_Drivers
        '
        Me.cmd_Drivers.AutoToolTip = False
        Me.cmd_Drivers.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Drivers.Image = CType(resources.GetObject("cmd_Drivers.Image"), System.Drawing.Image)
        Me.cmd_Drivers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_Drivers.Name = "cmd_Drivers"
        Me.cmd_Drivers.Size = New System.Drawing.Size(62, 26)
        Me.cmd_Drivers.Text = "Treiber"
        '
        'tsl_Sep18
        '
        Me.tsl_Sep18.Name = "tsl_Sep18"
        Me.tsl_Sep18.Size = New System.Drawing.Size(6, 29)
        '
        'cmd_Files
        '
        Me.cmd_Files.AutoToolTip = False
        Me.cmd_Files.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Files.Image = CType(resources.GetObject("cmd_Files.Image"), System.Drawing.Image)
        Me.cmd_Files.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_Files.Name = "cmd_Files"
        Me.cmd_Files.Size = New System.Drawing.Size(120, 26)
        Me.cmd_Files.Text = "Dateien/FWatcher"
        '
        'tsl_Sep11
        '
        Me.tsl_Sep11.Name = "tsl_Sep11"
        Me.tsl_Sep11.Size = New System.Drawing.Size(6, 29)
        '
        'cmd_DiskChart
        '
        Me.cmd_DiskChart.AutoToolTip = False
        Me.cmd_DiskChart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_DiskChart.Image = CType(resources.GetObject("cmd_DiskChart.Image"), System.Drawing.Image)
        Me.cmd_DiskChart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_DiskChart.Name = "cmd_DiskChart"
        Me.cmd_DiskChart.Size = New System.Drawing.Size(77, 26)
        Me.cmd_DiskChart.Text = "DiskChart"
        '
        'tsl_Sep42
        '
        Me.tsl_Sep42.Name = "tsl_Sep42"
        Me.tsl_Sep42.Size = New System.Drawing.Size(6, 29)
        '
        'cmd_Log
        '
        Me.cmd_Log.AutoToolTip = False
        Me.cmd_Log.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Log.Image = CType(resources.GetObject("cmd_Log.Image"), System.Drawing.Image)
        Me.cmd_Log.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_Log.Name = "cmd_Log"
        Me.cmd_Log.Size = New System.Drawing.Size(46, 26)
        Me.cmd_Log.Text = "Log"
        '
        'tsl_Sep40
        '
        Me.tsl_Sep40.Name = "tsl_Sep40"
        Me.tsl_Sep40.Size = New System.Drawing.Size(6, 29)
        '
        'cmd_Options
        '
        Me.cmd_Options.AutoToolTip = False
        Me.cmd_Options.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Options.Image = CType(resources.GetObject("cmd_Options.Image"), System.Drawing.Image)
        Me.cmd_Options.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmd_Options.Name = "cmd_Options"
        Me.cmd_Options.Size = New System.Drawing.Size(77, 26)
        Me.cmd_Options.Text = "Optionen"
        '
        'CErrorProviderExtended1
        '
        Me.CErrorProviderExtended1.ContainerControl = Me
        Me.CErrorProviderExtended1.SummaryMessage = "Die nachfolgenden Felder benötigen eine Eingabe:"
        '
        'uiMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(884, 489)
        Me.Controls.Add(Me.spl_MainContainer)
        Me.Controls.Add(Me.pan_MainMenu)
        Me.Controls.Add(Me.pan_Buttons)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "uiMain"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GoGetHardware"
        Me.pan_Buttons.ResumeLayout(False)
        Me.pan_MainMenu.ResumeLayout(False)
        Me.mnu_ContextTask.ResumeLayout(False)
        CType(Me.m_FileSystemWatcher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spl_MainContainer.Panel1.ResumeLayout(False)
        Me.spl_MainContainer.Panel2.ResumeLayout(False)
        Me.spl_MainContainer.ResumeLayout(False)
        Me.pan_Tree.ResumeLayout(False)
        Me.head_Admin.ResumeLayout(False)
        Me.head_Admin.PerformLayout()
        Me.head_Tree.ResumeLayout(False)
        Me.head_Tree.PerformLayout()
        Me.pan_WelcomeMain.ResumeLayout(False)
        Me.pan_Welcome.ResumeLayout(False)
        Me.pan_Welcome.PerformLayout()
        CType(Me.pic_User, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Welcome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Communication, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan_ReportMain.ResumeLayout(False)
        Me.pan_Report.ResumeLayout(False)
        Me.head_Report.ResumeLayout(False)
        Me.head_Report.PerformLayout()
        Me.pan_TaskMain.ResumeLayout(False)
        Me.pan_Task.ResumeLayout(False)
        Me.pan_TaskHint.ResumeLayout(False)
        Me.head_TaskMain.ResumeLayout(False)
        Me.head_TaskMain.PerformLayout()
        Me.pan_DriversMain.ResumeLayout(False)
        Me.pan_Drivers.ResumeLayout(False)
        Me.pan_Controls.ResumeLayout(False)
        Me.head_Drivers.ResumeLayout(False)
        Me.head_Drivers.PerformLayout()
        Me.pan_ChartingMain.ResumeLayout(False)
        Me.pan_Charting.ResumeLayout(False)
        Me.pan_InternetMain.ResumeLayout(False)
        Me.pan_WatcherList.ResumeLayout(False)
        Me.pan_WatcherList.PerformLayout()
        Me.pan_Watcher.ResumeLayout(False)
        Me.pan_Watcher.PerformLayout()
        Me.head_Watcher.ResumeLayout(False)
        Me.head_Watcher.PerformLayout()
        Me.pan_InternetListView.ResumeLayout(False)
        Me.head_Internet.ResumeLayout(False)
        Me.head_Internet.PerformLayout()
        Me.pan_LogMain.ResumeLayout(False)
        Me.pan_Log.ResumeLayout(False)
        Me.head_Log.ResumeLayout(False)
        Me.head_Log.PerformLayout()
        Me.pan_OptionsMain.ResumeLayout(False)
        Me.pan_ShutDownInfos.ResumeLayout(False)
        Me.pan_ShutDownInfos.PerformLayout()
        Me.pan_ShowInfos.ResumeLayout(False)
        Me.pan_ShowInfos.PerformLayout()
        Me.head_Shutdown.ResumeLayout(False)
        Me.head_Shutdown.PerformLayout()
        CType(Me.cmb_Hours2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Min2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Min1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Hours1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan_DesktopDisplay.ResumeLayout(False)
        Me.pan_DesktopDisplay.PerformLayout()
        Me.head_DesktopDisplay.ResumeLayout(False)
        Me.head_DesktopDisplay.PerformLayout()
        Me.pan_GeneralOptions.ResumeLayout(False)
        Me.pan_GeneralOptions.PerformLayout()
        Me.head_GeneralOptions.ResumeLayout(False)
        Me.head_GeneralOptions.PerformLayout()
        Me.pan_NetworkMain.ResumeLayout(False)
        Me.pan_Network.ResumeLayout(False)
        Me.head_NetworkBottom.ResumeLayout(False)
        Me.head_NetworkBottom.PerformLayout()
        Me.head_Network.ResumeLayout(False)
        Me.head_Network.PerformLayout()
        Me.pan_ProcessesMain.ResumeLayout(False)
        Me.pan_AutoMain.ResumeLayout(False)
        Me.pan_Auto.ResumeLayout(False)
        Me.head_AutoStart.ResumeLayout(False)
        Me.head_AutoStart.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.CHeaderStrip1.ResumeLayout(False)
        Me.CHeaderStrip1.PerformLayout()
        Me.head_MainMenu.ResumeLayout(False)
        Me.head_MainMenu.PerformLayout()
        Me.head_Buttons.ResumeLayout(False)
        Me.head_Buttons.PerformLayout()
        CType(Me.CErrorProviderExtended1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
