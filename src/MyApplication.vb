Namespace My
    ''' <summary>
    ''' The program starts here: My.Application runs the main window.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TorbeTor.frmMain
        End Sub
    End Class
End Namespace
