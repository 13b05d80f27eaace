' A user control that previews a text in a chosen font and color over the desktop background. The
' panel's paint handler has Windows paint the desktop into the panel, then centers the text on
' top. Each of the three properties stores its value and invalidates the control, so the preview
' repaints. Two picture boxes open color and font dialogs, and their results go back through those
' properties.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Drawing.Drawing2D

Public Class cBackgroundShow

  ''' <summary>
  ''' A Win32 call that fills the given device context with the desktop pattern or wallpaper.
  ''' </summary>
  Private Declare Auto Function PaintDesktop Lib "user32.dll" ( _
                  ByVal HDC As IntPtr) As Boolean

  Private m_Color As Color
  Private m_Font As Font
  Private m_Text As String

  Private dlg_ColorDialog As ColorDialog
  Private dlg_FontDialog As FontDialog

  Private Sub pan_InfoColor_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pan_InfoColor.Paint
    Dim hdcDesktop As IntPtr
    Dim strSize As SizeF
    Dim ptDrawText As Point
    ' The text is measured before GetHdc, because the Graphics object cannot be used while its
    ' device context handle is held.
    strSize = GetStringSizeF(e, m_Text)
    hdcDesktop = e.Graphics.GetHdc
    ' Centering example: a panel 200 wide and text 80 wide give X = 100 - 40 = 60. CInt rounds any
    ' fractional half-difference.
    ptDrawText.X = CInt((pan_InfoColor.Width / 2) - (strSize.Width / 2))
    ptDrawText.Y = CInt((pan_InfoColor.Height / 2) - (strSize.Height / 2))
    PaintDesktop(hdcDesktop)
    ' The handle must be released before TextRenderer draws through e.Graphics, so the text lands
    ' on top of the painted desktop.
    e.Graphics.ReleaseHdc(hdcDesktop)
    System.Windows.Forms.TextRenderer.DrawText(e.Graphics, Me.SetText, Me.SetFont, ptDrawText, Me.SetColor)
  End Sub


  Private Function GetStringSizeF(ByVal e As PaintEventArgs, ByVal Text As String) As SizeF
    Return e.Graphics.MeasureString(Text, Me.SetFont)
  End Function

  <Category("Einstellungen"), Description("Setzt die Schriftart.")> _
  Public Property SetFont() As Font
    Get
      Return m_Font
    End Get
    Set(ByVal Value As Font)
      m_Font = Value
      ' Invalidate(True) also invalidates child controls, so the preview panel repaints with the
      ' new font.
      Me.Invalidate(True)
    End Set
  End Property

  <Category("Einstellungen"), Description("Setzt die Farbe.")> _
  Public Property SetColor() As Color
    Get
      Return m_Color
    End Get
    Set(ByVal Value As Color)
      m_Color = Value
      Me.Invalidate(True)
    End Set
  End Property

  <Category("Einstellungen"), Description("Setzt den anzuzeigenden Text.")> _
  Public Property SetText() As String
    Get
      Return m_Text
    End Get
    Set(ByVal Value As String)
      m_Text = Value
      Me.Invalidate(True)
    End Set
  End Property

  Public Sub New()
    InitializeComponent()
    ' These go through the property setters, so each assignment also invalidates the control.
    Me.SetFont = New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Pixel)
    Me.SetColor = Color.Black
    Me.SetText = "Farb Test"

    Me.SetStyle(ControlStyles.DoubleBuffer, True)
    Me.SetStyle(ControlStyles.ResizeRedraw, True)
  End Sub

  Private Sub cBackgroundShow_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    Me.Invalidate()
  End Sub

  Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
    Me.dlg_ColorDialog = New ColorDialog
    With Me.dlg_ColorDialog
      .Color = Me.SetColor
      ' The dialog result is not checked. On Cancel, .Color still holds the value assigned just
      ' before, so the color stays unchanged.
      .ShowDialog()
      Me.SetColor = .Color
      pan_InfoColor.Invalidate()
    End With
    ' A new dialog is created on each click and disposed of once its value has been copied.
    Me.dlg_ColorDialog.Dispose()
  End Sub

  Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
    Me.dlg_FontDialog = New FontDialog
    With Me.dlg_FontDialog
      .Font = Me.SetFont
      ' As with the color dialog, Cancel leaves .Font at the current font, so assigning it back
      ' changes nothing.
      .ShowDialog()
      Me.SetFont = .Font
      pan_InfoColor.Invalidate()
    End With
    Me.dlg_FontDialog.Dispose()
  End Sub
End Class
