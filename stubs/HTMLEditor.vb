' Stand-in for the HTMLEditor control: a plain editing box for HTML text.
Public Class HTMLEditor
    Inherits TextBox

    Public Sub New()
        Multiline = True
        AcceptsTab = True
        ScrollBars = ScrollBars.Both
        Font = New Font(FontFamily.GenericMonospace, 9)
    End Sub

End Class
