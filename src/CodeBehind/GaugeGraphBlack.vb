Namespace galnevex.Dashboard
''' <summary>
''' Code-behind of GaugeGraphBlack.aspx: the gauge rises from TheEmptyData to TheData.
''' </summary>
Public Class GaugeGraphBlack
    Inherits TableGraphPage

    Public TheEmptyData, MinRedLine, TheTooltip, Titulo As String

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        TheEmptyData = GraphData.ScriptArray(GraphData.Rows(Request("data")), 1, True)
        MinRedLine = GraphData.ScriptValue(Request("red"))
        ' The tooltip lands in double-quoted attributes and the title in the span's text.
        TheTooltip = HttpUtility.HtmlEncode(Request("tooltip"))
        Titulo = HttpUtility.HtmlEncode(Request("title"))
    End Sub

End Class
End Namespace
