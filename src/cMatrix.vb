' Draws a scrolling line chart of an integer value over a moving green grid. A background thread
' started in the constructor takes one sample of Value on each tick, adds it to a buffer that
' holds about one sample per two pixels of width, moves the grid offset and asks for a repaint.
' OnPaintBackground draws a lighter band between LowerRange and UpperRange, plus the two edge
' texts and the centred name. OnPaint then draws the grid, the trace and the border. The sample
' buffer is shared by the thread and OnResize, which take turns through SyncLock on it.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class cMatrix

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' This class should not have the default behaviour of an UserControl fitting to the client size, thus allowing resizing and redrawing.
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.UserPaint, True)

        ' use OnPaint but no OnPaintBackground therefore:
        ' either add code to OnPaintBackground or remove AllPaintingInWmPaint !!!!!!!!!!
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        ' In the OnPaint() routine the Back- and Foreground is drawn to an extra buffer and then copied to the screen in one pass.
        SetStyle(ControlStyles.DoubleBuffer, True)
        ' Field initializers run after MyBase.New and before this body, so m_Thread already exists
        ' here. As a background thread it does not keep the program running if Dispose never comes.
        m_Thread.IsBackground = True
        m_Thread.Start()
    End Sub

    Private m_StartThread As ThreadStart = New ThreadStart(AddressOf RefreshingThread)
    Private m_Thread As Thread = New Thread(m_StartThread)

    Private Const m_CategoryName As String = "Matrix"
    Private m_UpperText As String = "100 %"
    Private m_LowerText As String = "0 %"
    Private m_MatrixName As String = ""
    ''' <summary>
    ''' Offset in pixels by which the vertical grid lines are moved left. It steps by m_Division
    ''' each tick and wraps before reaching the grid size, so a grid of 10 gives 0, 2, 4, 6, 8, 0.
    ''' </summary>
    Private m_Mover As Integer = 0
    Private m_StopThread As Boolean = False
    Private m_Value As Integer = 0
    ''' <summary>
    ''' Samples in time order, with the oldest at index 0. Each sample is drawn m_Division pixels to
    ''' the right of the one before it.
    ''' </summary>
    Private m_Values As ArrayList = New ArrayList
    Private m_Minimum As Integer = 0
    Private m_Maximum As Integer = 100
    ''' <summary>
    ''' The range setters keep Minimum &lt;= LowerRange &lt;= UpperRange &lt;= Maximum by clamping
    ''' each new value against its neighbours.
    ''' </summary>
    Private m_Lower As Integer = 75
    Private m_Upper As Integer = 100

    ''' <summary>
    ''' Each member's value is the pause in milliseconds that RefreshingThread passes to
    ''' Thread.Sleep between samples.
    ''' </summary>
    Public Enum Refreshing
        Faster = 20
        Fast = 100
        Normal = 500
        Slow = 1000
    End Enum
    Private m_Refreshing As Refreshing = Refreshing.Slow
    ''' <summary>
    ''' Horizontal pixels per sample, and also how far the grid moves on each tick, so the grid and
    ''' the trace scroll at the same speed.
    ''' </summary>
    Private Const m_Division As Integer = 2
    Private m_GridSize As Integer = 10

    <Description("Enthält die Aktualisierungszeit"), Category(m_CategoryName)> Public Property RefreshingTime() As Refreshing
        Get
            Return m_Refreshing
        End Get
        Set(ByVal Value As Refreshing)
            m_Refreshing = Value
        End Set
    End Property
    <Description("Enthält den Abstand des Grids"), Category(m_CategoryName)> Public Property Grid() As Integer
        Get
            Return m_GridSize
        End Get
        Set(ByVal Value As Integer)
            ' Zero or negative sizes are ignored, so the grid step stays positive for the loops in
            ' OnPaint.
            If Value > 0 Then m_GridSize = Value
        End Set
    End Property
    <Description("Enthält den anzuzeigenden Wert"), Category(m_CategoryName)> Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal Value As Integer)
            ' Clamps into [Minimum, Maximum]. With the defaults, setting 150 stores 100. No
            ' repaint is requested here because the thread picks up the value on its next tick.
            If Value > m_Maximum Then
                m_Value = m_Maximum
            ElseIf Value < m_Minimum Then
                m_Value = m_Minimum
            Else
                m_Value = Value
            End If
        End Set
    End Property
    <Description("Enthält das Minimum"), Category(m_CategoryName)> Public Property Minimum() As Integer
        Get
            Return m_Minimum
        End Get
        Set(ByVal Value As Integer)
            ' Minimum may not rise above LowerRange. With LowerRange 75, setting 80 stores 75.
            If Value > m_Lower Then
                m_Minimum = m_Lower
            Else
                m_Minimum = Value
            End If
            Invalidate()
        End Set
    End Property
    <Description("Enthält das Maximum"), Category(m_CategoryName)> Public Property Maximum() As Integer
        Get
            Return m_Maximum
        End Get
        Set(ByVal Value As Integer)
            ' Maximum may not drop below UpperRange. With UpperRange 100, setting 90 stores 100.
            If Value < m_Upper Then
                m_Maximum = m_Upper
            Else
                m_Maximum = Value
            End If
            Invalidate()
        End Set
    End Property
    <Description("Enthält den oberen kritischen Bereich"), Category(m_CategoryName)> Public Property UpperRange() As Integer
        Get
            Return m_Upper
        End Get
        Set(ByVal Value As Integer)
            ' Clamped into [LowerRange, Maximum].
            If Value > m_Maximum Then
                m_Upper = m_Maximum
            ElseIf Value < m_Lower Then
                m_Upper = m_Lower
            Else
                m_Upper = Value
            End If
            Invalidate()
        End Set
    End Property
    <Description("Enthält den unteren kritischen Bereich"), Category(m_CategoryName)> Public Property LowerRange() As Integer
        Get
            Return m_Lower
        End Get
        Set(ByVal Value As Integer)
            ' Clamped into [Minimum, UpperRange].
            If Value > m_Upper Then
                m_Lower = m_Upper
            ElseIf Value < m_Minimum Then
                m_Lower = m_Minimum
            Else
                m_Lower = Value
            End If
            Invalidate()
        End Set
    End Property
    <Description("Definiert die obere Grid-Anzeige"), Category(m_CategoryName)> Public Property UpperText() As String
        Get
            Return m_UpperText
        End Get
        Set(ByVal Value As String)
            m_UpperText = Value
            Invalidate()
        End Set
    End Property
    <Description("Definiert die untere Grid-Anzeige"), Category(m_CategoryName)> Public Property LowerText() As String
        Get
            Return m_LowerText
        End Get
        Set(ByVal Value As String)
            m_LowerText = Value
            Invalidate()
        End Set
    End Property
    <Description("Definiert die obere Grid-Anzeige"), Category(m_CategoryName)> Public Property MatrixName() As String
        Get
            Return m_MatrixName
        End Get
        Set(ByVal Value As String)
            m_MatrixName = Value
            Invalidate()
        End Set
    End Property

    Public Sub RefreshingThread()
        ' Ends once Dispose sets m_StopThread. The flag is checked only once per tick.
        Do Until m_StopThread = True
            If m_Mover >= m_GridSize - m_Division Then
                m_Mover = 0
            Else
                m_Mover = m_Mover + m_Division
            End If
            ' The buffer fills up to Width / 2 samples. After that the oldest sample is dropped
            ' and the newest goes at the end. A width of 200 holds 100 samples. The lock keeps
            ' OnResize from trimming the buffer while it is shifted.
            SyncLock m_Values
                ' The `/` operator gives a Double here, so an odd width such as 201 gives a limit
                ' of 100.5 and lets the buffer hold 101 samples.
                If m_Values.Count < Width / m_Division Then
                    m_Values.Add(m_Value)
                Else
                    Dim i As Integer
                    ' Moves every sample one slot toward the front, dropping the oldest, so the
                    ' last slot can take the new value.
                    For i = 0 To m_Values.Count - 2
                        m_Values.Item(i) = m_Values.Item(i + 1)
                    Next
                    Try
                        m_Values.Item(m_Values.Count - 1) = m_Value
                    Catch e As Exception
                    End Try
                End If
            End SyncLock
            Invalidate()
            ' The Refreshing value widens to Integer milliseconds for the pause.
            Thread.Sleep(m_Refreshing)
        Loop
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        '
        ' Zeichnen eines Layers aus dem Hintergrund
        '

        Dim i As Integer
        ' Horizontal lines are spaced every m_GridSize pixels. With a height of 100 and a grid of
        ' 10, CInt gives 10 lines at y = 10, 20, … 100.
        For i = 1 To CInt(Height / m_GridSize)
            e.Graphics.DrawLine(Pens.DarkGreen, 0, i * m_GridSize, Width, i * m_GridSize)
        Next
        Dim j As Integer
        For j = 1 To CInt(Width / m_GridSize)
            ' Subtracting m_Mover moves every vertical line left as the offset grows, which makes
            ' the grid seem to scroll along with the trace.
            e.Graphics.DrawLine(Pens.DarkGreen, j * m_GridSize - m_Mover, 0, j * m_GridSize - m_Mover, Height)
        Next
        Dim k As Integer
        ' Each segment joins sample k-1 to sample k, and the newest sample ends at x = Width - 2.
        ' y is Height*(Maximum - v)/(Maximum - Minimum), so with a height of 100 and a range of
        ' 0..100 a value of 75 sits at y = 25 and larger values sit higher.
        For k = 1 To (m_Values.Count - 1)
            e.Graphics.DrawLine(Pens.Yellow, Width - m_Division * (m_Values.Count - k), CInt(Height * (Maximum - CInt(m_Values(k))) / (Maximum - Minimum)), Width - m_Division * (m_Values.Count - k + 1), CInt(Height * (Maximum - CInt(m_Values(k - 1))) / (Maximum - Minimum)))
        Next
        ' The border is drawn last so that grid and trace lines cannot cover it.
        ControlPaint.DrawBorder3D(e.Graphics, 0, 0, Width, Height, Border3DStyle.Flat)
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent)
        '
        ' Zeichnen des Hintergrundes
        '
        Dim BandBrush As SolidBrush = New SolidBrush(Color.FromArgb(64, Color.White))
        ' The band's top is (Maximum - UpperRange)/(Maximum - Minimum)*Height and its height is
        ' the range span scaled the same way. With the defaults it runs from y = 0 to y = 25, the
        ' top quarter of the control.
        Dim BandRect As Rectangle = New Rectangle(0, CInt((Maximum - UpperRange) / (Maximum - Minimum) * Height), Width, CInt((UpperRange - LowerRange) / (Maximum - Minimum) * Height))
        pevent.Graphics.FillRectangle(BandBrush, BandRect)
        BandBrush.Dispose()
        ' The upper text goes at the top-left corner and the lower text one font height above the
        ' bottom edge, matching the Maximum and Minimum ends of the scale.
        pevent.Graphics.DrawString(m_UpperText.ToString, Me.Font, Brushes.Green, 0, 1)
        pevent.Graphics.DrawString(m_LowerText.ToString, Me.Font, Brushes.Green, 0, Me.Height - Me.Font.Height - 1)
        ' A 24-point font of the same family is measured so the name can be centred horizontally,
        ' and it is disposed once drawn.
        Dim NameFont As Font = New Font(Me.Font.Name, 24)
        Dim NameWidth As Single = pevent.Graphics.MeasureString(m_MatrixName.ToString, NameFont).Width
        pevent.Graphics.DrawString(m_MatrixName.ToString, NameFont, Brushes.RoyalBlue, CSng(Me.Width / 2 - NameWidth / 2), CSng(Me.Height / 2 - Me.Font.Height))
        NameFont.Dispose()
    End Sub

    Protected Overrides ReadOnly Property DefaultSize() As System.Drawing.Size
        Get
            ' At this default width of 200 the buffer holds 100 samples.
            Return New Size(200, 100)
        End Get
    End Property
 
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        SyncLock m_Values
            ' When the control narrows, the oldest samples are cut so the buffer fits the new
            ' width. Going from a width of 200 to 100 removes the first 50 of 100 samples. The
            ' lock keeps this from running while the thread is shifting the buffer.
            If m_Values.Count > Width / m_Division Then
                m_Values.RemoveRange(0, m_Values.Count - CInt(Width / m_Division))
            End If
        End SyncLock
    End Sub

End Class
