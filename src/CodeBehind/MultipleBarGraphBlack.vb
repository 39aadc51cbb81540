Namespace galnevex.Dashboard
''' <summary>
''' Code-behind of MultipleBarGraphBlack.aspx: one bar a column after the first, for each row.
''' </summary>
Public Class MultipleBarGraphBlack
    Inherits Page

    Public TheData, Titutlo As String

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        TheData = GraphData.ScriptArray(GraphData.Rows(Request("data")), 1)
        ' The title lands inside a single-quoted script string.
        Titutlo = HttpUtility.JavaScriptStringEncode(Request("title"))
    End Sub

End Class

''' <summary>
''' Code-behind of MultipleBarGraphDTBlack.aspx, which writes the same values as the plain page.
''' </summary>
Public Class MultipleBarGraphDTBlack
    Inherits MultipleBarGraphBlack
End Class
End Namespace
