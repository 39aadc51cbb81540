Namespace galnevex.Dashboard
''' <summary>
''' Code-behind of MultipleBarGraphBlack.aspx: one bar for each column after the first, in each row.
''' </summary>
Public Class MultipleBarGraphBlack
    Inherits TableGraphPage

    Public Titulo As String

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The title lands inside a single-quoted script string.
        Titulo = HttpUtility.JavaScriptStringEncode(Request("title"))
    End Sub

End Class

''' <summary>
''' Code-behind of MultipleBarGraphDTBlack.aspx, which writes the same values as the plain page.
''' </summary>
Public Class MultipleBarGraphDTBlack
    Inherits MultipleBarGraphBlack
End Class
End Namespace
