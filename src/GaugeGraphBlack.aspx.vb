' Serves a gauge-style chart page with a #192B37 background, a caption and a tooltip. Five base
' values are written into the page: TheEmptyData, MinRedLine, TheData, TheTooltip and Titulo. The
' constructor loads the string resource and dependency list once into Shared fields.
' FrameworkInitialize points the instance at them and registers __Render__control1. That method
' alternates resource chunks with the values, then writes the body markup inline.
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports galnevex.Dashboard


Namespace ASP
Public Class webcomponent_graph_gaugegraphblack_aspx
    Inherits GaugeGraphBlack
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Becomes True on the first construction; the Shared resource and dependencies are then kept
    ''' for the rest of the application domain.
    ''' </summary>
    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Graph/GaugeGraphBlack.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Graph/GaugeGraphBlack.aspx"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As _global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, _global_asax)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_graph_gaugegraphblack_aspx)
        Me.InitializeCulture()
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        ' Writes the first 696 bytes of the resource. The second chunk starts at offset 696, so
        ' the chunks follow each other with values written between them.
        Me.WriteUTF8ResourceString(__w, 0, 696, True)
        ' TheEmptyData is followed by ");", so it closes a call opened at the end of the first
        ' chunk.
        __w.Write(TheEmptyData)
        __w.Write(");" & vbCrLf & vbCrLf & "            var options = {" & vbCrLf & "                redFrom: ")
        ' MinRedLine sits in the options object as the redFrom value, so it must be a bare script
        ' value.
        __w.Write(MinRedLine)
        ' Writes 466 bytes from offset 696, which continue the options after redFrom and end just
        ' before TheData is written.
        Me.WriteUTF8ResourceString(__w, 696, 466, True)
        __w.Write(TheData)
        ' The script draws filledData with the options built above, then closes the script and
        ' head and opens the body.
        __w.Write(");" & vbCrLf & "            chart.draw(filledData, options);" & vbCrLf & "        }" & vbCrLf & "    </script>" & vbCrLf & "</head>" & vbCrLf & vbCrLf & "<body style=""background-color:#192B37; overflow:hidden;"">" & vbCrLf & "    <span style=""font-size:10px; color:White; font-family:Tahoma;"" title=""")
        ' TheTooltip is placed inside a double-quoted title attribute, so a double quote in it
        ' would end the attribute early.
        __w.Write(TheTooltip)
        __w.Write(""">")
        ' Titulo is written as the caption text of the span.
        __w.Write(Titulo)
        __w.Write("</span>" & vbCrLf & "    <div id=""chart_div"" style=""width:180px; height:120px; padding-left:24px;"" title=""")
        ' The same tooltip is repeated on the 180 by 120 pixel chart div, so hovering either the
        ' caption or the chart shows it.
        __w.Write(TheTooltip)
        __w.Write("""></div>" & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -842442179
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
