' Declares a structure whose field order and fixed string sizes let it be marshaled to and from
' unmanaged memory as one sequential block.
Imports System.Runtime.InteropServices

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Structs"
    <StructLayout(LayoutKind.Sequential)> _
Friend Structure ShellFileInfo
        Dim IconHandle As IntPtr
        Dim IconIndex As Integer
        Dim Attributes As Integer
        ''' <summary>
        ''' ByValTStr embeds a fixed 260-character buffer in the structure, so the marshaled layout
        ''' size never depends on the string's length.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260), VBFixedString(260)> Dim DisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80), VBFixedString(80)> Dim TypeName As String
    End Structure
#End Region

End Class
