Partial Public Class uiMain
    Inherits System.Windows.Forms.Form

#Region "InitializeComponent"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeNetworkAutostartsMenu()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiMain))
        Me.pan_Network.Controls.Add(Me.lbl_UnicastPacketsReceivedHeader)
        Me.pan_Network.Controls.Add(Me.lbl_IncomingPacketsDiscardedHeader)
        Me.pan_Network.Controls.Add(Me.lbl_NonUnicastPacketsSentHeader)
        Me.pan_Network.Controls.Add(Me.lbl_NonUnicastPacketsReceivedHeader)
        Me.pan_Network.Controls.Add(Me.lbl_OutgoingPacketsWithErrorsHeader)
        Me.pan_Network.Controls.Add(Me.lbl_BytesSentHeader)
        Me.pan_Network.Controls.Add(Me.lbl_BytesReceivedHeader)
        Me.pan_Network.Controls.Add(Me.lbl_BytesSent)
        Me.pan_Network.Controls.Add(Me.lbl_IncomingPacketsDiscarded)
        Me.pan_Network.Controls.Add(Me.lbl_UnicastPacketsSent)
        Me.pan_Network.Controls.Add(Me.lbl_UnicastPacketsReceived)
        Me.pan_Network.Controls.Add(Me.lbl_OutgoingPacketsWithErrors)
        Me.pan_Network.Controls.Add(Me.lbl_NonUnicastPacketsSent)
        Me.pan_Network.Controls.Add(Me.lbl_NonUnicastPacketsReceived)
        Me.pan_Network.Controls.Add(Me.lbl_BytesReceived)
        Me.pan_Network.Controls.Add(Me.cbo_GetNics)
        Me.pan_Network.Controls.Add(Me.head_Network)
        Me.pan_Network.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_Network.Location = New System.Drawing.Point(6, 6)
        Me.pan_Network.Name = "pan_Network"
        Me.pan_Network.Size = New System.Drawing.Size(652, 422)
        Me.pan_Network.TabIndex = 63
        '
        'head_NetworkBottom
        '
        Me.head_NetworkBottom.AutoSize = False
        Me.head_NetworkBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.head_NetworkBottom.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.head_NetworkBottom.ForeColor = System.Drawing.Color.Black
        Me.head_NetworkBottom.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_NetworkBottom.HeaderStyle = AreaHeaderStyle.Small
        Me.head_NetworkBottom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_Received, Me.tsl_Send})
        Me.head_NetworkBottom.Location = New System.Drawing.Point(0, 399)
        Me.head_NetworkBottom.Name = "head_NetworkBottom"
        Me.head_NetworkBottom.Size = New System.Drawing.Size(650, 21)
        Me.head_NetworkBottom.TabIndex = 116
        '
        'tsl_Received
        '
        Me.tsl_Received.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsl_Received.ForeColor = System.Drawing.Color.RoyalBlue
        Me.tsl_Received.Name = "tsl_Received"
        Me.tsl_Received.Size = New System.Drawing.Size(85, 18)
        Me.tsl_Received.Text = "Empfangen ^^"
        '
        'tsl_Send
        '
        Me.tsl_Send.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsl_Send.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsl_Send.ForeColor = System.Drawing.Color.Red
        Me.tsl_Send.Name = "tsl_Send"
        Me.tsl_Send.Size = New System.Drawing.Size(72, 18)
        Me.tsl_Send.Text = "^^Gesendet"
        '
        'm_NetMatrix2
        '
        Me.m_NetMatrix2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.m_NetMatrix2.BackColor = System.Drawing.SystemColors.WindowText
        Me.m_NetMatrix2.Grid = 10
        Me.m_NetMatrix2.Location = New System.Drawing.Point(2, 146)
        Me.m_NetMatrix2.LowerRange = 75
        Me.m_NetMatrix2.LowerText = "0 kBit/s"
        Me.m_NetMatrix2.MatrixName = ""
        Me.m_NetMatrix2.Maximum = 1024
        Me.m_NetMatrix2.Minimum = 0
        Me.m_NetMatrix2.Name = "m_NetMatrix2"
        Me.m_NetMatrix2.RefreshingTime = cMatrix.Refreshing.Normal
        Me.m_NetMatrix2.Size = New System.Drawing.Size(333, 255)
        Me.m_NetMatrix2.TabIndex = 114
        Me.m_NetMatrix2.UpperRange = 75
        Me.m_NetMatrix2.UpperText = "kBit/s"
        Me.m_NetMatrix2.Value = 0
        '
        'm_NetMatrix3
        '
        Me.m_NetMatrix3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_NetMatrix3.BackColor = System.Drawing.SystemColors.WindowText
        Me.m_NetMatrix3.Grid = 10
        Me.m_NetMatrix3.Location = New System.Drawing.Point(333, 146)
        Me.m_NetMatrix3.LowerRange = 75
        Me.m_NetMatrix3.LowerText = "0 kBit/s"
        Me.m_NetMatrix3.MatrixName = ""
        Me.m_NetMatrix3.Maximum = 1024
        Me.m_NetMatrix3.Minimum = 0
        Me.m_NetMatrix3.Name = "m_NetMatrix3"
        Me.m_NetMatrix3.RefreshingTime = cMatrix.Refreshing.Normal
        Me.m_NetMatrix3.Size = New System.Drawing.Size(314, 255)
        Me.m_NetMatrix3.TabIndex = 115
        Me.m_NetMatrix3.UpperRange = 75
        Me.m_NetMatrix3.UpperText = "kBit/s"
        Me.m_NetMatrix3.Value = 0
        '
        'lbl_IncomingPacketsWithErrorsHeader
        '
        Me.lbl_IncomingPacketsWithErrorsHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_IncomingPacketsWithErrorsHeader.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IncomingPacketsWithErrorsHeader.Location = New System.Drawing.Point(227, 113)
        Me.lbl_IncomingPacketsWithErrorsHeader.Name = "lbl_IncomingPacketsWithErrorsHeader"
        Me.lbl_IncomingPacketsWithErrorsHeader.Size = New System.Drawing.Size(208, 15)
        Me.lbl_IncomingPacketsWithErrorsHeader.TabIndex = 113
        Me.lbl_IncomingPacketsWithErrorsHeader.Text = "Eingehende Pakete mit Fehlern"
        '
        'lbl_IncomingPacketsWithErrors
        '
        Me.lbl_IncomingPacketsWithErrors.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_IncomingPacketsWithErrors.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_IncomingPacketsWithErrors.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IncomingPacketsWithErrors.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_IncomingPacketsWithErrors.Location = New System.Drawing.Point(230, 128)
        Me.lbl_IncomingPacketsWithErrors.Name = "lbl_IncomingPacketsWithErrors"
        Me.lbl_IncomingPacketsWithErrors.Size = New System.Drawing.Size(205, 15)
        Me.lbl_IncomingPacketsWithErrors.TabIndex = 112
        Me.lbl_IncomingPacketsWithErrors.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_UnicastPacketsSentHeader
        '
        Me.lbl_UnicastPacketsSentHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UnicastPacketsSentHeader.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UnicastPacketsSentHeader.Location = New System.Drawing.Point(438, 113)
        Me.lbl_UnicastPacketsSentHeader.Name = "lbl_UnicastPacketsSentHeader"
        Me.lbl_UnicastPacketsSentHeader.Size = New System.Drawing.Size(209, 15)
        Me.lbl_UnicastPacketsSentHeader.TabIndex = 111
        Me.lbl_UnicastPacketsSentHeader.Text = "Gesendete Unicast Pakete"
        '
        'lbl_UnicastPacketsReceivedHeader
        '
        Me.lbl_UnicastPacketsReceivedHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UnicastPacketsReceivedHeader.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UnicastPacketsReceivedHeader.Location = New System.Drawing.Point(438, 80)
        Me.lbl_UnicastPacketsReceivedHeader.Name = "lbl_UnicastPacketsReceivedHeader"
        Me.lbl_UnicastPacketsReceivedHeader.Size = New System.Drawing.Size(209, 15)
        Me.lbl_UnicastPacketsReceivedHeader.TabIndex = 110
        Me.lbl_UnicastPacketsReceivedHeader.Text = "Eingehende Unicast Pakete"
        '
        'lbl_IncomingPacketsDiscardedHeader
        '
        Me.lbl_IncomingPacketsDiscardedHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_IncomingPacketsDiscardedHeader.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IncomingPacketsDiscardedHeader.Location = New System.Drawing.Point(0, 113)
        Me.lbl_IncomingPacketsDiscardedHeader.Name = "lbl_IncomingPacketsDiscardedHeader"
        Me.lbl_IncomingPacketsDiscardedHeader.Size = New System.Drawing.Size(224, 15)
        Me.lbl_IncomingPacketsDiscardedHeader.TabIndex = 109
        Me.lbl_IncomingPacketsDiscardedHeader.Text = "Eingehende verlorene Pakete"
        '
        'lbl_NonUnicastPacketsSentHeader
        '
        Me.lbl_NonUnicastPacketsSentHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_NonUnicastPacketsSentHeader.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NonUnicastPacketsSentHeader.Location = New System.Drawing.Point(227, 80)
        Me.lbl_NonUnicastPacketsSentHeader.Name = "lbl_NonUnicastPacketsSentHeader"
        Me.lbl_NonUnicastPacketsSentHeader.Size = New System.Drawing.Size(208, 15)
        Me.lbl_NonUnicastPacketsSentHeader.TabIndex = 108
        Me.lbl_NonUnicastPacketsSentHeader.Text = "Gesendete non Unicasts Pakete"
        '
        'lbl_NonUnicastPacketsReceivedHeader
        '
        Me.lbl_NonUnicastPacketsReceivedHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_NonUnicastPacketsReceivedHeader.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NonUnicastPacketsReceivedHeader.Location = New System.Drawing.Point(227, 48)
        Me.lbl_NonUnicastPacketsReceivedHeader.Name = "lbl_NonUnicastPacketsReceivedHeader"
        Me.lbl_NonUnicastPacketsReceivedHeader.Size = New System.Drawing.Size(208, 15)
        Me.lbl_NonUnicastPacketsReceivedHeader.TabIndex = 107
        Me.lbl_NonUnicastPacketsReceivedHeader.Text = "Eingehende non Unicasts Packete"
        '
        'lbl_OutgoingPacketsWithErrorsHeader
        '
        Me.lbl_OutgoingPacketsWithErrorsHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_OutgoingPacketsWithErrorsHeader.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OutgoingPacketsWithErrorsHeader.Location = New System.Drawing.Point(438, 48)
        Me.lbl_OutgoingPacketsWithErrorsHeader.Name = "lbl_OutgoingPacketsWithErrorsHeader"
        Me.lbl_OutgoingPacketsWithErrorsHeader.Size = New System.Drawing.Size(208, 15)
        Me.lbl_OutgoingPacketsWithErrorsHeader.TabIndex = 106
        Me.lbl_OutgoingPacketsWithErrorsHeader.Text = "Gesendete Pakete mit Fehlern"
        '
        'lbl_BytesSentHeader
        '
        Me.lbl_BytesSentHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_BytesSentHeader.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_BytesSentHeader.Location = New System.Drawing.Point(0, 80)
        Me.lbl_BytesSentHeader.Name = "lbl_BytesSentHeader"
        Me.lbl_BytesSentHeader.Size = New System.Drawing.Size(224, 15)
        Me.lbl_BytesSentHeader.TabIndex = 105
        Me.lbl_BytesSentHeader.Text = "Gesendete KB's"
        '
        'lbl_BytesReceivedHeader
        '
        Me.lbl_BytesReceivedHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_BytesReceivedHeader.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_BytesReceivedHeader.Location = New System.Drawing.Point(0, 48)
        Me.lbl_BytesReceivedHeader.Name = "lbl_BytesReceivedHeader"
        Me.lbl_BytesReceivedHeader.Size = New System.Drawing.Size(224, 15)
        Me.lbl_BytesReceivedHeader.TabIndex = 104
        Me.lbl_BytesReceivedHeader.Text = "Empfangene KB's"
        '
        'lbl_BytesSent
        '
        Me.lbl_BytesSent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_BytesSent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_BytesSent.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_BytesSent.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_BytesSent.Location = New System.Drawing.Point(3, 95)
        Me.lbl_BytesSent.Name = "lbl_BytesSent"
        Me.lbl_BytesSent.Size = New System.Drawing.Size(221, 15)
        Me.lbl_BytesSent.TabIndex = 103
        Me.lbl_BytesSent.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IncomingPacketsDiscarded
        '
        Me.lbl_IncomingPacketsDiscarded.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_IncomingPacketsDiscarded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_IncomingPacketsDiscarded.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IncomingPacketsDiscarded.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_IncomingPacketsDiscarded.Location = New System.Drawing.Point(3, 128)
        Me.lbl_IncomingPacketsDiscarded.Name = "lbl_IncomingPacketsDiscarded"
        Me.lbl_IncomingPacketsDiscarded.Size = New System.Drawing.Size(221, 15)
        Me.lbl_IncomingPacketsDiscarded.TabIndex = 102
        Me.lbl_IncomingPacketsDiscarded.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_UnicastPacketsSent
        '
        Me.lbl_UnicastPacketsSent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UnicastPacketsSent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_UnicastPacketsSent.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UnicastPacketsSent.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_UnicastPacketsSent.Location = New System.Drawing.Point(441, 128)
        Me.lbl_UnicastPacketsSent.Name = "lbl_UnicastPacketsSent"
        Me.lbl_UnicastPacketsSent.Size = New System.Drawing.Size(206, 15)
        Me.lbl_UnicastPacketsSent.TabIndex = 101
        Me.lbl_UnicastPacketsSent.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_UnicastPacketsReceived
        '
        Me.lbl_UnicastPacketsReceived.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UnicastPacketsReceived.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_UnicastPacketsReceived.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UnicastPacketsReceived.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_UnicastPacketsReceived.Location = New System.Drawing.Point(441, 95)
        Me.lbl_UnicastPacketsReceived.Name = "lbl_UnicastPacketsReceived"
        Me.lbl_UnicastPacketsReceived.Size = New System.Drawing.Size(206, 15)
        Me.lbl_UnicastPacketsReceived.TabIndex = 100
        Me.lbl_UnicastPacketsReceived.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_OutgoingPacketsWithErrors
        '
        Me.lbl_OutgoingPacketsWithErrors.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_OutgoingPacketsWithErrors.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_OutgoingPacketsWithErrors.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OutgoingPacketsWithErrors.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_OutgoingPacketsWithErrors.Location = New System.Drawing.Point(441, 63)
        Me.lbl_OutgoingPacketsWithErrors.Name = "lbl_OutgoingPacketsWithErrors"
        Me.lbl_OutgoingPacketsWithErrors.Size = New System.Drawing.Size(206, 15)
        Me.lbl_OutgoingPacketsWithErrors.TabIndex = 99
        Me.lbl_OutgoingPacketsWithErrors.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_NonUnicastPacketsSent
        '
        Me.lbl_NonUnicastPacketsSent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_NonUnicastPacketsSent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_NonUnicastPacketsSent.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NonUnicastPacketsSent.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_NonUnicastPacketsSent.Location = New System.Drawing.Point(230, 95)
        Me.lbl_NonUnicastPacketsSent.Name = "lbl_NonUnicastPacketsSent"
        Me.lbl_NonUnicastPacketsSent.Size = New System.Drawing.Size(205, 15)
        Me.lbl_NonUnicastPacketsSent.TabIndex = 98
        Me.lbl_NonUnicastPacketsSent.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_NonUnicastPacketsReceived
        '
        Me.lbl_NonUnicastPacketsReceived.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_NonUnicastPacketsReceived.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_NonUnicastPacketsReceived.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NonUnicastPacketsReceived.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_NonUnicastPacketsReceived.Location = New System.Drawing.Point(230, 63)
        Me.lbl_NonUnicastPacketsReceived.Name = "lbl_NonUnicastPacketsReceived"
        Me.lbl_NonUnicastPacketsReceived.Size = New System.Drawing.Size(205, 15)
        Me.lbl_NonUnicastPacketsReceived.TabIndex = 97
        Me.lbl_NonUnicastPacketsReceived.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_BytesReceived
        '
        Me.lbl_BytesReceived.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_BytesReceived.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_BytesReceived.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_BytesReceived.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_BytesReceived.Location = New System.Drawing.Point(3, 63)
        Me.lbl_BytesReceived.Name = "lbl_BytesReceived"
        Me.lbl_BytesReceived.Size = New System.Drawing.Size(221, 15)
        Me.lbl_BytesReceived.TabIndex = 96
        Me.lbl_BytesReceived.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbo_GetNics
        '
        Me.cbo_GetNics.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbo_GetNics.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_GetNics.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_GetNics.FormattingEnabled = True
        Me.cbo_GetNics.Location = New System.Drawing.Point(3, 23)
        Me.cbo_GetNics.Name = "cbo_GetNics"
        Me.cbo_GetNics.Size = New System.Drawing.Size(644, 21)
        Me.cbo_GetNics.TabIndex = 64
        '
        'head_Network
        '
        Me.head_Network.AutoSize = False
        Me.head_Network.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.head_Network.ForeColor = System.Drawing.Color.Black
        Me.head_Network.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_Network.HeaderStyle = AreaHeaderStyle.Small
        Me.head_Network.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_Net})
        Me.head_Network.Location = New System.Drawing.Point(0, 0)
        Me.head_Network.Name = "head_Network"
        Me.head_Network.Size = New System.Drawing.Size(650, 21)
        Me.head_Network.TabIndex = 53
        '
        'tsl_Net
        '
        Me.tsl_Net.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsl_Net.Name = "tsl_Net"
        Me.tsl_Net.Size = New System.Drawing.Size(171, 18)
        Me.tsl_Net.Text = "Auslastungen (Adapterauswahl)"
        '
        'pan_ProcessesMain
        '
        Me.pan_ProcessesMain.BackColor = System.Drawing.SystemColors.Window
        Me.pan_ProcessesMain.Controls.Add(Me.Pan_Processors)
        Me.pan_ProcessesMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_ProcessesMain.Location = New System.Drawing.Point(0, 0)
        Me.pan_ProcessesMain.Name = "pan_ProcessesMain"
        Me.pan_ProcessesMain.Padding = New System.Windows.Forms.Padding(6)
        Me.pan_ProcessesMain.Size = New System.Drawing.Size(664, 434)
        Me.pan_ProcessesMain.TabIndex = 64
        '
        'Pan_Processors
        '
        Me.Pan_Processors.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Processors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pan_Processors.Location = New System.Drawing.Point(6, 6)
        Me.Pan_Processors.Name = "Pan_Processors"
        Me.Pan_Processors.Size = New System.Drawing.Size(652, 422)
        Me.Pan_Processors.TabIndex = 62
        '
        'pan_AutoMain
        '
        Me.pan_AutoMain.BackColor = System.Drawing.SystemColors.Window
        Me.pan_AutoMain.Controls.Add(Me.pan_Auto)
        Me.pan_AutoMain.Controls.Add(Me.Panel1)
        Me.pan_AutoMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_AutoMain.Location = New System.Drawing.Point(0, 0)
        Me.pan_AutoMain.Name = "pan_AutoMain"
        Me.pan_AutoMain.Padding = New System.Windows.Forms.Padding(6)
        Me.pan_AutoMain.Size = New System.Drawing.Size(664, 434)
        Me.pan_AutoMain.TabIndex = 69
        '
        'pan_Auto
        '
        Me.pan_Auto.BackColor = System.Drawing.SystemColors.Window
        Me.pan_Auto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_Auto.Controls.Add(Me.lvw_AutoStarts)
        Me.pan_Auto.Controls.Add(Me.head_AutoStart)
        Me.pan_Auto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pan_Auto.Location = New System.Drawing.Point(6, 6)
        Me.pan_Auto.Margin = New System.Windows.Forms.Padding(0)
        Me.pan_Auto.Name = "pan_Auto"
        Me.pan_Auto.Size = New System.Drawing.Size(652, 224)
        Me.pan_Auto.TabIndex = 15
        '
        'lvw_AutoStarts
        '
        Me.lvw_AutoStarts.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvw_AutoStarts.AllowColumnReorder = True
        Me.lvw_AutoStarts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvw_AutoStarts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvw_AutoStarts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Registry, Me.Col_Type, Me.Col_Value, Me.Col_Object})
        Me.lvw_AutoStarts.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvw_AutoStarts.FullRowSelect = True
        Me.lvw_AutoStarts.GridLines = True
        Me.lvw_AutoStarts.HideSelection = False
        Me.lvw_AutoStarts.Location = New System.Drawing.Point(3, 25)
        Me.lvw_AutoStarts.MultiSelect = False
        Me.lvw_AutoStarts.Name = "lvw_AutoStarts"
        Me.lvw_AutoStarts.Size = New System.Drawing.Size(645, 193)
        Me.lvw_AutoStarts.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_AutoStarts.TabIndex = 13
        Me.lvw_AutoStarts.UseCompatibleStateImageBehavior = False
        Me.lvw_AutoStarts.View = System.Windows.Forms.View.Details
        '
        'Col_Registry
        '
        Me.Col_Registry.Tag = "Col_Registry"
        Me.Col_Registry.Text = "Registry Ort"
        Me.Col_Registry.Width = 88
        '
        'Col_Type
        '
        Me.Col_Type.Tag = "Col_Type"
        Me.Col_Type.Text = "Typ"
        '
        'Col_Value
        '
        Me.Col_Value.Tag = "Col_Value"
        Me.Col_Value.Text = "Wert"
        Me.Col_Value.Width = 405
        '
        'Col_Object
        '
        Me.Col_Object.Tag = "Col_Object"
        Me.Col_Object.Text = "Objekt"
        Me.Col_Object.Width = 91
        '
        'head_AutoStart
        '
        Me.head_AutoStart.AutoSize = False
        Me.head_AutoStart.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.head_AutoStart.ForeColor = System.Drawing.Color.Black
        Me.head_AutoStart.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_AutoStart.HeaderStyle = AreaHeaderStyle.Small
        Me.head_AutoStart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_AutoStart, Me.tsl_Sep10, Me.mnu_AutostartsChoice, Me.ToolStripSeparator6, Me.mnu_Autostarts})
        Me.head_AutoStart.Location = New System.Drawing.Point(0, 0)
        Me.head_AutoStart.Name = "head_AutoStart"
        Me.head_AutoStart.Size = New System.Drawing.Size(650, 21)
        Me.head_AutoStart.TabIndex = 10
        '
        'tsl_AutoStart
        '
        Me.tsl_AutoStart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsl_AutoStart.Name = "tsl_AutoStart"
        Me.tsl_AutoStart.Size = New System.Drawing.Size(60, 18)
        Me.tsl_AutoStart.Text = "Autostarts"
        '
        'tsl_Sep10
        '
        Me.tsl_Sep10.Name = "tsl_Sep10"
        Me.tsl_Sep10.Size = New System.Drawing.Size(6, 21)
        '
        'mnu_AutostartsChoice
        '
        Me.mnu_AutostartsChoice.AutoToolTip = False
        Me.mnu_AutostartsChoice.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_AutostartsChoice.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_AutostartsRegistry, Me.mnu_AutostartsAutostart, Me.mnu_AutostartsServices, Me.mnu_AutostartsSystemFiles, Me.ToolStripSeparator5, Me.mnu_AutostartsGoto})
        Me.mnu_AutostartsChoice.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_AutostartsChoice.ForeColor = System.Drawing.Color.RoyalBlue
        Me.mnu_AutostartsChoice.Image = CType(resources.GetObject("mnu_AutostartsChoice.Image"), System.Drawing.Image)
        Me.mnu_AutostartsChoice.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_AutostartsChoice.Name = "mnu_AutostartsChoice"
        Me.mnu_AutostartsChoice.Size = New System.Drawing.Size(64, 18)
        Me.mnu_AutostartsChoice.Text = "Auswahl"
        '
        'mnu_AutostartsRegistry
        '
        Me.mnu_AutostartsRegistry.CheckOnClick = True
        Me.mnu_AutostartsRegistry.Name = "mnu_AutostartsRegistry"
        Me.mnu_AutostartsRegistry.Size = New System.Drawing.Size(263, 22)
        Me.mnu_AutostartsRegistry.Text = "Registry"
        '
        'mnu_AutostartsAutostart
        '
        Me.mnu_AutostartsAutostart.CheckOnClick = True
        Me.mnu_AutostartsAutostart.Name = "mnu_AutostartsAutostart"
        Me.mnu_AutostartsAutostart.Size = New System.Drawing.Size(263, 22)
        Me.mnu_AutostartsAutostart.Text = "Autostart"
        '
        'mnu_AutostartsServices
        '
        Me.mnu_AutostartsServices.CheckOnClick = True
        Me.mnu_AutostartsServices.Name = "mnu_AutostartsServices"
        Me.mnu_AutostartsServices.Size = New System.Drawing.Size(263, 22)
        Me.mnu_AutostartsServices.Text = "Services"
        '
        'mnu_AutostartsSystemFiles
        '
        Me.mnu_AutostartsSystemFiles.CheckOnClick = True
        Me.mnu_AutostartsSystemFiles.Name = "mnu_AutostartsSystemFiles"
        Me.mnu_AutostartsSystemFiles.Size = New System.Drawing.Size(263, 22)
        Me.mnu_AutostartsSystemFiles.Text = "System Files"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(260, 6)
        '
        'mnu_AutostartsGoto
        '
        Me.mnu_AutostartsGoto.Name = "mnu_AutostartsGoto"
        Me.mnu_AutostartsGoto.Size = New System.Drawing.Size(263, 22)
        Me.mnu_AutostartsGoto.Text = "Zum ausgewählten Eintrag wechseln"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 21)
        '
        'mnu_Autostarts
        '
        Me.mnu_Autostarts.AutoToolTip = False
        Me.mnu_Autostarts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_Autostarts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_AutostartsCopyClipboard})
        Me.mnu_Autostarts.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Autostarts.ForeColor = System.Drawing.Color.RoyalBlue
        Me.mnu_Autostarts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_Autostarts.Name = "mnu_Autostarts"
        Me.mnu_Autostarts.Size = New System.Drawing.Size(74, 18)
        Me.mnu_Autostarts.Text = "Weiteres..."
        '
        'mnu_AutostartsCopyClipboard
        '
        Me.mnu_AutostartsCopyClipboard.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_AutostartsCopyClipboard.Name = "mnu_AutostartsCopyClipboard"
        Me.mnu_AutostartsCopyClipboard.Size = New System.Drawing.Size(238, 22)
        Me.mnu_AutostartsCopyClipboard.Text = "In die Zwischenablage kopieren"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txt_StartupCommands)
        Me.Panel1.Controls.Add(Me.CHeaderStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(6, 230)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(652, 198)
        Me.Panel1.TabIndex = 14
        '
        'txt_StartupCommands
        '
        Me.txt_StartupCommands.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txt_StartupCommands.Location = New System.Drawing.Point(3, 22)
        Me.txt_StartupCommands.Multiline = True
        Me.txt_StartupCommands.Name = "txt_StartupCommands"
        Me.txt_StartupCommands.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_StartupCommands.Size = New System.Drawing.Size(645, 171)
        Me.txt_StartupCommands.TabIndex = 11
        '
        'CHeaderStrip1
        '
        Me.CHeaderStrip1.AutoSize = False
        Me.CHeaderStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CHeaderStrip1.ForeColor = System.Drawing.Color.Black
        Me.CHeaderStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CHeaderStrip1.HeaderStyle = AreaHeaderStyle.Small
        Me.CHeaderStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl_Startup, Me.ToolStripSeparator1, Me.mnu_Startup})
        Me.CHeaderStrip1.Location = New System.Drawing.Point(0, 0)
        Me.CHeaderStrip1.Name = "CHeaderStrip1"
        Me.CHeaderStrip1.Size = New System.Drawing.Size(650, 21)
        Me.CHeaderStrip1.TabIndex = 10
        '
        'tsl_Startup
        '
        Me.tsl_Startup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsl_Startup.Name = "tsl_Startup"
        Me.tsl_Startup.Size = New System.Drawing.Size(105, 18)
        Me.tsl_Startup.Text = "Startup Commands"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 21)
        '
        'mnu_Startup
        '
        Me.mnu_Startup.AutoToolTip = False
        Me.mnu_Startup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_Startup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_StartupStart, Me.mnu_StartupCopyClipboard})
        Me.mnu_Startup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Startup.ForeColor = System.Drawing.Color.RoyalBlue
        Me.mnu_Startup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_Startup.Name = "mnu_Startup"
        Me.mnu_Startup.Size = New System.Drawing.Size(74, 18)
        Me.mnu_Startup.Text = "Weiteres..."
        '
        'mnu_StartupStart
        '
        Me.mnu_StartupStart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_StartupStart.Name = "mnu_StartupStart"
        Me.mnu_StartupStart.Size = New System.Drawing.Size(238, 22)
        Me.mnu_StartupStart.Text = "Startup Commands auslesen"
        '
        'mnu_StartupCopyClipboard
        '
        Me.mnu_StartupCopyClipboard.Name = "mnu_StartupCopyClipboard"
        Me.mnu_StartupCopyClipboard.Size = New System.Drawing.Size(238, 22)
        Me.mnu_StartupCopyClipboard.Text = "In die Zwischenablage kopieren"
        '
        'head_MainMenu
        '
        Me.head_MainMenu.AutoSize = False
        Me.head_MainMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.head_MainMenu.ForeColor = System.Drawing.Color.Black
        Me.head_MainMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.head_MainMenu.HeaderStyle = AreaHeaderStyle.Small
        Me.head_MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_File, Me.mnu_Choose, Me.mnu_Language, Me.lbl_Copyright, Me.mnu_HelpMain, Me.ts_ReportProgress, Me.tsl_Sep50, Me.tsl_WatcherActive, Me.mnu_Update})
        Me.head_MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.head_MainMenu.Name = "head_MainMenu"
        Me.head_MainMenu.Size = New System.Drawing.Size(882, 21)
        Me.head_MainMenu.TabIndex = 2
        '
        'mnu_File
        '
        Me.mnu_File.AutoToolTip = False
        Me.mnu_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Print, Me.tsl_Sep9, Me.mnu_Close})
        Me.mnu_File.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_File.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_File.Name = "mnu_File"
        Me.mnu_File.Size = New System.Drawing.Size(47, 18)
        Me.mnu_File.Text = "Datei"
        '
        'mnu_Print
        '
        Me.mnu_Print.Name = "mnu_Print"
        Me.mnu_Print.Size = New System.Drawing.Size(120, 22)
        Me.mnu_Print.Text = "Drucken"
        '
        'tsl_Sep9
        '
        Me.tsl_Sep9.Name = "tsl_Sep9"
        Me.tsl_Sep9.Size = New System.Drawing.Size(117, 6)
        '
        'mnu_Close
        '
        Me.mnu_Close.Name = "mnu_Close"
        Me.mnu_Close.Size = New System.Drawing.Size(120, 22)
        Me.mnu_Close.Text = "Beenden"
        '
        'mnu_Choose
        '
        Me.mnu_Choose.AutoToolTip = False
        Me.mnu_Choose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_Choose.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Windows, Me.mnu_Mainboard, Me.mnu_Network, Me.mnu_Display, Me.mnu_DirectX, Me.mnu_Drives, Me.mnu_Others, Me.mnu_Log, Me.tsl_Sep61, Me.mnu_Serial})
        Me.mnu_Choose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Choose.Image = CType(resources.GetObject("mnu_Choose.Image"), System.Drawing.Image)
        Me.mnu_Choose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_Choose.Name = "mnu_Choose"
        Me.mnu_Choose.Size = New System.Drawing.Size(64, 18)
        Me.mnu_Choose.Text = "Auswahl"
        '
        'mnu_Windows
        '
        Me.mnu_Windows.Name = "mnu_Windows"
        Me.mnu_Windows.Size = New System.Drawing.Size(206, 22)
        Me.mnu_Windows.Tag = "nd_WindowsMain"
        Me.mnu_Windows.Text = "01. Windows"
        '
        'mnu_Mainboard
        '
        Me.mnu_Mainboard.Name = "mnu_Mainboard"
        Me.mnu_Mainboard.Size = New System.Drawing.Size(206, 22)
        Me.mnu_Mainboard.Tag = "nd_MainboardMain"
        Me.mnu_Mainboard.Text = "02. Mainboard"
        '
        'mnu_Network
        '
        Me.mnu_Network.Name = "mnu_Network"
        Me.mnu_Network.Size = New System.Drawing.Size(206, 22)
        Me.mnu_Network.Tag = "nd_Network"
        Me.mnu_Network.Text = "03. Netzwerk"
        '
        'mnu_Display
        '
        Me.mnu_Display.Name = "mnu_Display"
        Me.mnu_Display.Size = New System.Drawing.Size(206, 22)
        Me.mnu_Display.Tag = "nd_Display"
        Me.mnu_Display.Text = "04. Anzeige"
        '
        'mnu_DirectX
        '
        Me.mnu_DirectX.Name = "mnu_DirectX"
        Me.mnu_DirectX.Size = New System.Drawing.Size(206, 22)
        Me.mnu_DirectX.Tag = "nd_DXMain"
        Me.mnu_DirectX.Text = "05. Direct X"
        '
        'mnu_Drives
        '
        Me.mnu_Drives.Name = "mnu_Drives"
        Me.mnu_Drives.Size = New System.Drawing.Size(206, 22)
        Me.mnu_Drives.Tag = "nd_Drives"
        Me.mnu_Drives.Text = "06. Laufwerke"
        '
        'mnu_Others
        '
        Me.mnu_Others.Name = "mnu_Others"
        Me.mnu_Others.Size = New System.Drawing.Size(206, 22)
        Me.mnu_Others.Tag = "nd_Others"
        Me.mnu_Others.Text = "07. Sonstiges"
        '
        'mnu_Log
        '
        Me.mnu_Log.Name = "mnu_Log"
        Me.mnu_Log.Size = New System.Drawing.Size(206, 22)
        Me.mnu_Log.Tag = "nd_Log"
        Me.mnu_Log.Text = "08. Ereignisse"
        '
        'tsl_Sep61
        '
        Me.tsl_Sep61.Name = "tsl_Sep61"
        Me.tsl_Sep61.Size = New System.Drawing.Size(203, 6)
        '
        'mnu_Serial
        '
        Me.mnu_Serial.Name = "mnu_Serial"
        Me.mnu_Serial.Size = New System.Drawing.Size(206, 22)
        Me.mnu_Serial.Text = "Product ID/Seriennummer"
        '
        'mnu_Language
        '
        Me.mnu_Language.AutoToolTip = False
        Me.mnu_Language.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_Language.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Language.Image = CType(resources.GetObject("mnu_Language.Image"), System.Drawing.Image)
        Me.mnu_Language.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_Language.Name = "mnu_Language"
        Me.mnu_Language.Size = New System.Drawing.Size(61, 18)
        Me.mnu_Language.Text = "Sprache"
        '
        'lbl_Copyright
        '
        Me.lbl_Copyright.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lbl_Copyright.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Copyright.Name = "lbl_Copyright"
        Me.lbl_Copyright.Size = New System.Drawing.Size(142, 18)
        Me.lbl_Copyright.Text = "© MireVia 2006 - 2008"
        '
        'mnu_HelpMain
        '
        Me.mnu_HelpMain.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnu_HelpMain.AutoToolTip = False
        Me.mnu_HelpMain.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu_HelpMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Help, Me.tsl_Sep60, Me.mnu_About, Me.mnu_StartingPage})
        Me.mnu_HelpMain.Image = Global.GoGetHardware.My.Resources.Resources.help
        Me.mnu_HelpMain.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnu_HelpMain.Name = "mnu_HelpMain"
        Me.mnu_HelpMain.Size = New System.Drawing.Size(29, 18)
        '
        'mnu_Help
        '
        Me.mnu_Help.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Help.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnu_Help.Name = "mnu_Help"
        Me.mnu_Help.Size = New System.Drawing.Size(126, 22)
        Me.mnu_Help.Text = "Hilfe"
        '
        'tsl_Sep60
        '
        Me.tsl_Sep60.Name = "tsl_Sep60"
        Me.tsl_Sep60.Size = New System.Drawing.Size(123, 6)
        '
        'mnu_About
        '
        Me.mnu_About.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_About.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnu_About.Name = "mnu_About"
        Me.mnu_About.Size = New System.Drawing.Size(126, 22)
        Me.mnu_About.Text = "Über GGH"
        '
        'mnu_StartingPage
        '
        Me.mnu_StartingPage.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_StartingPage.Image = Global.GoGetHardware.My.Resources.Resources.house
        Me.mnu_StartingPage.Name = "mnu_StartingPage"
        Me.mnu_StartingPage.Size = New System.Drawing.Size(126, 22)
        Me.mnu_StartingPage.Text = "Startseite"
        '
        'ts_ReportProgress
        '
        Me.ts_ReportProgress.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ts_ReportProgress.AutoSize = False
        Me.ts_ReportProgress.Name = "ts_ReportProgress"
        Me.ts_ReportProgress.Size = New System.Drawing.Size(100, 16)
        Me.ts_ReportProgress.Step = 1
        Me.ts_ReportProgress.Visible = False
        '
        'tsl_Sep50
        '
        Me.tsl_Sep50.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsl_Sep50.Name = "tsl_Sep50"
        Me.tsl_Sep50.Size = New System.Drawing.Size(6, 21)
        Me.tsl_Sep50.Visible = False
        '
        'tsl_WatcherActive
        '
        Me.tsl_WatcherActive.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsl_WatcherActive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsl_WatcherActive.ForeColor = System.Drawing.Color.Red
        Me.tsl_WatcherActive.Name = "tsl_WatcherActive"
        Me.tsl_WatcherActive.Size = New System.Drawing.Size(102, 18)
        Me.tsl_WatcherActive.Text = "FWatcher ist aktiv:"
        Me.tsl_WatcherActive.Visible = False
        '
        'mnu_Update
        '
        Me.mnu_Update.AutoToolTip = False
        Me.mnu_Update.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnu_Update.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_UpdateManual})
        Me.mnu_Update.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Update.ImageTransparentColor = System.Drawing.Color.Magenta
    End Sub

#End Region

End Class
