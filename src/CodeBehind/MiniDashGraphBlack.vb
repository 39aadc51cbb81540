Namespace galnevex.Dashboard
''' <summary>
''' Code-behind of MiniDashGraphBlack.aspx: a small tile of the rows.
''' </summary>
Public Class MiniDashGraphBlack
    Inherits Page

    Public TheData As String

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        TheData = GraphData.ScriptArray(GraphData.Rows(Request("data")), 1)
    End Sub

End Class
End Namespace
