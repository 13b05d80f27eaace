' Holds a read-only value and display name pair and shows both as one string: value "12" and name
' "Disk" display as "12 - Disk".
Imports System.Drawing
Public Class NameValue
    Private m_Value As String
    Private m_Name As String
    Sub New(ByVal Value As String, ByVal Name As String, Optional ByVal Icon As Icon = Nothing)
        m_Value = Value
        m_Name = Name
    End Sub

    Public ReadOnly Property Value() As String
        Get
            Return m_Value
        End Get
    End Property
    Public ReadOnly Property Name() As String
        Get
            Return m_Name
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return Value & " - " & Name
    End Function
End Class
