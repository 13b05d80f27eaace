Namespace SplashScreen
Partial Class uiSplashForm
#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Friend WithEvents lbl_Selladex As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents lbl_Statusinfo As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.lbl_Statusinfo = New System.Windows.Forms.Label()
        Me.lbl_Selladex = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Statusinfo
        '
        Me.lbl_Statusinfo.AutoSize = True
        Me.lbl_Statusinfo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Statusinfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Statusinfo.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbl_Statusinfo.Location = New System.Drawing.Point(3, 36)
        Me.lbl_Statusinfo.Name = "lbl_Statusinfo"
        Me.lbl_Statusinfo.Size = New System.Drawing.Size(16, 13)
        Me.lbl_Statusinfo.TabIndex = 0
        Me.lbl_Statusinfo.Text = "..."
        '
        'lbl_Selladex
        '
        Me.lbl_Selladex.AutoSize = True
        Me.lbl_Selladex.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Selladex.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Selladex.Location = New System.Drawing.Point(291, 36)
        Me.lbl_Selladex.Name = "lbl_Selladex"
        Me.lbl_Selladex.Size = New System.Drawing.Size(142, 13)
        Me.lbl_Selladex.TabIndex = 10
        Me.lbl_Selladex.Text = "© Example Author 2006 - 2008"
        Me.lbl_Selladex.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = Global.GoGetHardware.My.Resources.Resources.ggh11
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl_Statusinfo)
        Me.Panel1.Controls.Add(Me.lbl_Selladex)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(445, 58)
        Me.Panel1.TabIndex = 11
        '
        'uiSplashForm
        '
        Me.ClientSize = New System.Drawing.Size(445, 58)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "uiSplashForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
End Namespace
