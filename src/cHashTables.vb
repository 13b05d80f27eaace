' Loads lookup tables from ggh-wmi-codes.xml in the application folder into shared Hashtables, one
' table per section, each mapping a code string to its text. The constructor stores the
' translation object, loads the file once and calls FillHashTables for each table with the id of
' its hashtables section under the root wmi element. Because the tables are shared, one
' construction fills them for the whole program. A failed file load is logged and reported in one
' critical message box; a failure inside a section just leaves that table partly filled.
Option Strict On
Option Explicit On 

Imports System.IO
Imports System.Xml
Imports Microsoft.VisualBasic
Imports System.Collections

#Region "Class cHashTables"
Public Class cHashTables

#Region "Private Members"
    ''' <summary>
    ''' Shared, so every construction replaces it; here it only supplies the error text.
    ''' </summary>
    Private Shared m_Translate As cGetControls 'Eine Referenz auf die Übersetzungsfunktion
#End Region

#Region "XML Hashtable-Collections"
    ''' <summary>
    ''' Keys and values are both strings taken from XML attributes, so a lookup must use the code as
    ''' a string, for example "3" rather than the integer 3.
    ''' </summary>
    Public Shared EventType As New Hashtable
    Public Shared ProcessorType As New Hashtable
    Public Shared ExtendedPrinterStatus As New Hashtable
    Public Shared PrinterDetectedErrorState As New Hashtable
    Public Shared Properties As New Hashtable
    Public Shared TranslateProperties As New Hashtable
    Public Shared DirectX As New Hashtable
    Public Shared FormFactor As New Hashtable
    Public Shared TranslateHeader As New Hashtable
    Public Shared GraphicAvailable As New Hashtable
    Public Shared VideoArch As New Hashtable
    Public Shared ScanMode As New Hashtable
    Public Shared VideoMemoryType As New Hashtable
    Public Shared ConfigManagerErrorCode As New Hashtable
    Public Shared ProtocolSupported As New Hashtable
    Public Shared BiosCharacteristics As New Hashtable
    Public Shared SoftwareElementState As New Hashtable
    Public Shared SIDType As New Hashtable
    Public Shared DeviceType As New Hashtable
    Public Shared MemoryType As New Hashtable
    Public Shared ProductType As New Hashtable
    Public Shared TriggerLevel As New Hashtable
    Public Shared TriggerType As New Hashtable
    Public Shared CpuStatus As New Hashtable
#End Region

#Region "Constructor"
    Public Sub New(ByVal Language As cGetControls)

        'Referenz auf übergebene Übersetzungsfunktion setzen
        m_Translate = Language

        ' Set by either Catch block and checked in Finally, so at most one message box appears.
        Dim blnError As Boolean = False

        'XML-Objekt anlegen
        Dim xml As New XmlDocument

        'XML-Datei einlesen
        Try
            ' If loading fails, the document stays empty, so each FillHashTables call below finds
            ' no section and leaves its table unchanged.
            xml.Load(IO.Path.Combine(Application.StartupPath, "ggh-wmi-codes.xml"))
        Catch ex As Exception
            'Hier kann es zu Exceptions kommen
            cMain.WriteLogFile(ex, cMain.LogFileType.AddError, "")
            blnError = True
        End Try

        Try

            'Hashtables füllen
            FillHashTables(xml, EventType, "EventType")
            FillHashTables(xml, ProcessorType, "ProcessorType")
            FillHashTables(xml, CpuStatus, "CpuStatus")
            FillHashTables(xml, ExtendedPrinterStatus, "ExtendedPrinterStatus")
            FillHashTables(xml, PrinterDetectedErrorState, "PrinterDetectedErrorState")
            FillHashTables(xml, TriggerType, "TriggerType")
            FillHashTables(xml, TriggerLevel, "TriggerLevel")
            FillHashTables(xml, ProductType, "ProductType")
            FillHashTables(xml, MemoryType, "MemoryType")
            FillHashTables(xml, DeviceType, "DeviceType")
            FillHashTables(xml, SIDType, "SIDType")
            FillHashTables(xml, SoftwareElementState, "SoftwareElementState")
            FillHashTables(xml, BiosCharacteristics, "BiosCharacteristics")
            FillHashTables(xml, ProtocolSupported, "ProtocolSupported")
            FillHashTables(xml, ConfigManagerErrorCode, "ConfigManagerErrorCode")
            FillHashTables(xml, VideoMemoryType, "VideoMemoryType")
            FillHashTables(xml, VideoArch, "VideoArch")
            FillHashTables(xml, ScanMode, "ScanMode")
            FillHashTables(xml, GraphicAvailable, "GraphicAvailable")
            FillHashTables(xml, TranslateHeader, "TranslateHeader")
            FillHashTables(xml, DirectX, "DirectX")
            FillHashTables(xml, Properties, "Properties")
            FillHashTables(xml, TranslateProperties, "TranslateProperties")
            FillHashTables(xml, FormFactor, "FormFactor")

        Catch ex As Exception
            cMain.WriteLogFile(ex, cMain.LogFileType.AddError, "")
            blnError = True

        Finally

            If blnError Then
                'Wenn das Einlesen der XML-Datei schief gegangen ist, muss eine MsgBox angezeigt werden.
                MsgBox(m_Translate.Read_ResX("ErrReadingWMICodesXML") & vbNewLine, MsgBoxStyle.Critical)

            End If

        End Try

    End Sub
#End Region

#Region "Private Methoden"
    Private Shared Sub FillHashTables(ByVal Document As XmlDocument, ByVal Table As Hashtable, ByVal SectionId As String)

        'Das betreffende <hashtables>-Element selektieren
        Dim node As XmlElement = CType(Document.SelectSingleNode("wmi/" & "hashtables[@id=" & Chr(34) & SectionId & Chr(34) & "]"), XmlElement)

        Dim subNode As XmlElement
        Dim id As String
        Dim value As String

        ' A missing section leaves node as Nothing, and the exception raised on ChildNodes is
        ' caught here, so the table stays as it was.
        Try
            'In einer Schleife die Werte aus der XML-Datei in eine Hashtable schreiben
            For Each subNode In node.ChildNodes()

                id = subNode.GetAttribute("id")
                value = subNode.GetAttribute("value")

                ' Hashtable.Add throws on a key already present. A duplicate id in the section, or
                ' a second construction refilling the shared table, therefore stops the loop at
                ' that entry, and the entries added before it are kept.
                Table.Add(id, value)

            Next
        Catch ex As Exception
            'Im Fehlerfall steigt die Funktion aus
        End Try

    End Sub
#End Region

End Class
#End Region
