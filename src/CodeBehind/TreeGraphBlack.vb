Namespace galnevex.Dashboard
''' <summary>
''' Code-behind of TreeGraphBlack.aspx: each row a node, named first, then its parent (none for the root), size and colour.
''' </summary>
Public Class TreeGraphBlack
    Inherits Page

    Public TheData As String

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        TheData = GraphData.ScriptArray(GraphData.Rows(Request("data")), 1)
    End Sub

End Class
End Namespace
