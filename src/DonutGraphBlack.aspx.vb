' Serves a pie-style chart page by writing fixed UTF-8 template chunks with the base class's
' Column1, Column2, TheData and Titulo values placed between them. The constructor sets the page
' path. On the first instance only, it also loads the string resource and file dependency list
' into Shared fields. FrameworkInitialize points each instance at that resource, sets the culture,
' installs __Render__control1 as the render delegate and turns on request validation.
' ProcessRequest runs the base page pipeline, which calls that delegate to write the response.
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports galnevex.Dashboard


Namespace ASP
''' <summary>
''' Page class for DonutGraphBlack.aspx. Column1, Column2, TheData and Titulo come from the
''' DonutGraphBlack base.
''' </summary>
Public Class webcomponent_graph_donutgraphblack_aspx
    Inherits DonutGraphBlack
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Set to True only after both Shared fields below are filled, so later instances reuse them
    ''' instead of reading the resource again.
    ''' </summary>
    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Graph/DonutGraphBlack.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Graph/DonutGraphBlack.aspx"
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
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_graph_donutgraphblack_aspx)
        Me.InitializeCulture()
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        ' Writes 1058 bytes of the resource starting at offset 1162. The closing chunk starts at
        ' 2220, which is 1162 + 1058, so the two chunks are adjacent and the values go in between.
        Me.WriteUTF8ResourceString(__w, 1162, 1058, True)
        __w.Write(Column1)
        ' Column2 becomes the argument of a second data.addColumn call, and TheData the argument
        ' of data.addRows. Both are written as is, so each must already be script text.
        __w.Write(");" & vbCrLf & "            data.addColumn(")
        __w.Write(Column2)
        __w.Write(");" & vbCrLf & "            data.addRows(")
        __w.Write(TheData)
        ' Titulo lands inside a single-quoted script string, so a quote or line break in it would
        ' end that string early.
        __w.Write(");" & vbCrLf & vbCrLf & "            var options = {" & vbCrLf & "                pieSliceText: 'label'," & vbCrLf & "                backgroundColor: { fill: '#192B37' }," & vbCrLf & "                'title': '")
        __w.Write(Titulo)
        Me.WriteUTF8ResourceString(__w, 2220, 561, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' Must run before rendering, because each WriteUTF8ResourceString call reads its bytes
        ' from this resource by offset.
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1618563296
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
