Namespace galnevex.Dashboard
''' <summary>
''' Code-behind of SingleBarGraphDTBlack.aspx: one bar for each row, on an axis that ends at maxValue.
''' </summary>
Public Class SingleBarGraphDTBlack
    Inherits TableGraphPage

    Public Titulo, maxValue As String

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The title lands inside a single-quoted script string, maxValue as a bare script value.
        Titulo = HttpUtility.JavaScriptStringEncode(Request("title"))
        maxValue = GraphData.ScriptValue(Request("max"))
    End Sub

End Class
End Namespace
