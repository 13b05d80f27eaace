<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cDiskChart
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cDiskChart))
        Me.cChartingImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cbo_Drives = New System.Windows.Forms.ComboBox()
        Me.tvDirectory = New System.Windows.Forms.TreeView()
        Me.picChart = New System.Windows.Forms.PictureBox()
        Me.head_Charting = New GoGetHardware.cHeaderStrip()
        Me.tsl_Charting = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_DiskChart = New System.Windows.Forms.ToolStripDropDownButton()
        Me.cmd_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmd_Scan = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmd_PrintChart = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmd_SaveChart = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3.SuspendLayout()
        CType(Me.picChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.head_Charting.SuspendLayout()
        Me.SuspendLayout()
        '
        'cChartingImageList
        '
        Me.cChartingImageList.ImageStream = CType(resources.GetObject("cChartingImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.cChartingImageList.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cChartingImageList.Images.SetKeyName(0, "application.png")
        Me.cChartingImageList.Images.SetKeyName(1, "folder.png")
        Me.cChartingImageList.Images.SetKeyName(2, "")
        Me.cChartingImageList.Images.SetKeyName(3, "add.png")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cbo_Drives)
        Me.Panel3.Controls.Add(Me.tvDirectory)
        Me.Panel3.Controls.Add(Me.picChart)
        Me.Panel3.Controls.Add(Me.head_Charting)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(591, 334)
        Me.Panel3.TabIndex = 15
        '
        'cbo_Drives
        '
        Me.cbo_Drives.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbo_Drives.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Drives.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Drives.Location = New System.Drawing.Point(3, 22)
        Me.cbo_Drives.Name = "cbo_Drives"
        Me.cbo_Drives.Size = New System.Drawing.Size(585, 21)
        Me.cbo_Drives.TabIndex = 10
        '
        'tvDirectory
        '
        Me.tvDirectory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvDirectory.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvDirectory.ImageIndex = 0
        Me.tvDirectory.ImageList = Me.cChartingImageList
        Me.tvDirectory.Location = New System.Drawing.Point(3, 46)
        Me.tvDirectory.Name = "tvDirectory"
        Me.tvDirectory.SelectedImageIndex = 0
        Me.tvDirectory.Size = New System.Drawing.Size(585, 70)
        Me.tvDirectory.TabIndex = 9
        '
        'picChart
        '
        Me.picChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picChart.BackColor = System.Drawing.Color.White
        Me.picChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picChart.InitialImage = Nothing
        Me.picChart.Location = New System.Drawing.Point(3, 118)
        Me.picChart.Name = "picChart"
        Me.picChart.Size = New System.Drawing.Size(585, 213)
        Me.picChart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picChart.TabIndex = 7
        Me.picChart.TabStop = False
        '
        'head_Charting
        '
        Me.head_Charting.AutoSize = False
        Me.head_Charting.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.head_Charting.ForeColor = System.Drawing.Color.Black
        Me.head_Charting.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_Charting.HeaderStyle = GoGetHardware.AreaHeaderStyle.Small
        Me.head_Charting.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_Charting, Me.ToolStripSeparator2, Me.mnu_DiskChart})
        Me.head_Charting.Location = New System.Drawing.Point(0, 0)
        Me.head_Charting.Name = "head_Charting"
        Me.head_Charting.Size = New System.Drawing.Size(591, 19)
        Me.head_Charting.TabIndex = 72
        Me.head_Charting.Text = "CHeaderStrip2"
        '
        'tsl_Charting
        '
        Me.tsl_Charting.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsl_Charting.Name = "tsl_Charting"
        Me.tsl_Charting.Size = New System.Drawing.Size(57, 16)
        Me.tsl_Charting.Text = "DiskChart"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 19)
        '
        'mnu_DiskChart
        '
        Me.mnu_DiskChart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_DiskChart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmd_Refresh, Me.cmd_Scan, Me.ToolStripSeparator1, Me.cmd_PrintChart, Me.cmd_SaveChart})
        Me.mnu_DiskChart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_DiskChart.ForeColor = System.Drawing.Color.RoyalBlue
        Me.mnu_DiskChart.Image = CType(resources.GetObject("mnu_DiskChart.Image"), System.Drawing.Image)
        Me.mnu_DiskChart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_DiskChart.Name = "mnu_DiskChart"
        Me.mnu_DiskChart.Size = New System.Drawing.Size(56, 16)
        Me.mnu_DiskChart.Text = "Mehr..."
        '
        'cmd_Refresh
        '
        Me.cmd_Refresh.Name = "cmd_Refresh"
        Me.cmd_Refresh.Size = New System.Drawing.Size(235, 22)
        Me.cmd_Refresh.Text = "Refresh"
        '
        'cmd_Scan
        '
        Me.cmd_Scan.Name = "cmd_Scan"
        Me.cmd_Scan.Size = New System.Drawing.Size(235, 22)
        Me.cmd_Scan.Text = "Auswahl scannen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(232, 6)
        '
        'cmd_PrintChart
        '
        Me.cmd_PrintChart.Name = "cmd_PrintChart"
        Me.cmd_PrintChart.Size = New System.Drawing.Size(235, 22)
        Me.cmd_PrintChart.Text = "DiskChart drucken"
        '
        'cmd_SaveChart
        '
        Me.cmd_SaveChart.Name = "cmd_SaveChart"
        Me.cmd_SaveChart.Size = New System.Drawing.Size(235, 22)
        Me.cmd_SaveChart.Text = "DiskChart als *.bmp speichern"
        '
        'cDiskChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.Panel3)
        Me.Name = "cDiskChart"
        Me.Size = New System.Drawing.Size(591, 334)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.picChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.head_Charting.ResumeLayout(False)
        Me.head_Charting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cChartingImageList As System.Windows.Forms.ImageList
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cbo_Drives As System.Windows.Forms.ComboBox
    Friend WithEvents head_Charting As cHeaderStrip
    Friend WithEvents tsl_Charting As ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents picChart As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_DiskChart As ToolStripDropDownButton
    Friend WithEvents cmd_Refresh As ToolStripMenuItem
    Friend WithEvents cmd_Scan As ToolStripMenuItem
    Friend WithEvents cmd_PrintChart As ToolStripMenuItem
    Friend WithEvents cmd_SaveChart As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tvDirectory As TreeView
End Class
