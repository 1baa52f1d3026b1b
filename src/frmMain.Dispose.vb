Option Strict Off
Option Explicit On

Imports TorbeTor.clsTCUtils
Imports Microsoft.Win32.Registry
Imports Microsoft.Win32
Imports TorbeTor.engineer
Imports VB = Microsoft.VisualBasic
Imports WMPLib
Imports System.Runtime.InteropServices
Imports Dualass.DownloadManager


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' SetDownloadPanel creates this, and DownloadComplete and the downloads icon click show it.
	''' </summary>
	Private WithEvents downloadPopupPanel As PopupPanel
    Protected Overloads Overrides Sub Dispose( _
        ByVal disposing As Boolean)
        ' Components are released only when disposing is True. MyBase.Dispose runs in either case,
        ' so the form's own cleanup always happens.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
