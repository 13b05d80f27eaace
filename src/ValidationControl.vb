''' <summary>
''' Holds one entry to be validated: an object reference to the control, the name to show for it, an
''' error message, and a Validate flag that starts as True. Every member is a plain get/set over its
''' own private field, so the class checks nothing itself and leaves all validation to whatever code
''' reads these values.
''' </summary>
Public Class ValidationControl
    Private m_Control As Object
    Private m_Displayname As String
    Private m_Errormessage As String
    '###########################################################
    Private m_Validate As Boolean = True
    '###########################################################

    Public Property Validate() As Boolean
        Get
            Return m_Validate
        End Get
        Set(ByVal Value As Boolean)
            m_Validate = Value
        End Set
    End Property
    Public Property ControlObj() As Object
        Get
            Return m_Control
        End Get
        Set(ByVal Value As Object)
            m_Control = Value
        End Set
    End Property
    Public Property DisplayName() As String
        Get
            Return m_Displayname
        End Get
        Set(ByVal Value As String)
            m_Displayname = Value
        End Set
    End Property
    Public Property ErrorMessage() As String
        Get
            Return m_Errormessage
        End Get
        Set(ByVal Value As String)
            m_Errormessage = Value
        End Set
    End Property
End Class
