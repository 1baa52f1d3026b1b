Imports System.Reflection

''' <summary>
''' Answers the modal windows that the program opens during a test: each queued answer acts on the
''' next modal window that shows (a message box, a dialog), from a timer on the window's own thread.
''' </summary>
Public Class Dialogs
    Private Shared ReadOnly answers As New Queue(Of Action(Of Form))
    Private Shared ReadOnly seen As New HashSet(Of Form)
    Private Shared WithEvents ticker As Timer

    Public Shared Sub Answer(ByVal ParamArray actions() As Action(Of Form))
        answers.Clear()
        For Each action As Action(Of Form) In actions
            answers.Enqueue(action)
        Next
        If ticker Is Nothing Then
            ticker = New Timer()
            ticker.Interval = 50
        End If
        ticker.Start()
    End Sub

    Public Shared ReadOnly Property Pending() As Integer
        Get
            Return answers.Count
        End Get
    End Property

    Private Shared Sub ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        If answers.Count = 0 Then
            ticker.Stop()
            Exit Sub
        End If
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f) Then
                seen.Add(f)
                ' Run after this tick returns, so a window that the answer opens is answered too.
                f.BeginInvoke(answers.Dequeue(), f)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Clicks the button whose text (without its &amp;) is the given one.</summary>
    Public Shared Function Click(ByVal text As String) As Action(Of Form)
        Return Sub(f) FindButton(f, text).PerformClick()
    End Function

    Private Shared Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then Return CType(c, Button)
            Dim inner As Button = FindButton(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Types the text into the window's first text box and presses OK.</summary>
    Public Shared Function Type(ByVal text As String) As Action(Of Form)
        Return Sub(f)
                   Dim box As Control = f.Controls.Cast(Of Control).First(Function(c) TypeOf c Is TextBox)
                   box.Text = text
                   FindButton(f, "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>Types a path into a file dialog and accepts it.</summary>
    Public Shared Function FileName(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                   Dim dialog As FileDialog = f.GetType().GetField("owner", Hidden).GetValue(f)
                   CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = path
                   GetType(FileDialog).GetMethod("OnClickOpenSaveButton", Hidden).Invoke(dialog, New Object() {Nothing, EventArgs.Empty})
               End Sub
    End Function

    ''' <summary>Calls a handler that the form keeps private, as its event would.</summary>
    Public Shared Function Raise(ByVal target As Object, ByVal handler As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function
End Class
