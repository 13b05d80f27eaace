''' <summary>
''' An ErrorProvider that checks the registered controls together: each ValidationControl in
''' Controls is valid when its text is not empty and holds no character a file name can't hold.
''' Invalid controls get the error icon with the summary message.
''' </summary>
Public Class cErrorProviderExtended
    Inherits ErrorProvider

    Private m_SummaryMessage As String = ""
    Private m_Controls As New ValidationControlCollection
    Private Const InvalidFileNameChars As String = "\/:*?""<>|"

    Public Property SummaryMessage() As String
        Get
            Return m_SummaryMessage
        End Get
        Set(ByVal value As String)
            m_SummaryMessage = value
        End Set
    End Property

    Public ReadOnly Property Controls() As ValidationControlCollection
        Get
            Return m_Controls
        End Get
    End Property

    ''' <summary>True when every registered control is valid.</summary>
    Public Function CheckAndShowSummaryErrorMessage() As Boolean
        Dim Valid As Boolean = True
        For Each Item As ValidationControl In m_Controls
            Dim Text As String = CStr(Item.ControlObj.Text)
            If Item.Validate AndAlso (Text.Trim = "" OrElse Text.IndexOfAny(InvalidFileNameChars.ToCharArray) >= 0) Then
                Me.SetError(Item.ControlObj, m_SummaryMessage & vbNewLine & Item.DisplayName & ": " & Item.ErrorMessage)
                Valid = False
            Else
                Me.SetError(Item.ControlObj, "")
            End If
        Next
        Return Valid
    End Function

    Public Class ValidationControlCollection
        Inherits List(Of ValidationControl)

        Public Overloads Sub Add(ByVal Control As Object, ByVal ErrorMessage As String)
            Dim Item As New ValidationControl
            Item.ControlObj = Control
            Item.DisplayName = CStr(Control.Name)
            Item.ErrorMessage = ErrorMessage
            Me.Add(Item)
        End Sub
    End Class

End Class
