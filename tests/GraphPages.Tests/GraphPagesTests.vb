''' <summary>
''' Requests to the nine graph pages of the served site, and the rules their values follow.
''' </summary>
Public Class GraphPagesTests
    Implements IClassFixture(Of Site)

    ''' <summary>
    ''' One Site is shared by every test in this class, because xUnit's class fixture starts the
    ''' host once and disposes it after the last test.
    ''' </summary>
    Private ReadOnly site As Site

    Public Sub New(ByVal site As Site)
        Me.site = site
    End Sub

    ''' <summary>
    ''' Each page writes the request's values into its text; expected holds them with the page
    ''' text around them, separated by "|".
    ''' </summary>
    <Theory>
    <InlineData("GaugeGraphBlack.aspx?data=Label,Value;Memoria,80&red=90&title=Uso&tooltip=Usada", "arrayToDataTable([['Label', 'Value'], ['Memoria', 0]]);|redFrom: 90,|arrayToDataTable([['Label', 'Value'], ['Memoria', 80]]);|title=""Usada"">Uso</span>|<div id=""chart_div"" style=""width:180px; height:120px; padding-left:24px;"" title=""Usada""></div>")>
    <InlineData("DonutGraphBlack.aspx?data=Mes,Ventas;Ene,10;Feb,12.5&title=Ventas", "data.addColumn('string', 'Mes');|data.addColumn('number', 'Ventas');|data.addRows([['Ene', 10], ['Feb', 12.5]]);|'title': 'Ventas',")>
    <InlineData("DonutGraphDTBlack.aspx?data=Mes,Ventas;Ene,10;Feb,12.5&title=Ventas", "data.addColumn('string', 'Mes');|data.addColumn('number', 'Ventas');|data.addRows([['Ene', 10], ['Feb', 12.5]]);|'title': 'Ventas',")>
    <InlineData("LineGraphBlack.aspx?data=Mes,Ventas;Ene,10;Feb,12.5", "arrayToDataTable([['Mes', 'Ventas'], ['Ene', 10], ['Feb', 12.5]]);")>
    <InlineData("MultipleBarGraphBlack.aspx?data=Mes,2024,2025;Ene,10,&title=Ventas", "arrayToDataTable([['Mes', '2024', '2025'], ['Ene', 10, null]]);|title: 'Ventas',")>
    <InlineData("MultipleBarGraphDTBlack.aspx?data=Mes,2024,2025;Ene,10,&title=Ventas", "arrayToDataTable([['Mes', '2024', '2025'], ['Ene', 10, null]]);|title: 'Ventas',")>
    <InlineData("SingleBarGraphDTBlack.aspx?data=Mes,Ventas;Ene,10&title=Ventas&max=50", "arrayToDataTable([['Mes', 'Ventas'], ['Ene', 10]]);|title: 'Ventas',|maxValue: 50" & vbLf & "                },")>
    <InlineData("TreeGraphBlack.aspx?data=Nodo,Padre,Valor;Global,,0;Europa,Global,5", "arrayToDataTable([['Nodo', 'Padre', 'Valor'], ['Global', null, 0], ['Europa', 'Global', 5]]);|new google.visualization.TreeMap(")>
    <InlineData("MiniDashGraphBlack.aspx?data=Mes,Ventas;Ene,10", "label: 'Categoría',|arrayToDataTable([['Mes', 'Ventas'], ['Ene', 10]]);|dashboard.draw(data);")>
    Public Sub PageWritesTheRequestsValuesIntoItsText(ByVal pageAndQuery As String, ByVal expected As String)
        ' Request raises a WebException for an error status, so a page that fails on the server
        ' fails the test here, before any assertion.
        Dim page = site.Request(pageAndQuery)
        ' The page must be whole, from doctype to closing tag (trailing whitespace trimmed), so
        ' output cut short partway still fails.
        Assert.StartsWith("<!DOCTYPE html>", page)
        ' Each "|" part is looked for on its own, so the order of parts in the page is not
        ' checked.
        For Each part In expected.Split("|"c)
            Assert.Contains(part, page)
        Next
        Assert.EndsWith("</html>", page.TrimEnd())
    End Sub

    <Fact>
    Public Sub QuotesAndLineBreaksCannotEndAStringEarly()
        Dim donut = site.Request("DonutGraphBlack.aspx?data=Mes,Ventas;O'Neil,1&title=It's%0Anew")
        Assert.Contains("data.addRows([['O\u0027Neil', 1]]);", donut)
        Assert.Contains("'title': 'It\u0027s\nnew',", donut)
        ' %26 decodes to &, + to a space and %22 to a double quote, which HtmlEncode turns into
        ' &amp; and &quot;.
        Dim gauge = site.Request("GaugeGraphBlack.aspx?title=A%26B&tooltip=say+%22hi%22")
        Assert.Contains("title=""say &quot;hi&quot;"">A&amp;B</span>", gauge)
    End Sub

    <Fact>
    Public Sub EmptyDataGivesEmptyTables()
        ' An empty data value gives no rows, so ScriptArray writes just [].
        Assert.Contains("arrayToDataTable([]);", site.Request("LineGraphBlack.aspx?data="))
        ' With no data the headings are an empty array, so ElementAtOrDefault gives Nothing, which
        ' encodes to an empty script string.
        Dim donut = site.Request("DonutGraphBlack.aspx")
        Assert.Contains("data.addColumn('string', '');", donut)
        Assert.Contains("data.addRows([]);", donut)
    End Sub

    <Fact>
    Public Sub MarkupInTheRequestIsRefused()
        ' %3Cb%3E decodes to <b>; the site answers with an error status instead of a page.
        Dim refused = Assert.Throws(Of WebException)(Function() site.Request("LineGraphBlack.aspx?data=%3Cb%3E,1"))
        ' The cast reaches the status code, because WebException.Response is only a WebResponse.
        Assert.Equal(HttpStatusCode.InternalServerError, CType(refused.Response, HttpWebResponse).StatusCode)
    End Sub

End Class
