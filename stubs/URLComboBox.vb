' Stand-in for the CP.Windows.Forms address box: a combo box whose list starts with the addresses
' stored as values of its MRU registry key.
Imports Microsoft.Win32

Namespace Global.CP.Windows.Forms

    <Flags()> Public Enum AutoCompleteFlags
        FileSystem = 1
        URLHistory = 2
        URLMRU = 4
    End Enum

    Public Enum MRUKeyHive
        HKEY_CURRENT_USER
        HKEY_LOCAL_MACHINE
    End Enum

    Public Class URLComboBox
        Inherits Global.System.Windows.Forms.ComboBox
        Public Flags As AutoCompleteFlags
        Public MRUKey As String = ""
        Public MRUKeyHive As MRUKeyHive = MRUKeyHive.HKEY_CURRENT_USER

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            Dim hive As RegistryKey = Registry.CurrentUser
            If MRUKeyHive = MRUKeyHive.HKEY_LOCAL_MACHINE Then hive = Registry.LocalMachine
            Using key As RegistryKey = hive.OpenSubKey(MRUKey)
                If key Is Nothing Then Exit Sub
                For Each name As String In key.GetValueNames()
                    If FindStringExact(CStr(key.GetValue(name))) = -1 Then Items.Add(key.GetValue(name))
                Next
            End Using
        End Sub
    End Class

End Namespace
