Imports Microsoft.Win32
Imports System.Xml

Public Class cXMLTree

    Private m_XMLDocument As XmlDocument
    Sub New()
        m_XMLDocument = New XmlDocument
    End Sub


    Sub TreeViewToXml(ByVal TreeView As TreeView, ByVal Path As String)
        m_XMLDocument.RemoveAll()
        m_XMLDocument.AppendChild(m_XMLDocument.CreateElement("ROOT"))
        RekursivExportXML(m_XMLDocument.DocumentElement, TreeView.Nodes)
        m_XMLDocument.Save(Path)
    End Sub

    Sub XmlToTreeView(ByVal Path As String, ByVal TreeView As TreeView)
        m_XMLDocument.Load(Path)
        TreeView.Nodes.Clear()
        ImportRekursivXML(TreeView.Nodes, m_XMLDocument.DocumentElement.ChildNodes)
    End Sub

    Private Function RekursivExportXML(ByVal NodeElement As XmlNode, ByVal m_TreeNodeCollection As TreeNodeCollection) As XmlNode
        Dim CurrentNode As TreeNode
        Dim CurrentNode2 As XmlNode = Nothing
        For Each CurrentNode In m_TreeNodeCollection
            CurrentNode2 = m_XMLDocument.CreateElement("TreeViewNode")

            CurrentNode2.Attributes.Append(m_XMLDocument.CreateAttribute("text"))
            CurrentNode2.Attributes("text").Value = CurrentNode.Text

            CurrentNode2.Attributes.Append(m_XMLDocument.CreateAttribute("name"))
            CurrentNode2.Attributes("name").Value = CurrentNode.Name

            CurrentNode2.Attributes.Append(m_XMLDocument.CreateAttribute("tag"))
            CurrentNode2.Attributes("tag").Value = CType(CurrentNode.Tag, String)

            CurrentNode2.Attributes.Append(m_XMLDocument.CreateAttribute("imagekey"))
            CurrentNode2.Attributes("imagekey").Value = CurrentNode.ImageKey

            CurrentNode2.Attributes.Append(m_XMLDocument.CreateAttribute("selectedimagekey"))
            CurrentNode2.Attributes("selectedimagekey").Value = CurrentNode.SelectedImageKey

            If Not NodeElement Is Nothing Then
                NodeElement.AppendChild(CurrentNode2)
            End If
            If CurrentNode.Nodes.Count > 0 Then
                RekursivExportXML(CurrentNode2, CurrentNode.Nodes)
            End If
        Next
        Return CurrentNode2
    End Function

    Private Sub ImportRekursivXML(ByVal m_TreeNodeCollection As TreeNodeCollection, ByVal m_XMLNodeList As XmlNodeList)
        Dim CurrentNode As TreeNode
        Dim CurrentNode2 As XmlNode

        For Each CurrentNode2 In m_XMLNodeList
            CurrentNode = New TreeNode(CurrentNode2.Attributes("text").Value)
            CurrentNode.Tag = CurrentNode2.Attributes("tag").Value
            CurrentNode.Name = CurrentNode2.Attributes("name").Value
            CurrentNode.ImageKey = CurrentNode2.Attributes("imagekey").Value
            CurrentNode.SelectedImageKey = CurrentNode2.Attributes("selectedimagekey").Value
            If CurrentNode2.ChildNodes.Count > 0 Then
                ImportRekursivXML(CurrentNode.Nodes, CurrentNode2.ChildNodes)
            End If
            m_TreeNodeCollection.Add(CurrentNode)
        Next

    End Sub


End Class
