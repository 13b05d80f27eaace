Imports Microsoft.Win32
Imports System.Xml

Public Class cXMLTree

    ''' <summary>
    ''' One document is reused for both directions: each export clears it first and each import
    ''' replaces it by loading.
    ''' </summary>
    Private m_XMLDocument As XmlDocument
    Sub New()
        m_XMLDocument = New XmlDocument
    End Sub


    ''' <summary>
    ''' Writes the whole tree under a single ROOT element and saves it to Path, replacing any
    ''' existing file there.
    ''' </summary>
    Sub TreeViewToXml(ByVal TreeView As TreeView, ByVal Path As String)
        m_XMLDocument.RemoveAll()
        m_XMLDocument.AppendChild(m_XMLDocument.CreateElement("ROOT"))
        RekursivExportXML(m_XMLDocument.DocumentElement, TreeView.Nodes)
        m_XMLDocument.Save(Path)
    End Sub

    Sub XmlToTreeView(ByVal Path As String, ByVal TreeView As TreeView)
        m_XMLDocument.Load(Path)
        TreeView.Nodes.Clear()
        ' Only the children of the root element are read, so the ROOT wrapper written by
        ' TreeViewToXml produces no tree node of its own.
        ImportRekursivXML(TreeView.Nodes, m_XMLDocument.DocumentElement.ChildNodes)
    End Sub

    ''' <summary>
    ''' Appends one TreeViewNode element per tree node to NodeElement, storing text, name, tag,
    ''' imagekey and selectedimagekey as attributes, then recurses with the new element as parent.
    ''' The returned element is the one for the last node processed, or Nothing for an empty
    ''' collection; the callers shown ignore it.
    ''' </summary>
    Private Function RekursivExportXML(ByVal NodeElement As XmlNode, ByVal TreeNodes As TreeNodeCollection) As XmlNode
        Dim CurrentNode As TreeNode
        Dim CurrentXMLNode As XmlNode = Nothing
        For Each CurrentNode In TreeNodes
            CurrentXMLNode = m_XMLDocument.CreateElement("TreeViewNode")

            CurrentXMLNode.Attributes.Append(m_XMLDocument.CreateAttribute("text"))
            CurrentXMLNode.Attributes("text").Value = CurrentNode.Text

            CurrentXMLNode.Attributes.Append(m_XMLDocument.CreateAttribute("name"))
            CurrentXMLNode.Attributes("name").Value = CurrentNode.Name

            CurrentXMLNode.Attributes.Append(m_XMLDocument.CreateAttribute("tag"))
            ' CType to String needs Tag to be Nothing or convertible to a string; other Tag
            ' objects make this conversion throw.
            CurrentXMLNode.Attributes("tag").Value = CType(CurrentNode.Tag, String)

            CurrentXMLNode.Attributes.Append(m_XMLDocument.CreateAttribute("imagekey"))
            CurrentXMLNode.Attributes("imagekey").Value = CurrentNode.ImageKey

            CurrentXMLNode.Attributes.Append(m_XMLDocument.CreateAttribute("selectedimagekey"))
            CurrentXMLNode.Attributes("selectedimagekey").Value = CurrentNode.SelectedImageKey

            If Not NodeElement Is Nothing Then
                NodeElement.AppendChild(CurrentXMLNode)
            End If
            If CurrentNode.Nodes.Count > 0 Then
                RekursivExportXML(CurrentXMLNode, CurrentNode.Nodes)
            End If
        Next
        Return CurrentXMLNode
    End Function

    ''' <summary>
    ''' Every element read here has to carry all five attributes, because a missing one makes the
    ''' attribute lookup return Nothing and reading its Value then throws.
    ''' </summary>
    Private Sub ImportRekursivXML(ByVal TreeNodes As TreeNodeCollection, ByVal XMLNodes As XmlNodeList)
        Dim CurrentNode As TreeNode
        Dim CurrentXMLNode As XmlNode

        For Each CurrentXMLNode In XMLNodes
            CurrentNode = New TreeNode(CurrentXMLNode.Attributes("text").Value)
            CurrentNode.Tag = CurrentXMLNode.Attributes("tag").Value
            CurrentNode.Name = CurrentXMLNode.Attributes("name").Value
            CurrentNode.ImageKey = CurrentXMLNode.Attributes("imagekey").Value
            CurrentNode.SelectedImageKey = CurrentXMLNode.Attributes("selectedimagekey").Value
            ' Children are filled in before the node is added to its collection, so each subtree
            ' is complete when its node appears in the tree.
            If CurrentXMLNode.ChildNodes.Count > 0 Then
                ImportRekursivXML(CurrentNode.Nodes, CurrentXMLNode.ChildNodes)
            End If
            TreeNodes.Add(CurrentNode)
        Next

    End Sub


End Class
