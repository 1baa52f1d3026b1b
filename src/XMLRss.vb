''' <summary>
''' The RSS feed list kept in XmlRss.xml beside the program: one row a feed in the table Rsses.
''' </summary>
Public Class XMLRss
    Inherits DataSet

    Public ReadOnly Rsses As New DataTable("Rsses")

    Public Sub New()
        With Rsses.Columns.Add("Rss_ID", GetType(Integer))
            .AutoIncrement = True
            .AutoIncrementSeed = 1
        End With
        Rsses.Columns.Add("Rss_Name", GetType(String))
        Rsses.Columns.Add("Rss_URL", GetType(String))
        Rsses.PrimaryKey = New DataColumn() {Rsses.Columns("Rss_ID")}
        Tables.Add(Rsses)
    End Sub
End Class
