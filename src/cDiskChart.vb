Public Class cDiskChart
    Public Structure XMLSort
        Implements IComparable

        Public m_SortType As SortTypes
        Public m_Text As String
        Public m_TotalSize As Long
        Public m_XML As Xml.XmlNode

        Public Function CompareTo(obj As Object) As Integer _
         Implements IComparable.CompareTo
            ' Sort direction comes from the sort type copied into each item, and descending orders
            ' just swap the operands; an unset sort type matches no case and returns 0, so every
            ' pair compares equal.
            With DirectCast(obj, XMLSort)
                Select Case Me.m_SortType
                    Case SortTypes.AlphaAsc 'case 1
                        Return Me.m_Text.CompareTo(.m_Text)

                    Case SortTypes.AlphaDesc 'case 2
                        Return .m_Text.CompareTo(Me.m_Text)


                    Case SortTypes.NumericAsc 'case 3
                        Return Me.m_TotalSize.CompareTo(.m_TotalSize)


                    Case SortTypes.NumericDesc 'case 4
                        Return .m_TotalSize.CompareTo(Me.m_TotalSize)

                End Select
            End With
        End Function

    End Structure

    Private Enum RefreshTargets
        Drive = 1
        Directory = 2
    End Enum

    Public Enum SortTypes
        AlphaAsc = 1
        AlphaDesc = 2
        NumericAsc = 3
        NumericDesc = 4
    End Enum


    Private m_RefreshTarget As RefreshTargets
    Private m_SortType As SortTypes

    Private m_TreeXML As Xml.XmlDocument

    Private m_PieChart As PieChart
    Private m_PieSelectedNode As TreeNode
    Private m_LoadControl As Boolean
    Private WithEvents m_PrintingDocument As Printing.PrintDocument
    Private m_PrintImage As Image
    Private m_PrintPreviewDialog As New PrintPreviewDialog
    Private m_PageSetupDialog As New PageSetupDialog
    Private m_Progress As Threading.Thread
    Private m_ProgressForm As uiProgress
    Private Sub cDiskChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.m_TreeXML = New Xml.XmlDocument
        Me.m_RefreshTarget = RefreshTargets.Drive
        Me.m_SortType = SortTypes.AlphaAsc
        Me.m_PieChart = New PieChart
        Call LoadDriveList()
        ' Matches the chart background to the control so the empty area blends in.
        Me.picChart.BackColor = Me.BackColor
    End Sub

