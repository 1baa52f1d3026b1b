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
	''' Unlike the Friend fields below, this panel is Private, so only this class can reach it.
	''' WithEvents lets its events be handled through Handles clauses, and assigning a new panel
	''' moves those handlers to the new instance.
	''' </summary>
	Private WithEvents downloadPopupPanel As PopupPanel
    ''' <summary>
    ''' Runs with disposing True from an explicit Dispose call and False from the finalizer. Only
    ''' the first case may touch other managed objects, since during finalization they may already
    ''' have been collected.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose( _
        ByVal disposing As Boolean)
        If disposing Then
            ' The components container can be Nothing, so it is checked before use. Everything
            ' added to it is disposed along with it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called last and outside both checks, so the base form releases its window handle and
        ' child controls on either path, after this class's own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
