Namespace galnevex.Dashboard
''' <summary>
''' Turns the values of a graph page's request into script text for the page.
''' </summary>
Friend Module GraphData

    ''' <summary>
    ''' Splits data into rows by ";" and cells by ",". No data gives no rows.
    ''' </summary>
    Function Rows(ByVal data As String) As String()()
        If String.IsNullOrEmpty(data) Then Return New String()() {}
        Return data.Split(";"c).Select(Function(row) row.Split(","c)).ToArray()
    End Function

    ''' <summary>
    ''' Writes rows as a script array. The first headingRows rows are text; in the others a number
    ''' is bare (0 when zero is set), an empty cell null and any other cell a string.
    ''' </summary>
    Function ScriptArray(ByVal rows As IEnumerable(Of String()), ByVal headingRows As Integer, Optional ByVal zero As Boolean = False) As String
        Return "[" & String.Join(", ", rows.Select(Function(row, index) "[" & String.Join(", ", row.Select(Function(cell) If(index < headingRows, ScriptString(cell), ScriptValue(cell, zero)))) & "]")) & "]"
    End Function

    Function ScriptValue(ByVal cell As String, Optional ByVal zero As Boolean = False) As String
        Dim number As Double
        If String.IsNullOrEmpty(cell) Then Return "null"
        If Not Double.TryParse(cell, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return ScriptString(cell)
        Return If(zero, "0", number.ToString("R", CultureInfo.InvariantCulture))
    End Function

    ''' <summary>
    ''' A single-quoted script string, escaped so that no quote, line break or tag in the text ends
    ''' it or the script early.
    ''' </summary>
    Function ScriptString(ByVal text As String) As String
        Return "'" & HttpUtility.JavaScriptStringEncode(text) & "'"
    End Function

End Module
End Namespace
