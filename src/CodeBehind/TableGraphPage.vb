Namespace galnevex.Dashboard
''' <summary>
''' Base of the graph pages that draw the request's whole table, its headings first, from TheData.
''' </summary>
Public Class TableGraphPage
    Inherits Page

    Public TheData As String

    Private Sub LoadTable(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        TheData = GraphData.ScriptArray(GraphData.Rows(Request("data")), 1)
    End Sub

End Class

''' <summary>
''' Code-behind of LineGraphBlack.aspx: one line for each column after the first.
''' </summary>
Public Class LineGraphBlack
    Inherits TableGraphPage
End Class

''' <summary>
''' Code-behind of TreeGraphBlack.aspx: each row a node, named first, then its parent (empty for
''' the root), size and colour.
''' </summary>
Public Class TreeGraphBlack
    Inherits TableGraphPage
End Class

''' <summary>
''' Code-behind of MiniDashGraphBlack.aspx: a small tile, a filter on the first column above a
''' chart of the others.
''' </summary>
Public Class MiniDashGraphBlack
    Inherits TableGraphPage
End Class
End Namespace
