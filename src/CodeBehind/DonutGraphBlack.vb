Namespace galnevex.Dashboard
''' <summary>
''' Code-behind of DonutGraphBlack.aspx: the two headings name the columns, the rows after them
''' are the slices.
''' </summary>
Public Class DonutGraphBlack
    Inherits Page

    Public Column1, Column2, TheData, Titulo As String

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim rows = GraphData.Rows(Request("data"))
        Dim headings = If(rows.FirstOrDefault(), New String() {})
        Column1 = "'string', " & GraphData.ScriptString(headings.ElementAtOrDefault(0))
        Column2 = "'number', " & GraphData.ScriptString(headings.ElementAtOrDefault(1))
        TheData = GraphData.ScriptArray(rows.Skip(1), 0)
        ' The title lands inside a single-quoted script string.
        Titulo = HttpUtility.JavaScriptStringEncode(Request("title"))
    End Sub

End Class

''' <summary>
''' Code-behind of DonutGraphDTBlack.aspx, which writes the same values as the plain donut page.
''' </summary>
Public Class DonutGraphDTBlack
    Inherits DonutGraphBlack
End Class
End Namespace
