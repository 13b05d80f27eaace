Namespace SplashScreen
    ''' <summary>
    ''' Shows the splash form on a thread of its own, so that it keeps painting while the main
    ''' form is built. Status and Close are handed to that thread.
    ''' </summary>
    Public Class Splasher

        ''' <summary>
        ''' Show waits on m_Ready until the splash thread signals. Show resets it first, because
        ''' Close clears m_SplashThread so that Show can run again, and the event would otherwise
        ''' still be set from the last splash.
        ''' </summary>
        Private Shared m_SplashForm As Form
        Private Shared m_FormType As Type
        Private Shared m_SplashThread As Threading.Thread
        Private Shared m_Ready As New Threading.ManualResetEvent(False)

        Public Shared Sub Show(ByVal FormType As Type)
            If m_SplashThread IsNot Nothing Then Exit Sub
            m_FormType = FormType
            m_Ready.Reset()
            m_SplashThread = New Threading.Thread(AddressOf ShowThread)
            m_SplashThread.IsBackground = True
            ' The message loop that Application.Run starts for the form needs a single-threaded
            ' apartment.
            m_SplashThread.SetApartmentState(Threading.ApartmentState.STA)
            m_SplashThread.Start()
            m_Ready.WaitOne()
        End Sub

        Private Shared Sub ShowThread()
            m_SplashForm = CType(Activator.CreateInstance(m_FormType), Form)
            ' The event is set only once the form has a handle, because Status and Close call
            ' Invoke, which needs that handle.
            AddHandler m_SplashForm.HandleCreated, Sub() m_Ready.Set()
            Application.Run(m_SplashForm)
            m_Ready.Set()
        End Sub

        Public Shared WriteOnly Property Status() As String
            Set(ByVal value As String)
                ' A status sent before the handle exists, after Close, or to a form that lacks
                ' ISplashForm is dropped without an error.
                If m_SplashForm Is Nothing OrElse Not m_SplashForm.IsHandleCreated Then Exit Property
                Dim Splash As ISplashForm = TryCast(m_SplashForm, ISplashForm)
                If Splash Is Nothing Then Exit Property
                ' Invoke runs SetStatusInfo on the splash thread and blocks the caller until it
                ' returns.
                m_SplashForm.Invoke(New Action(Of String)(AddressOf Splash.SetStatusInfo), value)
            End Set
        End Property

        Public Shared Sub Close()
            If m_SplashForm IsNot Nothing AndAlso m_SplashForm.IsHandleCreated Then
                m_SplashForm.Invoke(New MethodInvoker(AddressOf m_SplashForm.Close))
            End If
            ' Both fields are cleared even when the form had no handle, so the next Show starts a
            ' fresh thread.
            m_SplashForm = Nothing
            m_SplashThread = Nothing
        End Sub

    End Class
End Namespace
