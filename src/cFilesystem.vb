' Lists drive roots B through Z for selection and turns a directory tree into nested XML elements
' that carry byte totals. GetDrives labels each local root, adding the write time of a per-letter
' .xml file in the local application folder when one exists, and DeleteXMLFiles removes those
' files. DirectoryToXML starts a depth-first walk in which each directory node is finished only
' after its subdirectories, so their size attributes are ready to be summed into the parent.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Xml


Module cFilesystem

#Region "Shares"
  Private Declare Auto Function WNetGetUniversalName Lib "mpr.dll" _
   (<MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)> ByVal lpLocalPath As String, _
    ByVal dwInfoLevel As INFO_LEVEL, ByVal lpBuffer As IntPtr, _
    ByRef lpBufferSize As Integer) As Integer

  '---Enumerations---
  Private Enum INFO_LEVEL
    UNIVERSAL_NAME_INFO_LEVEL = 1
    REMOTE_NAME_INFO_LEVEL = 2
  End Enum

  '---Structs---
  Private Structure REMOTE_NAME_INFO
    <MarshalAs(UnmanagedType.LPTStr)> Public lpUniversalName As String
    <MarshalAs(UnmanagedType.LPTStr)> Public lpConnectionName As String
    <MarshalAs(UnmanagedType.LPTStr)> Public lpRemainingPath As String
  End Structure

#End Region

  Public Enum Drivetypes
    Local = 1
    Network = 2
  End Enum

  ''' <summary>
  ''' Only Drivetypes.Local adds entries, so for Network the list comes back empty. Each entry's
  ''' name is a root such as "D:\" and its text is LocalDiskText plus that root, followed by the
  ''' file's write time in parentheses when the file exists.
  ''' </summary>
  Public Function GetDrives(ByVal DriveType As Drivetypes, LocalDiskText As String) As ArrayList
    Dim alDrives As New ArrayList
    Dim DriveLetter As String
    ' A is not in the list, so that letter is never offered here or cleaned up in DeleteXMLFiles.
    Dim alphabet As String = "B,C,D,E,F,G,H,I,J,K,L,M,N,O,P,Q,R,S,T,U,V,W,X,Y,Z"
    Dim DriveLetters As Array = alphabet.Split(","c)
    Dim DriveLetterNoSeparator As String
    For Each DriveLetter In DriveLetters
      DriveLetterNoSeparator = DriveLetter
      DriveLetter = DriveLetter & ":\"
      ' This skips letters that have no drive mapped or no readable root.
      If IO.Directory.Exists(DriveLetter) Then
        If DriveType = Drivetypes.Local Then

          If System.IO.File.Exists(GetLocalApplicationFolder() & DriveLetterNoSeparator & ".xml") Then
            Dim fiGGHFile As New FileInfo(GetLocalApplicationFolder() & DriveLetterNoSeparator & ".xml")
            alDrives.Add(New NameValue(DriveLetter, LocalDiskText & DriveLetter & " (" & fiGGHFile.LastWriteTime.ToString() & ")", Nothing))
          Else
            alDrives.Add(New NameValue(DriveLetter, LocalDiskText & DriveLetter, Nothing))
          End If

        End If
      End If


    Next
    Return alDrives
  End Function


  Public Sub DeleteXMLFiles()
    Dim alphabet As String = "B,C,D,E,F,G,H,I,J,K,L,M,N,O,P,Q,R,S,T,U,V,W,X,Y,Z"
    Dim DriveLetters As Array = alphabet.Split(","c)
    Dim DriveLetterNoSeparator As String
    For Each DriveLetterNoSeparator In DriveLetters
      DriveLetterNoSeparator = DriveLetterNoSeparator & ".xml"
      If System.IO.File.Exists(GetLocalApplicationFolder() & DriveLetterNoSeparator) Then
        ' A file that cannot be deleted is left in place silently, and the loop goes on to the
        ' next letter.
        Try
          Kill(GetLocalApplicationFolder() & DriveLetterNoSeparator)
        Catch ex As Exception

        End Try

      End If

    Next
  End Sub


  Public Sub DirectoryToXML(ByVal path As String, ByRef XMLParentNode As System.Xml.XmlNode)
    If Directory.Exists(path) Then
      WriteDirectoryToXML(path, XMLParentNode)
    End If
  End Sub

  Private Sub WriteDirectoryToXML(ByVal path As String, ByRef XMLParentNode As XmlNode)
    Dim oDirectory As New DirectoryInfo(path)

    Dim lFileSize As Long = 0
    Dim lSubdirSize As Long = 0

    ' Hidden folders are skipped, but not a drive root, which Windows marks hidden.
    If oDirectory.Exists AndAlso ((oDirectory.Attributes And FileAttributes.Hidden) = 0 OrElse oDirectory.Parent Is Nothing) Then
      Dim oDirXMLNode As XmlNode = XMLParentNode.OwnerDocument.CreateElement("directory")
      Dim oXMLAttr As XmlAttribute = XMLParentNode.OwnerDocument.CreateAttribute("pathname")
      oXMLAttr.Value = path
      oDirXMLNode.Attributes.Append(oXMLAttr)
      XMLParentNode.AppendChild(oDirXMLNode)

      ' Subdirectories are written before the sizes are summed below, so their attributes already
      ' exist. If a folder cannot be listed, its node keeps only what was added before the
      ' failure.
      Try
        For Each d As DirectoryInfo In oDirectory.GetDirectories()
          WriteDirectoryToXML(d.FullName, oDirXMLNode)
        Next
      Catch ex As Exception
      End Try

      Try
        ' Only files directly in this folder count toward filesize.
        For Each f As FileInfo In oDirectory.GetFiles()
          lFileSize += f.Length
        Next
      Catch ex As Exception
      End Try

      Dim n As XmlNode
      ' Each child here is a directory element added by the recursion, and each has both
      ' attributes. For example, children with 50 and 20 bytes and with 30 and 0 bytes give 100,
      ' so filesize plus subdirsize is the size of the whole tree.
      For Each n In oDirXMLNode.ChildNodes
        lSubdirSize += Convert.ToInt64(n.Attributes("filesize").Value) + Convert.ToInt64(n.Attributes("subdirsize").Value)
      Next

      ' Add the filesize to this directory as an attribute
      Dim oNewAttribute As XmlAttribute = XMLParentNode.OwnerDocument.CreateAttribute("filesize")
      ' The Long is stored as decimal text, which the parent's Convert.ToInt64 reads back.
      oNewAttribute.Value = lFileSize
      oDirXMLNode.Attributes.Append(oNewAttribute)

      oNewAttribute = XMLParentNode.OwnerDocument.CreateAttribute("subdirsize")
      oNewAttribute.Value = lSubdirSize
      oDirXMLNode.Attributes.Append(oNewAttribute)

    End If
  End Sub

End Module
