Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Test helpers: the main window as the program builds it, and its private members.</summary>
Public Module Helpers

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>A new main window, loaded (shown) as at the program's start.</summary>
    Public Function NewMainForm() As uiMain
        Dim Form As New uiMain()
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    ''' <summary>Calls a private method, e.g. a handler, with its arguments.</summary>
    Public Function CallPrivate(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Dim Type As Type = If(TypeOf Target Is Type, CType(Target, Type), Target.GetType)
        Try
            Return Type.GetMethod(Name, Flags).Invoke(If(TypeOf Target Is Type, Nothing, Target), Args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>A private field, or a control of a form by its name.</summary>
    Public Function GetPrivate(ByVal Target As Object, ByVal Name As String) As Object
        Dim Type As Type = If(TypeOf Target Is Type, CType(Target, Type), Target.GetType)
        Dim Field As FieldInfo = Type.GetField(Name, Flags)
        If Field IsNot Nothing Then Return Field.GetValue(If(TypeOf Target Is Type, Nothing, Target))
        Return Type.GetProperty(Name, Flags).GetValue(If(TypeOf Target Is Type, Nothing, Target), Nothing)
    End Function

    ''' <summary>Writes a WMI repository for the stand-in and points GGH_WMI_REPOSITORY at it.</summary>
    Public Sub UseRepository(ByVal Xml As String)
        Dim FileName As String = Path.Combine(Path.GetTempPath(), "ggh-test-wmi.xml")
        File.WriteAllText(FileName, "<wmi>" & Xml & "</wmi>")
        Environment.SetEnvironmentVariable("GGH_WMI_REPOSITORY", FileName)
    End Sub

End Module
