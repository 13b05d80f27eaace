' Writes one HTML report through a single UTF-8 StreamWriter opened in the constructor, and saves
' images as JPEG files in an images folder beside the report. The three font properties turn a
' Drawing.Font into an opening tag with inline style, which later writes reuse, so they should be
' set before AddBody and AddSubTitle. Calls must come in order: AddBody first, then AddSubTitle,
' AddImage and the table calls, and Ready last, which closes the markup and the stream and opens
' the file in Explorer.
Option Strict On
Option Explicit On

Imports System.Text
Imports System.IO

#Region "Class cHTML"
Public Class cHTML

#Region "Private Members"
    Private m_FileName As String
    Private m_TitleFont As String
    Private m_SubTitleFont As String
    Private m_TextFont As String
    Private m_StreamWriter As StreamWriter
    Private m_ImagePath As String
#End Region

#Region "Constructor"
    ''' <summary>
    ''' For C:\Reports\info.htm the images go to C:\Reports\images\.
    ''' </summary>
    Public Sub New(ByVal FilePath As String)
        'Dateiname festlegen
        m_FileName = FilePath

        'Der genaue Pfad wird in einem Unterverzeichnis "Images" sein, zusammengesetzt aus dem Verzeichnispfad und dem Unterverzeichnis "images"
        m_ImagePath = Path.Combine(Path.GetDirectoryName(m_FileName), "images\")

        Try
            'Wenn der Eintrag nicht existiert, das Framework anweisen, ihn zu erstellen
            If Not IO.Directory.Exists(m_ImagePath) Then
                IO.Directory.CreateDirectory(m_ImagePath)
            End If

            'Falls der Dateiname schon existiert, diesen Eintrag vorher löschen
            If File.Exists(m_FileName) Then
                ' Deleting first matters because File.OpenWrite does not truncate, so a shorter
                ' report would otherwise keep the old file's tail; errors here are swallowed.
                File.Delete(m_FileName)
            End If

        Catch ex As Exception
            'Hier kann es zu Exceptions kommen
        End Try

        'Schreibstream öffnen
        m_StreamWriter = New StreamWriter(File.OpenWrite(m_FileName), System.Text.Encoding.UTF8)

    End Sub
#End Region


#Region "Properties, Methoden"

#Region "Properties"
    ''' <summary>
    ''' A 12 pt bold Arial font yields &lt;P STYLE="FONT-SIZE: 12pt; FONT-FAMILY: Arial;
    ''' FONT-WEIGHT: bold; "&gt;, which AddBody writes before the title.
    ''' </summary>
    Public WriteOnly Property TitleFont() As Drawing.Font

        Set(ByVal Value As Drawing.Font)

            m_TitleFont = "<P STYLE=" & Chr(34) & "FONT-SIZE: " & Value.Size & "pt; FONT-FAMILY: " & Value.FontFamily.Name & "; "

            If Value.Bold Then m_TitleFont &= "FONT-WEIGHT: bold; "
            If Value.Italic Then m_TitleFont &= "FONT-STYLE: italic; "
            If Value.Underline Then m_TitleFont &= "TEXT-DECORATION: underline; "

            m_TitleFont &= Chr(34) & ">"

        End Set

    End Property

    Public WriteOnly Property SubTitleFont() As Drawing.Font

        Set(ByVal Value As Drawing.Font)

            m_SubTitleFont = "<P STYLE=" & Chr(34) & "FONT-SIZE: " & Value.Size & "pt; FONT-FAMILY: " & Value.FontFamily.Name & "; "

            If Value.Bold Then m_SubTitleFont &= "FONT-WEIGHT: bold; "
            If Value.Italic Then m_SubTitleFont &= "FONT-STYLE: italic; "
            If Value.Underline Then m_SubTitleFont &= "TEXT-DECORATION: underline; "

            m_SubTitleFont &= Chr(34) & ">"

        End Set

    End Property

    ''' <summary>
    ''' Uses PRE instead of P, so section text keeps its line breaks and gets the bordered PRE style
    ''' declared in AddBody.
    ''' </summary>
    Public WriteOnly Property TextFont() As Drawing.Font

        Set(ByVal Value As Drawing.Font)

            m_TextFont = "<PRE STYLE=" & Chr(34) & "FONT-SIZE: " & Value.Size & "pt; FONT-FAMILY: " & Value.FontFamily.Name & "; "

            If Value.Bold Then m_TextFont &= "FONT-WEIGHT: bold; "
            If Value.Italic Then m_TextFont &= "FONT-STYLE: italic; "
            If Value.Underline Then m_TextFont &= "TEXT-DECORATION: underline; "

            m_TextFont &= Chr(34) & ">"

        End Set

    End Property
#End Region

#Region "Methods"

    ''' <summary>
    ''' Leaves a plain PRE open so that text written before the first subtitle has a container;
    ''' AddSubTitle or Ready closes it.
    ''' </summary>
    Public Sub AddBody(ByVal Title As String)

        With m_StreamWriter

            .WriteLine("<HTML>")
            .WriteLine(vbTab & "<HEAD>")
            .WriteLine(vbTab & vbTab & "<TITLE>")
            .WriteLine(vbTab & vbTab & vbTab & Title)
            .WriteLine(vbTab & vbTab & "</TITLE>")
            .WriteLine(vbTab & vbTab & "<STYLE>")
            .WriteLine(vbTab & vbTab & vbTab & "PRE {padding:0,10,0,10; border-style:solid; border-width:2; border-bottom:0; border-top:0; border-right:0; border-color:cccccc; background-color: ffffee;")
            .WriteLine(vbTab & vbTab & "</STYLE>")
            .WriteLine(vbTab & "</HEAD>")
            .WriteLine(vbTab & "<BODY>")
            .WriteLine(vbTab & vbTab & m_TitleFont)
            .WriteLine(vbTab & vbTab & vbTab & Title)
            .WriteLine(vbTab & vbTab & "</P>")
            .Write("<PRE>")

        End With

    End Sub

    ''' <summary>
    ''' Closes the open PRE, writes the heading and opens a new styled PRE, so each call ends one
    ''' section and starts the next.
    ''' </summary>
    Public Sub AddSubTitle(ByVal strSubTitle As String)

        With m_StreamWriter

            .WriteLine("</PRE>")
            .WriteLine(vbTab & vbTab & m_SubTitleFont)
            .WriteLine(vbTab & vbTab & vbTab & strSubTitle)
            .WriteLine(vbTab & vbTab & "</P>")
            .WriteLine(m_TextFont)

        End With

    End Sub

    ''' <summary>
    ''' The file name is strName lowercased, with each ".vb" replaced by ".jpg", so Form1.vb becomes
    ''' form1.jpg; the IMG tag gets this full path, not a relative one.
    ''' </summary>
    Public Sub AddImage(ByVal strName As String, ByVal objImage As Drawing.Image)

        Dim FQFN As String = m_ImagePath & Replace(LCase(strName), ".vb", ".jpg")

        If File.Exists(FQFN) Then File.Delete(FQFN)
        objImage.Save(FQFN, Drawing.Imaging.ImageFormat.Jpeg)
        m_StreamWriter.WriteLine(vbTab & vbTab & vbTab & "<IMG SRC=" & Chr(34) & FQFN & Chr(34) & "/>")

    End Sub

    Public Sub OpenTable()

        With m_StreamWriter

            .WriteLine(vbTab & "<table>")

        End With

    End Sub

    Public Sub CloseTable()

        With m_StreamWriter

            .WriteLine(vbTab & "</table>")

        End With

    End Sub

    ''' <summary>
    ''' Writes one row, with the left text in bold as a label and the right text in blue; both are
    ''' written as given, without escaping.
    ''' </summary>
    Public Sub AddCells(ByVal LeftCellContentText As String, ByVal RightCellContentText As String)

        With m_StreamWriter

            .WriteLine(vbTab & "<tr>")
            .WriteLine(vbTab & vbTab & "<td>")
            .WriteLine(vbTab & vbTab & vbTab & "<b>" & LeftCellContentText & "</b>")
            .WriteLine(vbTab & vbTab & "</td>")
            .WriteLine(vbTab & vbTab & "<td>")
            .WriteLine(vbTab & vbTab & vbTab & "<font color=" & Chr(34) & "#0000FF" & Chr(34) & ">" & RightCellContentText & "</font>")
            .WriteLine(vbTab & vbTab & "</td>")
            .WriteLine(vbTab & "</tr>")

        End With

    End Sub

    ''' <summary>
    ''' Closing the stream flushes buffered text, so the file is complete before Explorer opens it;
    ''' no write may follow this call.
    ''' </summary>
    Public Sub Ready()

        With m_StreamWriter

            .WriteLine(vbTab & vbTab & "</PRE>")
            .WriteLine(vbTab & "</BODY>")
            .WriteLine("</HTML>")

            .Close()

        End With

        ' Wait is True, so this call blocks until the started explorer process exits.
        Shell("explorer.exe " & Chr(34) & m_FileName & Chr(34), AppWinStyle.MaximizedFocus, True)

    End Sub
#End Region

#End Region

End Class
#End Region 'Class cHTML
