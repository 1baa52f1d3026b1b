' Stand-in for the update client component: asks the update server over HTTP for the latest
' version number of a program and compares it with the installed one. Update only ends the
' program (endall); installing is the server's side and is not rebuilt.
Public Class UpdateClient
    Inherits System.ComponentModel.Component

    Public Enum versionreturns
        minesolder
        minesnewer
        same
        noanswer
    End Enum

    Public Const UpdateServer As String = "http://update.torbetor.example/latest.php?program="

    Public Event endall()

    Public Function CheckForNewVersion(ByVal program As String, ByVal version As Integer, ByVal appName As String) As versionreturns
        Dim latest As Integer
        Try
            latest = CInt(New Net.WebClient().DownloadString(UpdateServer & Uri.EscapeDataString(program)).Trim())
        Catch ex As Exception
            Return versionreturns.noanswer
        End Try
        If latest > version Then Return versionreturns.minesolder
        If latest < version Then Return versionreturns.minesnewer
        Return versionreturns.same
    End Function

    Public Sub Update(ByVal program As String, ByVal appName As String)
        RaiseEvent endall()
    End Sub

End Class