#Region "Loading and Refreshing"
    'Fill the list of drives
    Private Sub LoadDriveList()
        Me.m_LoadControl = True
        Me.m_RefreshTarget = RefreshTargets.Drive
        With Me.cbo_Drives
            .DataSource = cFilesystem.GetDrives(cFilesystem.Drivetypes.Local, "")

            .DisplayMember = "Name"
            .ValueMember = "Value"
        End With
        Me.m_LoadControl = False
    End Sub

    'Refresh the treeview to reflect new data or the change of sort order
    Private Sub RefreshTreeDisplay()
        Call Me.RefreshTreeDisplay("")
    End Sub

    Private Sub RefreshTreeDisplay(ByVal sPath As String)


        'if we have data to work with..
        If Me.m_TreeXML.ChildNodes.Count > 0 Then
            ' clear out the treeview
            Me.tvDirectory.Nodes.Clear()
            'process the XMl to create the treeview
            Call Me.AddTreeViewChildNodes(Me.tvDirectory.Nodes, Me.m_TreeXML.ChildNodes(0), sPath)
        End If

        'draw the piechart to reflect new size data
        Call Me.DrawPieChart(sPath)
    End Sub

    'helper function to process a node
    Private Sub AddTreeViewChildNodes(ByVal ParentNodes As System.Windows.Forms.TreeNodeCollection, _
                                      ByVal xNode As Xml.XmlNode, ByVal ExpandedPath As String)
        'define MB as size indicator
        Dim sFSUnit As String = "MB"
        Dim lSize As Int64 = 0
        Dim dblFolderSize As Double = 0

        Dim fPathNode As Double
        Dim tn As TreeNode
        Dim sText As String

        'make sure it's not the root node
        If xNode.Name <> "root" Then
            'calculate size of files contained directly in node

            'Try to make filesize readable.
            lSize = Convert.ToInt64(xNode.Attributes("filesize").Value)
            ' Bytes to MB, e.g. 1,572,864 / 1024 / 1024 = 1.50.
            dblFolderSize = lSize / 1024 / 1024
            If dblFolderSize > 0 Then
                Dim sSize As String = Format(dblFolderSize, "##,###,##0.00")
                ' Padding to 15 characters right-aligns the sizes down the tree.
                sText = sSize.PadLeft(15, " "c)
                ' SliceToNode finds this entry by the " [Files]" text, so it must stay in the
                ' label.
                sText = sText & " " + sFSUnit + " [Files]"

                tn = ParentNodes.Add(sText)
                tn.ImageIndex = 0
                tn.SelectedImageIndex = 0
                ' Tags hold the XML pathname; FindNode and RefreshTreeData look nodes up by it.
                tn.Tag = xNode.Attributes("pathname").Value
            End If

            Dim tmpXMLSort As XMLSort

            Dim al As ArrayList = Me.SortChildren(xNode)
            Dim tmpNextXML As Xml.XmlNode

            For Each i As Object In al
                tmpXMLSort = DirectCast(i, XMLSort)
                tmpNextXML = tmpXMLSort.m_XML

                fPathNode = tmpXMLSort.m_TotalSize / 1024 / 1024
                Dim sSize As String = Format(fPathNode, "##,###,##0.00")
                sText = sSize.PadLeft(15, " "c) + " " + sFSUnit + " " + tmpXMLSort.m_Text

                tn = ParentNodes.Add(sText)
                tn.ImageIndex = 1
                tn.SelectedImageIndex = 1
                tn.Tag = tmpNextXML.Attributes("pathname").Value

                'figure out if we should expand this node
                If CStr(tn.Tag) = ExpandedPath Then
                    'yup we found the expanded node
                    tn.EnsureVisible()
                    tn.Expand()
                    Me.tvDirectory.SelectedNode = tn
                End If

                'recurse down to the next level
                Call Me.AddTreeViewChildNodes(tn.Nodes, tmpNextXML, ExpandedPath)
            Next
        Else

            'we have enterted the root node. Skip it by calling ourself with the child node
            Call Me.AddTreeViewChildNodes(ParentNodes, xNode.ChildNodes(0), ExpandedPath)
        End If
    End Sub

    Private Function SortChildren(ByVal xNode As Xml.XmlNode) As ArrayList
        Dim l_AL As New ArrayList
        Dim sTemp() As String
        Dim lTotalSize As Long
        Dim lDirSize As Long = 0
        Dim t_XMLSort As XMLSort
        For Each o_Node As Xml.XmlNode In xNode.ChildNodes
            sTemp = o_Node.Attributes("pathname").Value.Split("\"c)
            lDirSize = Convert.ToInt64(o_Node.Attributes("filesize").Value)

            ' A folder's total is its own files plus everything below it, e.g. 1,000 + 4,000 bytes
            ' gives 5,000.
            lTotalSize = Convert.ToInt64(o_Node.Attributes("subdirsize").Value) + lDirSize
            With t_XMLSort
                .m_SortType = Me.m_SortType
                .m_TotalSize = lTotalSize
                ' Only the last path segment is shown, e.g. "Docs" for "C:\Users\Docs".
                .m_Text = sTemp(sTemp.Length - 1)
                .m_XML = o_Node
            End With
            l_AL.Add(t_XMLSort)
        Next

        l_AL.Sort()
        Return l_AL
    End Function

    Private Function DriveToFilename(ByVal sPath As String) As String
        Dim sTemp() As String
        'remove the VolumeSeparator from the drive
        sTemp = sPath.Replace(System.IO.Path.VolumeSeparatorChar, "").Split(System.IO.Path.DirectorySeparatorChar)

        'sTemp(0) will contain the drive letter or share name
        Return sTemp(0) + ".xml"
    End Function

    Private Sub LoadFromXML(ByVal sPath As String)
        'if the xml file exists...
        If IO.File.Exists(sPath) Then
            'load it into the xml document
            Me.m_TreeXML.Load(sPath)

            'refresh the display
            Me.RefreshTreeDisplay()
        Else
            'file does not exist, set control back to original state
            Me.tvDirectory.Nodes.Clear()

            Dim bmp As Bitmap
            Dim g As Graphics = Me.picChart.CreateGraphics
            bmp = New Bitmap(Me.picChart.ClientSize.Width, Me.picChart.ClientSize.Height, g)
            Me.picChart.Image = bmp
            g.Dispose()

            ' Called on the type, not on m_PieChart.
            PieChart.ClearValues() 'no values

        End If

    End Sub
#End Region

#Region "Event Handlers"
    Private Sub cbo_Drives_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_Drives.SelectedValueChanged
        'if our current changes are caused by code, return out...
        If Me.m_LoadControl = False Then
            Try
                ' A missing or unreadable cache file only empties the tree.
                Me.LoadFromXML(cMain.GetLocalApplicationFolder() + Me.DriveToFilename(CStr(Me.cbo_Drives.SelectedValue)))
            Catch ex As Exception
                'no xml file for this drive
                Me.tvDirectory.Nodes.Clear()
            End Try
        End If
    End Sub

    Private Sub tvDirectory_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvDirectory.AfterSelect
        'the use has selected a new folder
        Me.m_RefreshTarget = RefreshTargets.Directory

        'redraw the piechart
        Call Me.DrawPieChart(CStr(Me.tvDirectory.SelectedNode.Tag))
    End Sub

    Private Sub cbo_Drives_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_Drives.GotFocus
        ' Focusing the drive list makes the next scan cover the whole drive.
        Me.m_RefreshTarget = RefreshTargets.Drive
    End Sub
#End Region

#Region "Piechart"
    Private Function FindNode(ByVal sPath As String) As Xml.XmlNode
        'decompose the path into elements
        Dim sTemp() As String = sPath.Split(System.IO.Path.DirectorySeparatorChar)

        'track the evolving path
        Dim sCurrentPath As String = ""

        'define working variable
        Dim n_Node As Xml.XmlNode
        Dim o_Sub As Xml.XmlNode

        n_Node = Me.m_TreeXML.ChildNodes(0)

        'traverse the path to the requested node
        For iCount As Short = 0 To sTemp.Length - 1

            'see if this is root node
            If sCurrentPath = "" Then

                'if it is, start adding the path together
                sCurrentPath = sTemp(iCount) & System.IO.Path.DirectorySeparatorChar

            Else
                'we are in a subdir, so add it plus a delimiter
                If iCount > 1 Then
                    ' Only the second segment is appended without a separator, because the first
                    ' already ends in one.
                    sCurrentPath = sCurrentPath & System.IO.Path.DirectorySeparatorChar & sTemp(iCount)
                Else
                    sCurrentPath = sCurrentPath & sTemp(iCount)
                End If
            End If

            'find the matching path node and store it
            For Each o_Sub In n_Node.ChildNodes
                ' When no child matches, n_Node stays put, so the result is the deepest node that
                ' did match; an empty path returns the root element unless a child's pathname is
                ' exactly the separator.
                If o_Sub.Attributes("pathname").Value = sCurrentPath Then
                    n_Node = o_Sub
                    Exit For
                End If
            Next

        Next

        Return n_Node
    End Function

    Private Sub SetPiechartValues(ByVal sPath As String)
        Dim al_SortedList As ArrayList
        Dim l_Size As Long

        Dim o_RootNode As Xml.XmlNode = Me.FindNode(sPath)


        'get a sorted list of the nodes we want
        al_SortedList = Me.SortChildren(o_RootNode)

        'special case for root drive
        If sPath = "" Then
            ' The root element has no "filesize" of its own, so the empty path switches to its
            ' first child before sizes are read.
            o_RootNode = o_RootNode.ChildNodes(0)
            al_SortedList = Me.SortChildren(o_RootNode)
        End If

        l_Size = Convert.ToInt64(o_RootNode.Attributes("filesize").Value)

        ' At drive level the "[Files]" slice is always added, even at zero size; below that it is
        ' added only when the folder holds files directly.
        If l_Size > 0 Or sPath = "" Then
            'add an entry for files at the current level
            Me.m_PieChart.AddValue(" [Files]", CStr(l_Size))
        End If

        'add the subdirectories
        For Each o_Item As Object In al_SortedList
            With DirectCast(o_Item, XMLSort)
                Me.m_PieChart.AddValue(.m_Text, CStr(.m_TotalSize))
            End With
        Next

    End Sub

    Private Sub DrawPieChart(ByVal sPath As String)
        'This function sets the values on the pie chart.

        'so now use the data to set up a piechart
        PieChart.ClearValues()
        Call Me.SetPiechartValues(sPath)

        'now that the pie objects are set, call the drawchart method
        Me.m_PieChart.DrawChart(Me.picChart)

    End Sub

    Private Sub picChart_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picChart.MouseDown
        'define the node that corresponds to the selected slice
        Dim nNode As TreeNode
        Dim iSelectedSlice As Integer

        'ask the piechart which slice it is
        iSelectedSlice = Me.m_PieChart.SelectSlice(e.X, e.Y, Me.picChart)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            'if the user selects a slice, then we need to find the
            'corresponding node in the treeview.

            If iSelectedSlice <> -1 Then
                'find the node
                nNode = Me.SliceToNode(iSelectedSlice)
                'select it in the treeview
                Me.tvDirectory.SelectedNode = nNode
                ' SliceToNode returns Nothing when the tree is empty.
                If Not nNode Is Nothing Then
                    nNode.Expand()
                    nNode.EnsureVisible()
                End If

            End If
        End If

    End Sub

    Private Sub tvDirectory_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvDirectory.MouseDown
        Dim tn As TreeNode

        If e.Button = Windows.Forms.MouseButtons.Right Then
            tn = Me.tvDirectory.GetNodeAt(e.X, e.Y)
            ' Selecting here raises AfterSelect, which redraws the chart for the right-clicked
            ' folder.
            Me.tvDirectory.SelectedNode = tn

            'make PieChart selected node void
            'now xml node and pie selected node are the same
            If Not tn Is Nothing Then
                ' From now on a rescan uses the tree selection, not a slice.
                Me.m_PieSelectedNode = Nothing
            End If
        End If
    End Sub

    Private Sub RefreshTreeData()
        Dim sCurrentDrive As String = CStr(Me.cbo_Drives.SelectedValue)
        Dim xDoc As Xml.XmlDocument
        Dim xNode As Xml.XmlNode

        'reset the selected node back to root if it's not set
        If Me.tvDirectory.SelectedNode Is Nothing Then
            Me.m_RefreshTarget = RefreshTargets.Drive
        End If

        If Me.m_RefreshTarget = RefreshTargets.Directory Then

            'refresh the directory that has been selected by the user

            Dim sPath As String

            'check if a pie node has been selected
            If Not Me.m_PieSelectedNode Is Nothing Then
                sPath = CStr(Me.m_PieSelectedNode.Tag)
            Else
                'otherwise work on the selected treenode
                sPath = CStr(tvDirectory.SelectedNode.Tag)
            End If

            Dim xTempNode As Xml.XmlNode = Me.FindNode(sPath)
            xNode = xTempNode.ParentNode
            ' The old subtree is removed and its parent is handed to DirectoryToXML, so the
            ' rescanned folder does not appear twice.
            xNode.RemoveChild(xTempNode)

            cFilesystem.DirectoryToXML(sPath, xNode)

            'save the xml doc and reload it
            Me.m_TreeXML.Save(cMain.GetLocalApplicationFolder() + Me.DriveToFilename(sCurrentDrive))

            'display the data for the selected directory
            Call Me.RefreshTreeDisplay(sPath)

        Else

            ' A drive scan replaces the whole cache with a fresh "root" document.
            xDoc = New Xml.XmlDocument
            xNode = xDoc.CreateElement("root")
            cFilesystem.DirectoryToXML(sCurrentDrive, xNode)
            xDoc.AppendChild(xNode)

            'make m_treexml thru doc
            'save the xml doc and reload it
            Me.m_TreeXML = xDoc
            Me.m_TreeXML.Save(cMain.GetLocalApplicationFolder() + Me.DriveToFilename(sCurrentDrive))

            'display the data for the newly created hierarchy
            Call Me.RefreshTreeDisplay()
        End If

    End Sub

    Private Function SliceToNode(ByVal SliceNumber As Integer) As TreeNode
        Dim nNode As TreeNode = Nothing

        If Me.tvDirectory.Nodes.Count = 0 Then
            Return nNode
        End If


        ' Jump to the current treeview node.
        'If no selection is made set the selected node to the root
        If Me.tvDirectory.SelectedNode Is Nothing Then
            ' With nothing selected, start from the first top-level node. The drive's pie always
            ' starts with its [Files] slice, so without a [Files] node slice n is top-level node n - 1.
            nNode = Me.tvDirectory.Nodes.Item(0)
            If nNode.Text.IndexOf(" [Files]") = -1 Then Return Me.tvDirectory.Nodes.Item(SliceNumber - 1)
        Else
            nNode = Me.tvDirectory.SelectedNode
        End If

        'first we have to figure out if the node has a file entry at the top
        If nNode.Text.IndexOf(" [Files]") > -1 Then
            'add one to the slicenumber to compensate for no [files] entry in pie
            For iCounter As Short = 1 To SliceNumber
                nNode = nNode.NextNode
            Next
        Else
            'no [Files] entry, so just point at the child node
            nNode = nNode.Nodes.Item(SliceNumber)
        End If

        Return nNode

    End Function
#End Region

#Region "Menu Event Handlers"
    Private Sub cmd_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Refresh.Click
        Call LoadDriveList()
    End Sub

    Private Sub ShowProgress()
        m_ProgressForm = New uiProgress
        m_ProgressForm.WindowState = FormWindowState.Normal
        m_ProgressForm.ShowDialog()
    End Sub

    Private Sub cmd_Scan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Scan.Click
        'get the currently selected item

        My.Forms.uiMain.Enabled = False
        ' The progress dialog gets its own thread so its modal loop can run while the scan blocks
        ' this one; it is closed on that thread once the scan returns.
        m_Progress = New System.Threading.Thread(AddressOf Me.ShowProgress)
        m_Progress.Start()

        'make PieChart selected node void
        'now xml node and pie selected node are the same
        Me.m_PieSelectedNode = Nothing
        'Now we do the actual job...
        Try
            Me.RefreshTreeData()
            'now the job is done
        Finally
            ' Also when the scan throws: waits until the dialog shows; closing it on its own thread
            ' ends its modal loop.
            While m_ProgressForm Is Nothing OrElse Not m_ProgressForm.Visible
                Threading.Thread.Sleep(10)
            End While
            m_ProgressForm.Invoke(New MethodInvoker(AddressOf m_ProgressForm.Close))
            My.Forms.uiMain.Enabled = True
        End Try
    End Sub
#End Region

#Region "Print capabilities"
    Private Sub m_PrintingDocument_PrintPage(ByVal sender As Object, _
   ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
   Handles m_PrintingDocument.PrintPage
        e.Graphics.DrawImage(Me.m_PrintImage, 0, 0)
    End Sub

    Public Function GetImageToPrint() As Bitmap
        Dim bmpToImage As Bitmap
        Dim iWidth, iHeight As Integer
        ' Takes 2 pixels off to leave out the 1-pixel FixedSingle border on each side.
        iWidth = (Me.picChart.Width - 2)
        iHeight = (Me.picChart.Height - 2)

        bmpToImage = New Bitmap(iWidth, iHeight)
        Me.picChart.DrawToBitmap(bmpToImage, _
            System.Drawing.Rectangle.FromLTRB(0, 0, iWidth, iHeight))

        ' The caller owns the bitmap and must dispose it.
        Return bmpToImage
    End Function

    Private Sub cmd_PrintChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_PrintChart.Click

        Dim i_PrintImage As Bitmap = Me.GetImageToPrint()


        ' A clone is kept for PrintPage because the original is disposed when this handler ends.
        If Me.m_PrintImage IsNot Nothing Then Me.m_PrintImage.Dispose()
        Me.m_PrintImage = CType(i_PrintImage.Clone, Image)
        Me.m_PrintingDocument = New Printing.PrintDocument


        ' Sharing the document's default page settings makes the page setup choices apply when
        ' printing.
        Me.m_PageSetupDialog.PageSettings = _
  Me.m_PrintingDocument.DefaultPageSettings
        With Me.m_PageSetupDialog
            If .ShowDialog = DialogResult.OK Then
                Me.m_PrintPreviewDialog.Document = Me.m_PrintingDocument
                ' The preview raises PrintPage, which draws the image at the page origin.
                Me.m_PrintPreviewDialog.ShowDialog()
            End If
        End With

        i_PrintImage.Dispose()
    End Sub

    Private Sub cmd_SaveChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_SaveChart.Click
        Dim sfdImage As New SaveFileDialog

        'only accept bmp files..
        With sfdImage
            .Filter = "Bitmap|*.bmp"
            If .ShowDialog = DialogResult.OK Then
                Dim i_SaveImage As Bitmap

                i_SaveImage = Me.GetImageToPrint()
                i_SaveImage.Save(.FileName)
                i_SaveImage.Dispose()

            End If

        End With
    End Sub
#End Region

End Class
