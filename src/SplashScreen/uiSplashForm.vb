Namespace SplashScreen
  Public Class uiSplashForm
    Inherits Form
    Implements ISplashForm

    Public Sub New()
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Sets the label directly, so it must be called on the thread that created the form.
    ''' </summary>
    Public Sub SetStatusInfo(ByVal NewStatusInfo As String) Implements ISplashForm.SetStatusInfo
      Me.lbl_Statusinfo.Text = NewStatusInfo
    End Sub

  End Class
End Namespace
