' Stand-in for the shell's browser helpers (SHDocVw): ShellUIHelper does the shell's work with
' Internet Shortcut (.url) files, and the browser's command constants.
Imports System.IO

Namespace Global.SHDocVw

    Public Enum CommandStateChangeConstants
        CSC_UPDATECOMMANDS = -1
        CSC_NAVIGATEFORWARD = 1
        CSC_NAVIGATEBACK = 2
    End Enum

    Public Enum OLECMDID
        OLECMDID_SAVEAS = 4
        OLECMDID_PRINT = 6
        OLECMDID_PRINTPREVIEW = 7
        OLECMDID_PAGESETUP = 8
        OLECMDID_PROPERTIES = 10
        OLECMDID_COPY = 12
        OLECMDID_SELECTALL = 17
    End Enum

    Public Enum OLECMDEXECOPT
        OLECMDEXECOPT_DODEFAULT = 0
    End Enum

    Public Class ShellUIHelper

        ''' <summary>
        ''' AddFavorite writes the .url file straight away in this stub. The shell's AddFavorite
        ''' first opens its Add Favorite dialog for the user to confirm.
        ''' </summary>
        Public Sub AddFavorite(ByVal URL As String, Optional ByRef Title As Object = Nothing)
            WriteShortcut(Folder(Environment.SpecialFolder.Favorites), CStr(Title), URL)
        End Sub

        Public Sub AddDesktopComponent(ByVal URL As String, ByVal Type As String)
            ' The shortcut is named after the address's last part, or its host where the path has none.
            Dim page As New Uri(URL)
            Dim name As String = Path.GetFileName(page.LocalPath)
            WriteShortcut(Folder(Environment.SpecialFolder.Desktop), If(name = "", page.Host, name), URL)
        End Sub

        ''' <summary>
        ''' Here only OrganizeFavorites opens anything, the Favorites folder. Any other name gives a
        ''' message box, whereas the shell opens the browser dialog of that name.
        ''' </summary>
        Public Sub ShowBrowserUI(ByVal bstrName As String, ByRef pvarIn As Object)
            Select Case bstrName
                Case "OrganizeFavorites"
                    Process.Start(Folder(Environment.SpecialFolder.Favorites))
                Case Else
                    MessageBox.Show("The browser's " & bstrName & " are kept by the browser engine.", bstrName)
            End Select
        End Sub

        Private Shared Function Folder(ByVal special As Environment.SpecialFolder) As String
            Dim path As String = Environment.GetFolderPath(special)
            If path = "" OrElse Not Directory.Exists(path) Then Throw New DirectoryNotFoundException("This system has no " & special.ToString() & " folder.")
            Return path
        End Function

        Private Shared Sub WriteShortcut(ByVal folder As String, ByVal name As String, ByVal URL As String)
            For Each c As Char In Path.GetInvalidFileNameChars()
                name = name.Replace(c, "_"c)
            Next
            File.WriteAllText(Path.Combine(folder, name & ".url"), "[InternetShortcut]" & vbCrLf & "URL=" & URL & vbCrLf)
        End Sub

    End Class

End Namespace
