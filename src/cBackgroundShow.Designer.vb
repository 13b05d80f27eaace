<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cBackgroundShow
  Inherits System.Windows.Forms.UserControl

  'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Wird vom Windows Form-Designer benötigt.
  Private components As System.ComponentModel.IContainer

  'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
  'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
  'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.pan_InfoColor = New System.Windows.Forms.Panel
    Me.PictureBox3 = New System.Windows.Forms.PictureBox
    Me.PictureBox2 = New System.Windows.Forms.PictureBox
    Me.pan_InfoColor.SuspendLayout()
    CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'pan_InfoColor
    '
    Me.pan_InfoColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.pan_InfoColor.Controls.Add(Me.PictureBox3)
    Me.pan_InfoColor.Controls.Add(Me.PictureBox2)
    Me.pan_InfoColor.Cursor = System.Windows.Forms.Cursors.Default
    Me.pan_InfoColor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pan_InfoColor.Location = New System.Drawing.Point(0, 0)
    Me.pan_InfoColor.Name = "pan_InfoColor"
    Me.pan_InfoColor.Size = New System.Drawing.Size(185, 63)
    Me.pan_InfoColor.TabIndex = 70
    '
    'PictureBox3
    '
    Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
    Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
    Me.PictureBox3.Image = My.Resources.Resources.font_go
    Me.PictureBox3.Location = New System.Drawing.Point(156, 34)
    Me.PictureBox3.Name = "PictureBox3"
    Me.PictureBox3.Size = New System.Drawing.Size(24, 23)
    Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
    Me.PictureBox3.TabIndex = 25
    Me.PictureBox3.TabStop = False
    '
    'PictureBox2
    '
    Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
    Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
    Me.PictureBox2.Image = My.Resources.Resources.palette
    Me.PictureBox2.Location = New System.Drawing.Point(156, 5)
    Me.PictureBox2.Name = "PictureBox2"
    Me.PictureBox2.Padding = New System.Windows.Forms.Padding(2)
    Me.PictureBox2.Size = New System.Drawing.Size(24, 23)
    Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
    Me.PictureBox2.TabIndex = 24
    Me.PictureBox2.TabStop = False
    '
    'cBackgroundShow
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Transparent
    Me.Controls.Add(Me.pan_InfoColor)
    Me.Name = "cBackgroundShow"
    Me.Size = New System.Drawing.Size(185, 63)
    Me.pan_InfoColor.ResumeLayout(False)
    CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents pan_InfoColor As System.Windows.Forms.Panel
  Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
  Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

End Class
