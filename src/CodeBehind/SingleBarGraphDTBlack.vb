Namespace galnevex.Dashboard
''' <summary>
''' Code-behind of SingleBarGraphDTBlack.aspx: one bar a row, on an axis that ends at maxValue.
''' </summary>
Public Class SingleBarGraphDTBlack
    Inherits Page

    Public TheData, Titutlo, maxValue As String

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        TheData = GraphData.ScriptArray(GraphData.Rows(Request("data")), 1)
        ' The title lands inside a single-quoted script string, maxValue as a bare script value.
        Titutlo = HttpUtility.JavaScriptStringEncode(Request("title"))
        maxValue = GraphData.ScriptValue(Request("max"))
    End Sub

End Class
End Namespace
