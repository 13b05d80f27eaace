' Shows a small always-on-top panel of system information text in the lower-right corner of the
' primary screen's working area. Load gathers the fixed values once through cMain and sizes the
' form to the widest label-plus-value line and the row count. It then places the form and keeps
' one Graphics from CreateGraphics that every timer tick reuses. Each tick refreshes memory,
' uptime, process count and IP addresses, clears to TransparencyKey and repaints the rows from the
' top. Measuring and drawing both read DeskFont and m_Translate, so both need values before Load
' runs.
Imports System.Management
Imports System.Drawing.Brushes
Public Class uiDesk

#Region " ---Private Declarations--- "
    Private m_OsVersion As String = String.Empty
    Private m_AvailableMemory As String = String.Empty
    Private m_SystemUpTime As String = String.Empty
    Private m_UserName As String = String.Empty
    Private m_MachineName As String = String.Empty
    Private m_LogicalDrives As String = String.Empty
    Private m_NumberProcess As String = String.Empty
    Private m_DeskColor As Color
    Private m_DeskFont As Font
    Private m_ShowUser As Boolean
    Private m_FreeDisk As Boolean
    ''' <summary>
    ''' Created once in Load, reused by every DrawRoutine call and disposed in FormClosing.
    ''' </summary>
    Private m_Graphics As Graphics
    ''' <summary>
    ''' Filled from cMain in Load; only its upper bound is read here, to add rows to the form
    ''' height.
    ''' </summary>
    Private m_strDriveSpaceOutputString() As String
    ''' <summary>
    ''' Accumulates across calls rather than being reset, so MeasureFormHeight gives the intended
    ''' height only on its first run.
    ''' </summary>
    Private m_Height As Long = 0
    ''' <summary>
    ''' Scratch holder for the most recently measured line width while the form width is grown.
    ''' </summary>
    Private m_CurrentWidth As Long = 0

    Private m_Translate As cGetControls

    Private Declare Ansi Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As Integer
