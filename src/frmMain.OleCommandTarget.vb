' Declares, inside frmMain, the COM interop types for the OLE command-target interface: the OLECMD
' and OLECMDTEXT structures it exchanges, the IOleCommandTarget interface itself, and an enum of
' three integer command values. Sequential layout keeps the structure fields in declaration order
' for native code.
Imports VbPowerPack
Imports System.Web

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
    Public Structure OLECMD
        Public cmdID As UInt32
        Public cmdf As UInt32
    End Structure

    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
    Public Structure OLECMDTEXT
        Public cmdtextf As UInt32
        Public cwActual As UInt32
        Public cwBuf As UInt32
        Public rgwz As Char
    End Structure

    ''' <summary>
    ''' With InterfaceIsIUnknown the methods map to vtable slots by position, so QueryStatus must
    ''' stay ahead of Exec.
    ''' </summary>
    <System.Runtime.InteropServices.ComImport(), System.Runtime.InteropServices.Guid("b722bccb-4e68-101b-a2bc-00aa00404770"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)> _
    Public Interface IOleCommandTarget

        ''' <summary>
        ''' SizeParamIndex 1 makes cCmds tell the marshaller how many OLECMD entries to copy.
        ''' </summary>
        Sub QueryStatus(ByRef pguidCmdGroup As Guid, ByVal cCmds As UInt32, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPArray, SizeParamIndex:=1)> _
        ByVal prgCmds() As OLECMD, ByRef pCmdText As OLECMDTEXT)

        Sub Exec(ByRef pguidCmdGroup As Guid, ByVal nCmdId As UInt32, ByVal nCmdExecOpt As UInt32, _
        ByRef pvaIn As Object, ByRef pvaOut As Object)

    End Interface

    Private Enum MiscCommandTarget As Integer
        Find = 1
        ViewSource = 2
        Options = 3
    End Enum

End Class
