Imports System.Text
Imports System.IO
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Drawing.Drawing2D
Imports System.Xml
Imports System.Net

Public Class cColumnSorter
    Implements IComparer

    Private m_ColumnToSort As Integer
    Private m_OrderOfSort As SortOrder
    Private m_CaseInsensitiveComparer As CaseInsensitiveComparer

    Public Sub New()
        ' Initialisierung der Spaltenzahl.
        m_ColumnToSort = 0

        ' Initialisierung der Sortierrichtung.
        m_OrderOfSort = SortOrder.None

        ' Initialisierung der CaseInsensitiveComparer-Klasse.
        m_CaseInsensitiveComparer = New CaseInsensitiveComparer()
    End Sub

    ''' <summary>
    ''' Order gives the direction: ascending, descending, or with no order every pair compares equal.
    ''' Text is compared case-insensitively as strings, so "10" sorts before "9".
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim lResult As Integer
        Dim lListViewItemX As ListViewItem = CType(x, ListViewItem)
        Dim lListViewItemY As ListViewItem = CType(y, ListViewItem)

        ' Vergleich der beiden Items.
        If lListViewItemY.SubItems.Count - 1 >= m_ColumnToSort And lListViewItemX.SubItems.Count - 1 >= m_ColumnToSort Then
            lResult = m_CaseInsensitiveComparer.Compare(lListViewItemX.SubItems(m_ColumnToSort).Text, lListViewItemY.SubItems(m_ColumnToSort).Text)
            ' Berechnung des Ergebnis auf Grundlage des Vergleichs.
            ' Rückgabewerte ungleich Null führen zum Vertauschen.
            If m_OrderOfSort = SortOrder.Ascending Then
                Return lResult
            ElseIf m_OrderOfSort = SortOrder.Descending Then
                Return (-lResult)
            Else
                Return 0
            End If
        End If
        Return 0
    End Function

    Public Property SortColumn() As Integer
        Get
            Return m_ColumnToSort
        End Get
        Set(ByVal value As Integer)
            m_ColumnToSort = value
        End Set
    End Property

    Public Property Order() As SortOrder
        Get
            Return m_OrderOfSort
        End Get
        Set(ByVal value As SortOrder)
            m_OrderOfSort = value
        End Set
    End Property
End Class

Public Class cPrinting
    Friend WithEvents m_ListView As ListView
    Friend WithEvents m_PrintingDocument As PrintDocument
    Friend m_PrintPreviewDialog As New PrintPreviewDialog
    Friend m_PageSetupDialog As New PageSetupDialog
    ''' <summary>
    ''' Half of this goes below each cell's text and half after the row, so rows are 6 apart in
    ''' total.
    ''' </summary>
    Friend m_Spacing As Integer = 6

    Public Sub New(ByVal ListView As ListView)
        m_ListView = ListView
    End Sub

    Public Sub Print()
        ' A new document each time re-attaches the WithEvents PrintPage handler. The page setup
        ' dialog then edits this document's DefaultPageSettings, which PrintPage reads for paper
        ' size and margins.
        m_PrintingDocument = New PrintDocument()
        m_PageSetupDialog.PageSettings = m_PrintingDocument.DefaultPageSettings
        With m_PageSetupDialog
            If .ShowDialog() = DialogResult.OK Then
                m_PrintPreviewDialog.Document = m_PrintingDocument
                m_PrintPreviewDialog.ShowDialog()
            End If
        End With
    End Sub

    Private Sub m_PrintingDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintingDocument.PrintPage
        Dim lItemIdx, lSubItemIdx, lWidth, lItemHeight As Integer
        Dim lColWidths(m_ListView.Columns.Count - 1) As Integer
        Dim lText As String
        Dim lTotColWidths As Integer
        Dim lFont As Font
        Dim lSize As SizeF
        Dim lLayoutRectangle As RectangleF
        Dim lRectangle As Rectangle
        Dim lBrush As Brush
        Dim lSolidBrush As SolidBrush
        Dim lFormat As StringFormat
        Dim lPageWidth, lPageHeight, lPrintAreaWidth As Integer
        Dim lPen As Pen
        Dim lMaxItemHeight As Int32
        Dim lX, lY As Integer
        ' The static index survives between PrintPage calls, so each page continues from the row
        ' after the last row printed. It is reset to 0 only when the last page finishes.
        Static sStartPrintItemIdx As Integer
        Dim lColIdx As Integer
        Dim lItemSize As SizeF

        '' Breite und Höhe des Papiers ermitteln; Bounds tauscht sie im Querformat.
        lPageWidth = m_PrintingDocument.DefaultPageSettings.Bounds.Width
        lPageHeight = m_PrintingDocument.DefaultPageSettings.Bounds.Height
        ' Die für den Druck verfügbare Breite ermitteln.
        lPrintAreaWidth = lPageWidth - (m_PrintingDocument.DefaultPageSettings.Margins.Left + m_PrintingDocument.DefaultPageSettings.Margins.Right)

        ' Zuweisen der gültigen Schriftart.
        lFont = m_ListView.Font
        lSolidBrush = New SolidBrush(Color.Black)
        lPen = New Pen(Color.Black, 2)
        lFormat = New StringFormat()

        ' Breite aller Spalten zusammen ermitteln.
        For lColIdx = 0 To m_ListView.Columns.Count - 1
            lColWidths(lColIdx) = m_ListView.Columns(lColIdx).Width
            lTotColWidths += lColWidths(lColIdx)
        Next

        ' Berechnung der Position des oberen und linken Randes.
        lX = m_PrintingDocument.DefaultPageSettings.Margins.Left
        lY = m_PrintingDocument.DefaultPageSettings.Margins.Top

        ' Kopfzeile für alle Seiten drucken.
        lBrush = System.Drawing.Brushes.Black
        '' Bestimmen der benötigten Abmessungen zum Drucken.
        For lColIdx = 0 To m_ListView.Columns.Count - 1
            lText = m_ListView.Columns(lColIdx).Text
            ' Column widths are scaled to the printable width, e.g. list columns of 100 and 300
            ' over an 800-wide area print as 200 and 600.
            lWidth = CInt(lColWidths(lColIdx) * lPrintAreaWidth / lTotColWidths)

            lSize = e.Graphics.MeasureString(lText, lFont)
            lItemHeight = CInt(lSize.Height)

            lRectangle = New Rectangle(lX, lY, lWidth, lItemHeight)

            ' Umrandung für den Kopf zeichnen.
            e.Graphics.DrawRectangle(lPen, lRectangle)

            ' Text des Kopf in die Mitte des Grafik-Objekts zentrieren.
            lLayoutRectangle = _
                New RectangleF(lX + ((lWidth - lSize.Width) / 2), lY, _
                lWidth, lItemHeight)
            ' The left edge is shifted by half the spare width, e.g. a 200-wide column with
            ' 80-wide text starts 60 in.
            e.Graphics.DrawString(lText, lFont, lSolidBrush, _
                lLayoutRectangle, lFormat)

            lX += lWidth
        Next
        ' Zeilenumbruch senkrecht durchführen.
        lY += lItemHeight

        ' Alle Items, von denen noch nicht gedruckt wurde und auf die der Druckbereich passt, auf den aktuellen Bereich drucken.

        ' //////////////////////////////////////////////
        ' BODY DER SEITE DRUCKEN
        ' //////////////////////////////////////////////

        For lItemIdx = sStartPrintItemIdx To m_ListView.Items.Count - 1
            '' Die Position des oberen und linken Seitenrands
            ' ermitteln.
            lX = m_PrintingDocument.DefaultPageSettings.Margins.Left

            ' Höhenwert auf Nullgestellt.
            lMaxItemHeight = 0
            ' Jedes Element in der aktuellen ListView in der aktuellen Spalte ausdrucken.
            For lSubItemIdx = 0 To m_ListView.Items(lItemIdx).SubItems.Count - 1
                lText = m_ListView.Items(lItemIdx).SubItems(lSubItemIdx).Text
                ' Each item may have at most as many subitems as the list has columns, since
                ' widths are looked up by subitem index.
                lWidth = CInt(lColWidths(lSubItemIdx) * lPrintAreaWidth / lTotColWidths)

                ' Font des Items verwenden
                lFont = m_ListView.Items(lItemIdx).Font

                ' Die Position und die Größe der
                ' Zeichenfolge zum Drucken festlegen, zuerst wird die
                ' Grösse gemesse.
                lItemSize = New SizeF(lWidth, 100)

                ' Text wraps at the column width and is measured to at most 100 high. Half of
                ' m_Spacing, 3 by default, is added below each cell.
                lSize = e.Graphics.MeasureString(lText, lFont, lItemSize, lFormat)
                ' Zusätzlichen Platz hinzufügen!
                lSize.Height = lSize.Height + m_Spacing / 2

                ' Den aktuellen Höhenwert mit dem Maximalwerte vergleichen und als MaxWert die Höhe festlegen
                If lSize.Height > lMaxItemHeight Then
                    ' The row takes the height of its tallest cell, so wrapped cells do not
                    ' overlap the next row.
                    lMaxItemHeight = CInt(lSize.Height)
                End If

                ' Die Ausrichtung des Kolumnentextes prüfen
                Select Case m_ListView.Columns(lSubItemIdx).TextAlign
                    Case HorizontalAlignment.Center
                        lFormat.Alignment = StringAlignment.Center
                    Case HorizontalAlignment.Left
                        lFormat.Alignment = StringAlignment.Near
                    Case HorizontalAlignment.Right
                        lFormat.Alignment = StringAlignment.Far
                End Select


                lLayoutRectangle = _
                    New RectangleF(lX, lY, lWidth, lSize.Height)

                ' Das Element in der aktuellen Spalte zeichnen.
                e.Graphics.DrawString(lText, lFont, lBrush, _
                    lLayoutRectangle, lFormat)

                lX += lWidth
            Next lSubItemIdx
            ' Zeilenumbruch senkrecht durchführen ( es muss immer der maximalwert angenommen werden, sonst werden nicht alle Zeilen berücksichtigt). Bsp.
            lY = CInt(lY + lMaxItemHeight + m_Spacing / 2)

            ' Prüfen, ob der Umbruch erfolgen muss.
            If lY > (0.95 * (lPageHeight - m_PrintingDocument.DefaultPageSettings.Margins.Bottom)) Then
                ' Linker Einzugsposition festlegen.
                lX = m_PrintingDocument.DefaultPageSettings.Margins.Left
                For lColIdx = 0 To m_ListView.Columns.Count - 1
                    lWidth = CInt(lColWidths(lColIdx) * lPrintAreaWidth / lTotColWidths)
                    lX += lWidth
                Next

                ' Weitere Seite anfordern.
                e.HasMorePages = True

                ' Wert für Startausdruck speichern und zum nächst
                ' Seite wechseln.
                sStartPrintItemIdx = lItemIdx + 1
                ' The row that crossed the limit is already drawn, so the next page starts at the
                ' following item. The header is drawn again at the top. The limit is 95% of the
                ' bottom margin line, e.g. paper height 1100 and bottom margin 100 give 950, in
                ' hundredths of an inch.
                Exit Sub
            End If
        Next lItemIdx


        ' //////////////////////////////////////////////
        ' FOOTER  DRUCKEN
        ' //////////////////////////////////////////////

        ' Linken Einzug festlegen.
        lX = m_PrintingDocument.DefaultPageSettings.Margins.Left

        For lColIdx = 0 To m_ListView.Columns.Count - 1
            lWidth = CInt(lColWidths(lColIdx) * lPrintAreaWidth / lTotColWidths)

            lX += lWidth
        Next

        e.HasMorePages = False
        ' The reset makes a new run, such as printing from the preview, start again at the first
        ' item.
        sStartPrintItemIdx = 0
    End Sub


End Class
Public Class cSendMail
    ''' <summary>
    ''' The field is Shared, so each new instance replaces the translator for all instances.
    ''' </summary>
    Private Shared m_Translate As cGetControls

    Public Sub New(ByVal Translate As cGetControls)
        m_Translate = Translate
    End Sub

    ''' <summary>
    ''' The report is read from LocalAppData\GoGetHardware\UnexpectedError.txt. If it is missing, a
    ''' message is shown and nothing is started.
    ''' </summary>
    Public Sub CreateDebugMail()
        Dim _Datei As New IO.FileInfo(cMain.GetLocalApplicationFolder() & "UnexpectedError.txt")

        If Not _Datei.Exists Then
            MsgBox(m_Translate.Read_ResX("MsgNoDebugFile"), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim sLink As New Text.StringBuilder
        sLink.Append("mailto:" & My.Settings.ApplicationDeveloperMainEmail)
        sLink.Append("?subject=GGH%20Debug%20Infos")

        If _Datei.Exists Then
            sLink.Append("&attach=""" & """" & _Datei.FullName & """" & """")
        End If

        ''' startet einen Email-Client zum Versenden, am Anfang wurde die Datei geprüft
        Dim myProcess As New Process

        Try
            With myProcess
                .StartInfo.FileName = sLink.ToString
                .StartInfo.UseShellExecute = True
                .StartInfo.RedirectStandardOutput = False
                .Start()
                ' Dispose releases only the Process object; the started mail client keeps running.
                .Dispose()
            End With

        Catch ex As Exception
            ' The original exception is not kept as inner exception.
            Throw New Exception(m_Translate.Read_ResX("MsgNoDebugFile"))
        End Try

    End Sub

    ''' <summary>
    ''' Erstellt ein Mail-Message und versendet sie an den Server
    ''' </summary>
    ''' <param name="server">Name des SMTP-Serves</param>
    ''' <param name="port">Portnummer</param>
    ''' <param name="deliveryMethod">Zustellmethode</param>
    ''' <param name="fromAddress">Absender</param>
    ''' <param name="toAddress">Empfänger - im Formt Mail1;Mail2;...</param>
    ''' <param name="subject">Betreff</param>
    ''' <param name="body">Text</param>
    ''' <param name="userName">optionaler Benutzer zum authentifizieren</param>
    ''' <param name="password">Passwort zur authentifizierung</param>
    ''' <param name="attachmentPath">
    ''' Datei zum anhängen - auch als Collection mit mehrerer möglich
    ''' </param>
    ''' <param name="isBodyHtml">True=message kann HTML enthalten</param>
    ''' <param name="priority">Priorität der Mail</param>
    ''' <remarks>
    ''' deliveryMethod:
    ''' Sock  - versenden direkt an den definierten Server
    ''' Drop  - Annahme beim Lokalen SMTP-Server
    ''' </remarks>
    Public Sub SendMail(ByVal server As String, ByVal port As Integer, ByVal deliveryMethod As SmtpDeliveryMethod, ByVal fromAddress As String, ByVal toAddress As String, ByVal subject As String, ByVal body As String, Optional ByVal userName As String = "", Optional ByVal password As String = "", Optional ByVal attachmentPath As Object = Nothing, Optional ByVal isBodyHtml As Boolean = False, Optional ByVal priority As MailPriority = MailPriority.Normal)
        Dim strError As String = ""
        Dim strToAddress As String
        Dim i As Integer
        ''' Zur Nachverfolgung des Ursprungs für Fehlermeldungen
        Dim ipServer As String = ""

        Dim _Datei As New IO.FileInfo(cMain.GetLocalApplicationFolder() & "UnexpectedError.txt")

        If Not _Datei.Exists Then
            Throw New Exception(m_Translate.Read_ResX("MsgNoDebugFile"))
        End If
        ' The attachmentPath argument is always replaced by the error report path, so the caller's
        ' value never reaches the message. If the report is missing, the method throws before any
        ' mail is built.
        attachmentPath = _Datei.FullName

        ' A failure from here on is kept in strError and thrown at the end.
        Try
            Dim retMsg As New MailMessage
            ''' Den Absender an das MEssage übergeben
            Dim retAddress As New MailAddress(fromAddress)

            ''' Attribute des Message setzen
            With retMsg
                .From = retAddress
                .Subject = subject
                .Body = body
                .IsBodyHtml = isBodyHtml
                .Priority = priority
            End With
            If Not toAddress Is Nothing Then
                If toAddress.IndexOf(";") > -1 Then
                    ''' Mehrere Adressen aufteilen; Format = Mail1;Mail2...
                    Dim ml() As String = toAddress.Split(";"c)
                    For Each strToAddress In ml
                        retMsg.To.Add(strToAddress)
                    Next
                Else
                    ''' Es ist nur eine Adresse vorhanden
                    retMsg.To.Add(toAddress)
                End If
            End If
            ''' Anfügen von Attachments
            If Not attachmentPath Is Nothing Then
                ' Collection here is the one-based Visual Basic Collection, hence the loop from 1.
                ' Because of the assignment above, the Case Else branch is the one taken.
                Select Case attachmentPath.GetType.Name
                    Case "Collection"
                        With DirectCast(attachmentPath, Collection)
                            If .Count > 0 Then
                                For i = 1 To .Count
                                    Try
                                        Dim retAttachments As New Attachment(CStr(.Item(i)))
                                        retMsg.Attachments.Add(retAttachments)
                                    Catch ex As Exception
                                        ''' Es ist ein Fehler aufgetreten
                                        strError = ex.Message
                                        ' The first attachment that fails stops the loop. The
                                        ' non-empty strError then skips sending altogether.
                                        Exit For
                                    End Try
                                Next
                            End If
                        End With
                    Case Else
                        If attachmentPath.ToString.Length > 0 Then
                            Try
                                Dim retAttachments As New Attachment(attachmentPath.ToString())
                                retMsg.Attachments.Add(retAttachments)
                            Catch ex As Exception
                                strError = ex.Message
                            End Try
                        End If
                End Select
            End If
            If strError.Length = 0 Then
                '''' Adresse/IP des SMTP-Servers
                Dim ips As Collection = GetIPAddress(server, strError)
                If ips.Count > 0 Then
                    For i = 1 To ips.Count
                        ipServer = ""
                        Try
                            ipServer = ips(i).ToString
                            Dim client As New SmtpClient(ipServer, port)
                            With client
                                ''' Delivery Methode setzen
                                .DeliveryMethod = deliveryMethod
                                ' An empty user name falls back to the current Windows user's
                                ' credentials. userName must not be Nothing.
                                If userName.Length > 0 Then
                                    .Credentials = (New System.Net.NetworkCredential(userName, password))
                                Else
                                    '''The DefaultCredentials are used if Credentials is null
                                    .Credentials = System.Net.CredentialCache.DefaultNetworkCredentials
                                End If
                                ''' Mail versenden
                                .Send(retMsg)
                            End With
                            strError = ""
                            Exit For
                        Catch ex As Exception
                            strError = ex.Message
                        End Try
                    Next
                End If
            End If
            retMsg.Dispose()
        Catch ex As Exception
            ''' Es ist ein Fehler aufgetreten
            strError = ex.Message
        End Try
        If strError.Length > 0 Then Throw New Exception(strError)
    End Sub
    ''' <summary>
    ''' Ermittels des ServerNamen.
    ''' </summary>
    Public Function GetIPAddress(ByVal address As String, ByRef errorMessage As String) As Collection
        Dim myIP As System.Net.IPAddress
        Dim ipColl As New Collection
        Dim ipHostEntry As System.Net.IPHostEntry

        Try
            ipHostEntry = System.Net.Dns.GetHostEntry(address)

            For Each myIP In ipHostEntry.AddressList
                ipColl.Add(myIP.ToString)
            Next
        Catch ex As Exception
            ' Messages from several failures are joined with line breaks, so errorMessage must not
            ' be Nothing. On failure an empty Collection is returned, never Nothing.
            If errorMessage.Length > 0 Then errorMessage &= vbCrLf
            errorMessage &= ex.Message
        End Try

        Return ipColl
    End Function

    ''' <summary>
    ''' Öffnen eines Email-Clients zum Versenden eienr Nachricht
    ''' </summary>
    ''' <param name="toAddress">E-Mail-Adresse</param>
    ''' <param name="subject">Betreff der Email</param>
    ''' <param name="body">Inhalt der Email</param>
    ''' <param name="ccAddress">Kopie an email-Adresse</param>
    ''' <param name="bcAddress">Blind-Kopie an email-Adresse</param>
    ''' <param name="attachmentPath">Anlage Email-Datei als voller Pfad</param>
    Public Function OpenClient(ByVal toAddress As String, ByVal subject As String, ByVal body As String, Optional ByVal ccAddress As String = "", Optional ByVal bcAddress As String = "", Optional ByVal attachmentPath As String = "") As Boolean
        ' An empty address returns False without starting anything.
        If toAddress.Length > 0 Then
            Dim strLink As New StringBuilder
            With strLink
                .Append("mailto:" & toAddress)
                .Append("?subject=" & Uri.EscapeDataString(subject))
                If ccAddress.Length > 0 Then .Append("&cc=" & ccAddress)
                If bcAddress.Length > 0 Then .Append("&bcc=" & bcAddress)

                .Append("&body=" & Uri.EscapeDataString(body))
                If attachmentPath.Length > 0 Then .Append("&Attach=""" & attachmentPath & """")
            End With
            Return ExecuteFile(strLink.ToString)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns True when Start did not throw; it does not wait for the client. The Process is
    ''' disposed either way.
    ''' </summary>
    Private Function ExecuteFile(ByVal fileName As String) As Boolean
        Dim myProcess As New Process
        Dim myStartInfo As ProcessStartInfo
        Dim blnCreate As Boolean
        blnCreate = True

        With myProcess
            myStartInfo = .StartInfo
            myStartInfo.FileName = fileName
            myStartInfo.UseShellExecute = True
            myStartInfo.RedirectStandardOutput = False
            Try
                .Start()
            Catch ex As Exception
                blnCreate = False
            Finally
                .Dispose()
            End Try
        End With

        Return blnCreate
    End Function


End Class

Public Class cUpdateHelper
    Private m_UpdateURL As String
    Private m_UpdateCounter As String
    Public Sub New(ByVal URL As String)
        m_UpdateURL = URL
    End Sub
    Public Sub New(ByVal URL As String, ByVal UpdateCounter As String)
        m_UpdateURL = URL
        m_UpdateCounter = UpdateCounter
    End Sub
    ''' <summary>
    ''' Prüft, ob auf dem Server eine neuere Version vorhanden ist.
    ''' </summary>
    Public Function CheckForUpdate(ByVal CurrentVersion As String, Optional ByVal ProxySettings As Hashtable = Nothing, Optional ByVal Hint As Object = Nothing) As Boolean
        Dim lProxy As System.Net.WebProxy = Nothing
        Dim lCredentials As System.Net.NetworkCredential = Nothing
        Dim lUseProxy As Boolean = False
        Dim lProxyError As Boolean = False
        Dim lServerVersion As Int32
        Dim lSplit() As String
        '################################
        ''' Proxyinformationen setzen
        '################################
        Try
            ' A missing table or key, or a value that does not convert to Boolean, lands in the
            ' Catch. If the Catch runs after lUseProxy was set, the proxy is still not bound. The
            ' request then uses the default proxy.
            If ProxySettings.Item("UseProxy").ToString Then
                lProxy = New System.Net.WebProxy(ProxySettings.Item("Proxyserver").ToString, _
                                                 CInt(ProxySettings.Item("ProxyPort")))
                '### Proxy aktieren
                lUseProxy = True
            End If

            ''' Anmeldedaten des Proxys anfügen
            If ProxySettings.Item("UseProxyAuth").ToString Then
                lCredentials = New System.Net.NetworkCredential(ProxySettings.Item("ProxyUserName").ToString, _
                                                                ProxySettings.Item("ProxyUserPass").ToString)
            End If
            ''' Sind Proxy und Anmeldedaten gesetzt, werden diese an den Request gebunden
            If Not lProxy Is Nothing AndAlso Not lCredentials Is Nothing Then
                ' Credentials are attached only when both a proxy and proxy login are configured.
                lProxy.Credentials = lCredentials
            End If
        Catch ex As Exception
            lProxyError = True
        End Try
        ''' Default: Proxy wird nicht verwendet
        Dim request As System.Net.HttpWebRequest = DirectCast(System.Net.HttpWebRequest.Create(m_UpdateURL), System.Net.HttpWebRequest)
        ''' Proxy nur definieren, wenn kein Fehler aufgetreten ist.
        If lProxyError = False Then
            ''' Proxy nur binden, wenn UseProxy = True ist.
            If lUseProxy Then request.Proxy = lProxy
        End If

        ''' ##################################
        ''' HTTP-Request erzeugen 
        ''' ##################################
        Try
            Dim myResponse As System.Net.HttpWebResponse = DirectCast(request.GetResponse, System.Net.HttpWebResponse)
            Dim myStream As System.IO.Stream = myResponse.GetResponseStream()
            Dim myReader As New System.IO.StreamReader(myStream)

            ''' ##################################
            ''' Serverversion lesen
            ''' ##################################
            lServerVersion = CInt(myReader.ReadLine())
            myResponse.Close()

            lSplit = CurrentVersion.Split("."c)
            ' 1.0.27.08 gives 2708; Version.ToString drops the revision's leading zero, so it is padded back.
            If CInt(lSplit(2) & lSplit(3).PadLeft(2, "0"c)) < lServerVersion Then
                ''' Updateinformation vorhanden
                Return True
            Else
                ''' kein Update
                Return False
            End If
        Catch ex As Net.WebException
            ''' Das anfordern der URL hat nicht funktioniert
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Sub CreateXMLPath(ByVal Folder As String, ByVal AppPath As String)
        Try

            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If

            Dim lEncoding As New System.Text.UnicodeEncoding
            ' The file is written as UTF-16 and any existing Path.xml is overwritten. Errors are
            ' shown in a message box and not passed to the caller.
            Dim lWriter As New Xml.XmlTextWriter(Folder & "\Path.xml", lEncoding)
            With lWriter
                .Formatting = Formatting.Indented
                .Indentation = 4

                ' XML-DOCUMENT HEAD
                .WriteStartDocument()


                .WriteStartElement("Settings")

                ''' Speicherziel der Dateien.
                .WriteStartElement("AppPath")
                .WriteAttributeString("StartPath", AppPath)
                .WriteEndElement()

                ''' Pfad zur Applikation
                .WriteStartElement("UpdatePath")
                .WriteAttributeString("UpdatePath", IO.Path.Combine(AppPath, "Updater.exe"))
                .WriteEndElement()

                ' Close also ends the Settings element, which is still open at this point.
                .Close()
            End With


        Catch ex As Exception
            MsgBox("Es ist ein Fehler aufgetreten: " & vbNewLine & vbNewLine & ex.Message, , "GGH-Updater")
        End Try
    End Sub

    ''' <summary>
    ''' Reads from LocalAppData\GoGetHardware\Path.xml. CreateXMLPath must be given that folder for
    ''' the paths to be found here. Returns Nothing when reading fails.
    ''' </summary>
    Public Function ReadXMLPath() As ArrayList
        Dim lPath As New ArrayList
        Dim lReader As New System.Xml.XmlTextReader(cMain.GetLocalApplicationFolder() & "Path.xml")
        ' A DOCTYPE in the file is skipped, not processed.
        lReader.DtdProcessing = Xml.DtdProcessing.Ignore
        Try
            With lReader
                While .Read

                    Select Case .NodeType
                        Case Is = Xml.XmlNodeType.Element

                            ' Every attribute of every element is added in document order, and
                            ' both branches add the value. For a file written by CreateXMLPath,
                            ' index 0 is the start path and index 1 the updater path.
                            If .AttributeCount > 0 Then
                                While .MoveToNextAttribute
                                    If .Name = "StartPath" Then
                                        lPath.Add(.Value)
                                    Else
                                        lPath.Add(.Value)
                                    End If
                                End While
                            End If

                    End Select
                End While
                .Close()
            End With
            Return lPath
        Catch ex As Exception
            lReader.Close()
            Return Nothing
        End Try
    End Function


End Class
