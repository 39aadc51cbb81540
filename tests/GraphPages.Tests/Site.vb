''' <summary>
''' The site as the README starts it, with host/start, on 127.0.0.1 and the port in TEST_PORT
''' (8380 when it is not set); it is stopped after the tests.
''' </summary>
Public Class Site
    Implements IDisposable

    Private ReadOnly host As Process
    Private ReadOnly address As String

    Public Sub New()
        Dim port = If(Environment.GetEnvironmentVariable("TEST_PORT"), "8380")
        address = "http://127.0.0.1:" & port & "/WebComponent/Graph/"
        Dim start As New ProcessStartInfo("bash", """" & Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../host/start")) & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("PORT") = port
        host = Process.Start(start)
        For attempt = 1 To 120
            Try
                Request("LineGraphBlack.aspx")
                Exit For
            Catch ex As WebException
                Threading.Thread.Sleep(500)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The page that the site answers for a page and query; a WebException for an error.
    ''' </summary>
    Public Function Request(ByVal pageAndQuery As String) As String
        Using client As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Return client.DownloadString(address & pageAndQuery)
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", host.Id.ToString()).WaitForExit()
        host.WaitForExit()
    End Sub

End Class
