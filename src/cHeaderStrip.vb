''' <summary>
''' The header bar of each tab: a ToolStrip whose HeaderStyle sets its height and font.
''' </summary>
Public Class cHeaderStrip
    Inherits ToolStrip

    Private m_HeaderStyle As AreaHeaderStyle = AreaHeaderStyle.Large

    Public Sub New()
        MyBase.New()
        Me.GripStyle = ToolStripGripStyle.Hidden
        SetHeaderStyle()
    End Sub

    Public Property HeaderStyle() As AreaHeaderStyle
        Get
            Return m_HeaderStyle
        End Get
        Set(ByVal value As AreaHeaderStyle)
            m_HeaderStyle = value
            SetHeaderStyle()
        End Set
    End Property

    Private Sub SetHeaderStyle()
        If m_HeaderStyle = AreaHeaderStyle.Large Then
            Me.Font = New Font("Arial", 12, FontStyle.Bold)
        Else
            Me.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        End If
    End Sub

End Class
