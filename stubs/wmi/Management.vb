' Stand-in for Windows' System.Management (WMI) for running GoGetHardware on Linux.
' It answers the WQL the program sends: SELECT * | Prop1, Prop2 FROM Class
' [WHERE cond AND cond ...], cond being Prop = | <> | < | > value ('...', "..." or a bare number).
' Keywords, class and property names are case-insensitive. Two numbers compare as numbers,
' anything else as case-insensitive strings. A missing, null or array property never matches.
'
' Instances come from the XML file named by the environment variable GGH_WMI_REPOSITORY,
' read at each query (no variable or no file: no instances):
'   <wmi>
'     <instance class="Win32_Processor">
'       <property name="Name">Intel ...</property>
'       <property name="ProcessorType">3</property>
'       <property name="BiosCharacteristics" array="true"><value>7</value><value>11</value></property>
'       <property name="InstallDate" null="true"/>
'     </instance>
'   </wmi>
' Values are strings; array="true" gives a String() array; null="true" gives Nothing.
Option Strict On
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Xml

Namespace System.Management

    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private m_Query As String

        Public Sub New(queryString As String)
            m_Query = queryString
        End Sub

        ''' <summary>
        ''' The scope is ignored in this stub, unlike System.Management, which queries the WMI
        ''' namespace that the scope names.
        ''' </summary>
        Public Sub New(scope As String, queryString As String)
            m_Query = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim result As New List(Of ManagementObject)
            Dim q As Match = Regex.Match(m_Query, "^\s*SELECT\s+(.+?)\s+FROM\s+(\w+)(?:\s+WHERE\s+(.*?))?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim file As String = Environment.GetEnvironmentVariable("GGH_WMI_REPOSITORY")
            ' A query that the pattern does not match gives an empty collection in this stub,
            ' while System.Management throws a ManagementException for an invalid query.
            If Not q.Success OrElse String.IsNullOrEmpty(file) OrElse Not IO.File.Exists(file) Then Return New ManagementObjectCollection(result)

            Dim wanted As New List(Of String)
            For Each p As String In q.Groups(1).Value.Split(","c)
                wanted.Add(p.Trim().ToLowerInvariant())
            Next
            Dim conditions As MatchCollection = Regex.Matches(q.Groups(3).Value, "(\w+)\s*(<>|=|<|>)\s*(?:'((?:\\.|[^'])*)'|""((?:\\.|[^""])*)""|([-+.\w]+))")
            Dim doc As New XmlDocument
            doc.Load(file)
            For Each inst As XmlElement In doc.SelectNodes("/wmi/instance")
                If Not String.Equals(inst.GetAttribute("class"), q.Groups(2).Value, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim all As New List(Of PropertyData), chosen As New List(Of PropertyData)
                For Each prop As XmlElement In inst.SelectNodes("property")
                    Dim isArray As Boolean = prop.GetAttribute("array") = "true"
                    Dim value As Object = prop.InnerText
                    If prop.GetAttribute("null") = "true" Then
                        value = Nothing
                    ElseIf isArray Then
                        Dim items As New List(Of String)
                        For Each v As XmlElement In prop.SelectNodes("value")
                            items.Add(v.InnerText)
                        Next
                        value = items.ToArray()
                    End If
                    Dim pd As New PropertyData(prop.GetAttribute("name"), value, isArray)
                    all.Add(pd)
                    If wanted(0) = "*" OrElse wanted.Contains(pd.Name.ToLowerInvariant()) Then chosen.Add(pd)
                Next
                Dim full As New ManagementObject(all), ok As Boolean = True
                For Each c As Match In conditions
                    Dim right As String = Regex.Replace(c.Groups(3).Value & c.Groups(4).Value & c.Groups(5).Value, "\\(.)", "$1")
                    ok = ok AndAlso Test(full(c.Groups(1).Value), c.Groups(2).Value, right)
                Next
                If ok Then result.Add(New ManagementObject(chosen))
            Next
            Return New ManagementObjectCollection(result)
        End Function

        Private Shared Function Test(left As Object, op As String, right As String) As Boolean
            Dim s As String = TryCast(left, String)
            If s Is Nothing Then Return False
            Dim a, b As Double
            Dim cmp As Integer = String.Compare(s, right, StringComparison.OrdinalIgnoreCase)
            If Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, a) AndAlso
               Double.TryParse(right, NumberStyles.Float, CultureInfo.InvariantCulture, b) Then cmp = a.CompareTo(b)
            Select Case op
                Case "=" : Return cmp = 0
                Case "<>" : Return cmp <> 0
                Case "<" : Return cmp < 0
                Case Else : Return cmp > 0
            End Select
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits ItemList(Of ManagementObject)
        Implements IDisposable

        Friend Sub New(items As List(Of ManagementObject))
            MyBase.New(items)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementBaseObject
        Implements IDisposable

        Friend Sub New(props As List(Of PropertyData))
            Properties = New PropertyDataCollection(props)
        End Sub

        Public ReadOnly Property Properties As PropertyDataCollection

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return GetPropertyValue(propertyName)
            End Get
        End Property

        Public Function GetPropertyValue(propertyName As String) As Object
            For Each pd As PropertyData In Properties
                If String.Equals(pd.Name, propertyName, StringComparison.OrdinalIgnoreCase) Then Return pd.Value
            Next
            ' An unknown property name gives Nothing in this stub, unlike System.Management, where
            ' GetPropertyValue throws a ManagementException.
            Return Nothing
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Friend Sub New(props As List(Of PropertyData))
            MyBase.New(props)
        End Sub
    End Class

    Public Class PropertyDataCollection
        Inherits ItemList(Of PropertyData)

        Friend Sub New(items As List(Of PropertyData))
            MyBase.New(items)
        End Sub
    End Class

    ' The list behind both collections.
    Public Class ItemList(Of T)
        Implements IEnumerable

        Private m_Items As List(Of T)

        Friend Sub New(items As List(Of T))
            m_Items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_Items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Items.GetEnumerator()
        End Function
    End Class

    Public Class PropertyData
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
        Public ReadOnly Property IsArray As Boolean

        Friend Sub New(propName As String, propValue As Object, arrayValue As Boolean)
            Name = propName
            Value = propValue
            IsArray = arrayValue
        End Sub
    End Class

End Namespace
