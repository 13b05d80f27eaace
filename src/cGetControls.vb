' Copies display text between Windows Forms controls and a .resx file in the startup folder's
' ressourcen folder, in either direction. The constructor opens a writer or a reader, depending on
' the mode. Translate then walks a container's controls recursively. In ReadFormForm it adds each
' control's name and text to the writer; in WriteToForm it looks each name up through Read_ResX
' and sets the text. Besides plain controls, it visits tree nodes, list view columns and context
' menu items, and the items on cHeaderStrip controls. Translate must get the mode the instance was
' built with, because the other of reader or writer stays Nothing.
Imports System.IO
Imports System.Resources

Public Class cGetControls
    ''' <summary>
    ''' Set only in ReadFormForm mode. Entries added with AddResource reach the file only when the
    ''' writer is generated or closed, which nothing in this class does.
    ''' </summary>
    Public m_ResXWriter As ResXResourceWriter
    ''' <summary>
    ''' Set in WriteToForm and ReadMessageString modes, and enumerated by Read_ResX on each lookup.
    ''' </summary>
    Public m_ResXReader As ResXResourceReader

    Public Sub New(ByVal Owner As Windows.Forms.Form, ByVal Language As String, ByVal Mode As FormMode, Optional ByVal Message As String = Nothing)
        Select Case Mode
            Case FormMode.ReadFormForm
                ' The file path is the startup folder plus "ressourcen\" plus the language name,
                ' so Language must be a bare file name such as "en.resx". Only one of reader or
                ' writer is created per instance, matching the mode.
                m_ResXWriter = New ResXResourceWriter(Path.Combine(Application.StartupPath, "ressourcen\" & Language))
            Case FormMode.WriteToForm
                m_ResXReader = New ResXResourceReader(Path.Combine(Application.StartupPath, "ressourcen\" & Language))
            Case FormMode.ReadMessageString
                m_ResXReader = New ResXResourceReader(Path.Combine(Application.StartupPath, "ressourcen\" & Language))
        End Select

    End Sub
    ''' <summary>
    ''' The mode picks both the stream the constructor opens and the direction Translate copies
    ''' text. In ReadMessageString, Translate only refills cmb_Select and does not recurse, which
    ''' leaves Read_ResX for direct key lookups.
    ''' </summary>
    Public Enum FormMode
        ReadFormForm
        WriteToForm
        ReadMessageString
    End Enum

    ''' <summary>
    ''' Container is late bound, so any object with HasChildren and Controls members works. Nested
    ''' containers are reached by the recursive call at the end of the loop. Language is passed
    ''' along to that call but not otherwise used.
    ''' </summary>
    Sub Translate(ByVal Container As Object, ByVal Language As String, ByVal Mode As FormMode)

        If Not Container.HasChildren Then Exit Sub
        For Each c In Container.Controls

            ' This reads from the file (ReadFormForm has no reader). The stored value is a "|"-separated
            ' list, so "A|B|C" becomes three items.
            If c.Name = "cmb_Select" And Mode <> FormMode.ReadFormForm Then
                c.Items.Clear()
                c.Items.AddRange(Read_ResX(c.Name & ".Items").Split("|"))
            End If

            Select Case Mode
                Case FormMode.ReadFormForm
                    ' A named control is stored unless its type is one of those listed; TypeOf
                    ' also matches classes derived from them. For example, a Label named lbl_Title
                    ' with text Name becomes the key lbl_Title with the value Name.
                    If Not c.Name = "" _
                    And Not TypeOf (c) Is System.Windows.Forms.PictureBox _
                    And Not TypeOf (c) Is System.Windows.Forms.MaskedTextBox _
                    And Not TypeOf (c) Is System.Windows.Forms.ComboBox _
                    And Not TypeOf (c) Is System.Windows.Forms.NumericUpDown _
                    And Not TypeOf (c) Is System.Windows.Forms.TextBox _
                    And Not TypeOf (c) Is System.Windows.Forms.SplitContainer _
                    And Not TypeOf (c) Is System.Windows.Forms.ListView _
                    And Not TypeOf (c) Is System.Windows.Forms.TreeView _
                    And Not TypeOf (c) Is System.Windows.Forms.Panel _
                    And Not TypeOf (c) Is System.Windows.Forms.RichTextBox _
                    And Not TypeOf (c) Is cHeaderStrip _
                    And Not TypeOf (c) Is System.Windows.Forms.SplitterPanel Then
                        m_ResXWriter.AddResource(c.name, c.text)
                    End If

                Case FormMode.WriteToForm
                    ' Read_ResX returns "" for a missing key, so a control without a stored entry,
                    ' such as a text box, keeps its text.
                    Dim Caption As String = Read_ResX(c.Name)
                    If Caption <> "" Then c.text = Caption
            End Select


            ' Only root nodes and their direct children are visited, so grandchildren are skipped.
            ' In WriteToForm the text is set without the empty check used for controls, so a node
            ' without an entry ends up with an empty string.
            If TypeOf c Is System.Windows.Forms.TreeView Then
                Dim t As TreeNode

                For Each t In c.Nodes
                    With t
                        Select Case Mode
                            Case FormMode.ReadFormForm
                                m_ResXWriter.AddResource(t.Name, t.Text)
                            Case FormMode.WriteToForm
                                t.Text = Read_ResX(t.Name)
                        End Select

                        If t.Nodes.Count Then
                            Dim childNode As TreeNode
                            For Each childNode In t.Nodes
                                Select Case Mode
                                    Case FormMode.ReadFormForm
                                        m_ResXWriter.AddResource(childNode.Name, childNode.Text)
                                    Case FormMode.WriteToForm
                                        childNode.Text = Read_ResX(childNode.Name)
                                End Select

                            Next
                        End If
                    End With
                Next
            End If

            ' Only top-level context menu items are visited. Columns are keyed by their Tag rather
            ' than a name, so two columns with the same Tag read the same entry. For example, a
            ' column whose Tag is c1 shows the stored value for key c1.
            If TypeOf c Is System.Windows.Forms.ListView Then
                If c.ContextMenustrip IsNot Nothing Then
                    For Each item As ToolStripItem In c.ContextMenustrip.Items
                        Select Case Mode
                            Case FormMode.ReadFormForm
                                m_ResXWriter.AddResource(item.Name, item.Text)
                            Case FormMode.WriteToForm
                                item.Text = Read_ResX(item.Name)
                        End Select
                    Next
                End If

                For Each col As ColumnHeader In c.Columns
                    Select Case Mode
                        Case FormMode.ReadFormForm
                            m_ResXWriter.AddResource(col.Tag, col.Text)
                        Case FormMode.WriteToForm
                            col.Text = Read_ResX(CStr(col.Tag))
                    End Select
                Next
            End If

            ' Items are checked by type in turn: labels and buttons get their own text. Drop-down
            ' buttons also have their menu walked two levels deep, visiting only ToolStripMenuItem
            ' entries at each level.
            If TypeOf c Is cHeaderStrip Then
                If c.Items.Count <> 0 Then
                    For i As Integer = 0 To c.Items.Count - 1
                        If TypeOf c.Items(i) Is ToolStripLabel Then
                            Select Case Mode
                                Case FormMode.ReadFormForm
                                    m_ResXWriter.AddResource(c.Items(i).name, c.Items(i).text)

                                Case FormMode.WriteToForm

                                    c.Items(i).text = Read_ResX(c.Items(i).Name)
                            End Select

                        End If

                        If TypeOf c.Items(i) Is ToolStripButton Then
                            Select Case Mode
                                Case FormMode.ReadFormForm

                                    m_ResXWriter.AddResource(c.Items(i).name, c.Items(i).text)

                                Case FormMode.WriteToForm

                                    c.Items(i).text = Read_ResX(c.Items(i).Name)
                            End Select

                        End If
                        If TypeOf c.Items(i) Is ToolStripDropDownButton Then

                            Select Case Mode
                                Case FormMode.ReadFormForm

                                    m_ResXWriter.AddResource(c.Items(i).name, c.Items(i).text)


                                Case FormMode.WriteToForm

                                    c.Items(i).text = Read_ResX(c.Items(i).name)
                            End Select
                            If c.Items(i).HasDropDownItems Then
                                ' Any exception in this walk is caught and dropped. That ends the
                                ' walk of this button's menu, while the loop over the strip's
                                ' other items carries on.
                                Try
                                    For n As Integer = 0 To c.Items(i).dropdownitems.count - 1
                                        If TypeOf c.Items(i).dropdownitems.Item(n) Is ToolStripMenuItem Then
                                            Select Case Mode
                                                Case FormMode.ReadFormForm

                                                    m_ResXWriter.AddResource(c.Items(i).dropdownitems.Item(n).Name, c.Items(i).dropdownitems.Item(n).Text)

                                                Case FormMode.WriteToForm

                                                    c.Items(i).dropdownitems.Item(n).Text = Read_ResX(c.Items(i).dropdownitems.Item(n).Name)
                                            End Select
                                            If c.Items(i).dropdownitems.Item(n).HasDropDownItems Then
                                                For o As Integer = 0 To c.Items(i).dropdownitems.Item(n).dropdownitems.Count - 1

                                                    If TypeOf c.Items(i).dropdownitems.Item(n).dropdownitems.Item(o) Is ToolStripMenuItem Then
                                                        Select Case Mode
                                                            Case FormMode.ReadFormForm

                                                                m_ResXWriter.AddResource(c.Items(i).dropdownitems.Item(n).dropdownitems.Item(o).Name, _
                                                                                       c.Items(i).dropdownitems.Item(n).dropdownitems.Item(o).Text)

                                                            Case FormMode.WriteToForm

                                                                c.Items(i).dropdownitems.Item(n).dropdownitems.Item(o).Text = Read_ResX(c.Items(i).dropdownitems.Item(n).dropdownitems.Item(o).Name)

                                                        End Select
                                                    End If

                                                Next
                                            End If
                                        End If
                                    Next
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    Next

                End If
            End If
            ' Only the two copying modes recurse, and each passes its own mode down unchanged.
            If c.HasChildren Then

                Select Case Mode
                    Case FormMode.ReadFormForm
                        Translate(c, Language, FormMode.ReadFormForm)
                    Case FormMode.WriteToForm
                        Translate(c, Language, FormMode.WriteToForm)
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' Finds Key by a linear scan over every entry, so each control costs a full pass over the
    ''' file. If several entries match, the last one wins, and a missing key gives an empty string.
    ''' </summary>
    Public Function Read_ResX(ByVal Key As String) As String
        Dim Result As String = ""
        Dim dictEntry As DictionaryEntry
        Try
            For Each dictEntry In m_ResXReader
                If dictEntry.Key.ToString = Key Then
                    Result = dictEntry.Value.ToString
                End If
            Next
            m_ResXReader.Close()
            Return Result
        Catch Ex As Exception
            ' Errors come back as a plain Exception carrying only the original message. This
            ' includes the case where m_ResXReader is Nothing because the instance was built in
            ' ReadFormForm mode.
            Throw New Exception(Ex.Message)
        End Try

    End Function

End Class