#End Region
    ''' <summary>
    ''' Each tick repaints with freshly read live values through the shared Graphics.
    ''' </summary>
    Private Sub m_DeskTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_DeskTimer.Tick
        DrawRoutine()
    End Sub

    Private Sub uiDesk_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops the ticks so nothing is drawn on a form that is closing, then frees its Graphics.
        m_DeskTimer.Enabled = False
        m_Graphics.Dispose()
    End Sub

    Public Property DeskColor() As Color
        Get
            Return m_DeskColor
        End Get
        Set(ByVal Value As Color)
            m_DeskColor = Value
        End Set
    End Property
    Public Property DeskFont() As Font
        Get
            Return m_DeskFont
        End Get
        Set(ByVal Value As Font)
            m_DeskFont = Value
        End Set
    End Property
    Public Property ShowUser() As Boolean
        Get
            Return m_ShowUser
        End Get
        Set(ByVal Value As Boolean)
            m_ShowUser = Value
        End Set
    End Property
    Public Property FreeDisk() As Boolean
        Get
            Return m_FreeDisk
        End Get
        Set(ByVal Value As Boolean)
            m_FreeDisk = Value
        End Set
    End Property

    Private Sub uiDesk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        m_DeskTimer.Enabled = True
        m_strDriveSpaceOutputString = cMain.GetFreeDriveSpace
        m_OsVersion = cMain.GetWinVerString
        m_UserName = cMain.GetUserName
        m_MachineName = cMain.GetComputerName
        m_LogicalDrives = cMain.GetLogicalDrives
        m_NumberProcess = cMain.GetProcessCount
        m_SystemUpTime = cMain.GetWindowsUpTime()

        ' Both measurements need the fixed strings gathered above; height is measured before
        ' width.
        MeasureFormHeight()
        MeasureFormWidth()
        ' Anchors the form to the bottom-right: a working area 1920 wide with a 300-wide form
        ' gives a left edge of 1620.
        Dim FormLeft As Integer = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        Dim FormTop As Integer = Screen.PrimaryScreen.WorkingArea.Height - Me.Height

        With Me
            Me.Location = New Point(FormLeft, FormTop)
            Me.TopMost = True
            Me.m_Graphics = Me.CreateGraphics
            DrawRoutine()
        End With
    End Sub
    Private Sub MeasureFormWidth()
        Dim localGraphic As Graphics = Me.CreateGraphics

        With Me
            ' Each label-plus-value line is measured and the width only grows. Widths of 180, 250
            ' and 210 leave the form 250 wide, before the margin added below. A form already wider
            ' than every line keeps its width.
            m_CurrentWidth = localGraphic.MeasureString(m_Translate.Read_ResX("DeskOS") & m_OsVersion, Me.DeskFont).ToSize.Width
            If .Width < m_CurrentWidth Then
                .Width = m_CurrentWidth
            End If
            m_CurrentWidth = localGraphic.MeasureString(m_Translate.Read_ResX("DeskUserName") & m_UserName, Me.DeskFont).ToSize.Width
            If .Width < m_CurrentWidth Then
                .Width = m_CurrentWidth
            End If
            m_CurrentWidth = localGraphic.MeasureString(m_Translate.Read_ResX("DeskPCName") & m_MachineName, Me.DeskFont).ToSize.Width
            If .Width < m_CurrentWidth Then
                .Width = m_CurrentWidth
            End If
            m_CurrentWidth = localGraphic.MeasureString(m_Translate.Read_ResX("DeskDrives") & m_LogicalDrives, Me.DeskFont).ToSize.Width
            If .Width < m_CurrentWidth Then
                .Width = m_CurrentWidth
            End If
            m_CurrentWidth = localGraphic.MeasureString(m_Translate.Read_ResX("DeskUptime") & m_SystemUpTime, Me.DeskFont).ToSize.Width
            If .Width < m_CurrentWidth Then
                .Width = m_CurrentWidth
            End If
            m_CurrentWidth = localGraphic.MeasureString(m_Translate.Read_ResX("DeskProcesses") & m_NumberProcess, Me.DeskFont).ToSize.Width
            If .Width < m_CurrentWidth Then
                .Width = m_CurrentWidth
            End If

            ' Adds a fixed 50-pixel margin after the widest line.
            .Width = .Width + 50
        End With
        localGraphic.Dispose()
    End Sub

    Private Sub MeasureFormHeight()
        Dim RowHeight As Long = 0

        Dim localGraphic As Graphics = Me.CreateGraphics
        If localGraphic Is Nothing Then Exit Sub

        ' Rows are the measured height of sample text plus 5 pixels. Seven fixed rows follow; a
        ' text height of 15 gives 20 per row and 140 in total.
        RowHeight = localGraphic.MeasureString("Test", Me.DeskFont).ToSize.Height + 5
        m_Height = m_Height + RowHeight
        m_Height = m_Height + RowHeight
        m_Height = m_Height + RowHeight
        m_Height = m_Height + RowHeight
        m_Height = m_Height + RowHeight
        m_Height = m_Height + RowHeight
        m_Height = m_Height + RowHeight

        If m_FreeDisk = True Then
            Dim iUpper As Integer = m_strDriveSpaceOutputString.GetUpperBound(0)
            ' Adds one row per element after the first. Three drive strings (upper bound 2) add
            ' two rows, so 140 becomes 180.
            For i As Integer = 1 To iUpper
                m_Height = m_Height + RowHeight
            Next
        End If
        Me.Height = m_Height
        localGraphic.Dispose()
    End Sub

    Private Sub DrawRoutine()
        ' Rows are spaced by DeskFont.Height, and Y counts rows from 0. With a height of 15, the
        ' fourth row is drawn at y = 45.
        Dim ForeBrush As SolidBrush, Y As Integer, RowHeight As Long = DeskFont.Height

        ForeBrush = New SolidBrush(m_DeskColor)

        Dim ArrIP As ArrayList

        '-------------------------------------------------------
        '-- Get Available Memory
        '-------------------------------------------------------
        m_AvailableMemory = cCounters.m_PerfMemory.NextValue
        m_SystemUpTime = cMain.GetWindowsUpTime()
        m_NumberProcess = cMain.GetProcessCount()
        ArrIP = cMain.GetIP()

        ' Nothing is drawn until Load has created the shared Graphics.
        If m_Graphics IsNot Nothing Then

            '-------------------------------------------------------
            '-- Clear old text
            '-------------------------------------------------------
            m_Graphics.Clear(Me.TransparencyKey)

            '-------------------------------------------------------
            '-- Add Text
            '-------------------------------------------------------
            m_Graphics.DrawString(m_Translate.Read_ResX("DeskOS") & m_OsVersion, DeskFont, ForeBrush, 0, Y * RowHeight) : Y += 1
            ' The performance counter value is shown with " MB" appended.
            m_Graphics.DrawString(m_Translate.Read_ResX("DeskAvailableMemory") & m_AvailableMemory & " MB", DeskFont, ForeBrush, 0, Y * RowHeight) : Y += 1
            m_Graphics.DrawString(m_Translate.Read_ResX("DeskUptime") & m_SystemUpTime, DeskFont, ForeBrush, 0, Y * RowHeight) : Y += 1

            ' The user and machine rows appear only when ShowUser is set, and each one skipped
            ' moves every later row up by one.
            If ShowUser = True Then
                m_Graphics.DrawString(m_Translate.Read_ResX("DeskUserName") & m_UserName, DeskFont, ForeBrush, 0, Y * RowHeight) : Y += 1
            End If

            If ShowUser = True Then
                m_Graphics.DrawString(m_Translate.Read_ResX("DeskPCName") & m_MachineName, DeskFont, ForeBrush, 0, Y * RowHeight) : Y += 1
            End If

            m_Graphics.DrawString(m_Translate.Read_ResX("DeskDrives") & m_LogicalDrives, DeskFont, ForeBrush, 0, Y * RowHeight) : Y += 1
            m_Graphics.DrawString(m_Translate.Read_ResX("DeskProcesses") & m_NumberProcess, DeskFont, ForeBrush, 0, Y * RowHeight) : Y += 1

            ' Each IP address gets its own row. Any exception here is caught, so the rows already
            ' drawn stay and the tick finishes normally.
            Try
                For intCounter As Integer = 0 To ArrIP.Count - 1
                    m_Graphics.DrawString(m_Translate.Read_ResX("DeskIP") & ArrIP(intCounter).ToString, DeskFont, ForeBrush, 0, Y * RowHeight) : Y += 1
                Next
            Catch ex As Exception

            End Try
        End If
        ' A new brush is made on every call and released here.
        ForeBrush.Dispose()
    End Sub
    Public Sub New(ByVal Language As cGetControls)
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
        ' Supplies the label text read through Read_ResX in Load and on every tick.
        m_Translate = Language
    End Sub
End Class
