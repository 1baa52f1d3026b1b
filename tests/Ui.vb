Imports System.IO
Imports TorbeTor

''' <summary>Opening the main window as the program does, and waiting for what it does.</summary>
Public Module Ui
    ''' <summary>
    ''' Shows the form and pumps pending window messages once, so its load and first paint run
    ''' before a test uses it.
    ''' </summary>
    Public Function OpenMain() As frmMain
        Dim main As New frmMain()
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Polls every 20 ms while pumping messages so UI-thread work can go on; after the deadline the
    ''' condition is checked once more and the assertion fails if it is still false.
    ''' </summary>
    Public Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 10)
        Dim until As Date = Now.AddSeconds(seconds)
        While Not done() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(done(), "timed out")
    End Sub

    Public Function PageFile(ByVal html As String) As String
        ' A fresh GUID name keeps each page apart; the file is not deleted here.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".html")
        File.WriteAllText(path, html)
        ' Returns a file URI rather than a plain path.
        Return New Uri(path).AbsoluteUri
    End Function

    Public Function TempPath(ByVal extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function

    Public Sub ClickButton(ByVal bar As ToolBar, ByVal tag As String)
        For Each b As ToolBarButton In bar.Buttons
            ' Equals is called on the given string, so a button with no tag compares false instead
            ' of throwing.
            If tag.Equals(b.Tag) Then
                Dialogs.Raise(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(b))
                Exit Sub
            End If
        Next
        Throw New ArgumentException("no button " & tag)
    End Sub
End Module
