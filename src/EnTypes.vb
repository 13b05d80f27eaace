' Byte-packed sequential structures matching native LUID and token privilege layouts for
' marshalling to unmanaged calls.
Imports System.Runtime.InteropServices

#Region "Constants and structures used in Restart procedure"

<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Friend Structure LUID
    Dim LowPart As Integer
    Dim HighPart As Integer
End Structure

<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Friend Structure LUID_AND_ATTRIBUTES
    Dim pLuid As LUID
    Dim Attributes As Integer
End Structure

<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Friend Structure TOKEN_PRIVILEGES
    Dim PrivilegeCount As Integer
    ''' <summary>
    ''' Only one entry fits here, matching a PrivilegeCount of 1.
    ''' </summary>
    Dim Privileges As LUID_AND_ATTRIBUTES
End Structure

#End Region
