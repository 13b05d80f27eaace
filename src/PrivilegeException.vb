Imports Microsoft.Win32

''' <summary>
''' Exception type that adds no members of its own and carries only an optional message.
''' </summary>
Public Class PrivilegeException : Inherits Exception

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

End Class
