' A contract through which splash forms receive replacement status text.
Namespace SplashScreen
    Public Interface ISplashForm

        Sub SetStatusInfo(ByVal NewStatusInfo As String)

    End Interface
End Namespace
