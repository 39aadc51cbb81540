Namespace galnevex.Dashboard
''' <summary>
''' Code-behind of LineGraphBlack.aspx: a line a column after the first.
''' </summary>
Public Class LineGraphBlack
    Inherits Page

    Public TheData As String

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        TheData = GraphData.ScriptArray(GraphData.Rows(Request("data")), 1)
    End Sub

End Class
End Namespace
