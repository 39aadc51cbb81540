' Serves the same pie-style chart script as the DonutGraphBlack page, with its values taken from
' the DonutGraphDTBlack base. The constructor loads the shared string resource and dependency list
' once, on the first instance. FrameworkInitialize installs the resource pointer, the culture and
' the render delegate. The output differs from the other donut page only in where its chunks sit
' in the resource and in a longer closing chunk.
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports galnevex.Dashboard


Namespace ASP
Public Class webcomponent_graph_donutgraphdtblack_aspx
    Inherits DonutGraphDTBlack
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Guards the one-time load in the constructor; after it is True, new instances only set their
    ''' path.
    ''' </summary>
    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Graph/DonutGraphDTBlack.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Graph/DonutGraphDTBlack.aspx"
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
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_graph_donutgraphdtblack_aspx)
        Me.InitializeCulture()
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        ' Reads 1058 bytes from offset 13212. 13212 + 1058 = 14270, which is exactly where the
        ' closing 586-byte chunk begins.
        Me.WriteUTF8ResourceString(__w, 13212, 1058, True)
        __w.Write(Column1)
        __w.Write(");" & vbCrLf & "            data.addColumn(")
        __w.Write(Column2)
        __w.Write(");" & vbCrLf & "            data.addRows(")
        ' TheData is closed by ");", so it must be a complete argument list for data.addRows.
        __w.Write(TheData)
        ' The title is opened with a single quote here and closed inside the next resource chunk,
        ' so Titulo must contain no unescaped quote.
        __w.Write(");" & vbCrLf & vbCrLf & "            var options = {" & vbCrLf & "                pieSliceText: 'label'," & vbCrLf & "                backgroundColor: { fill: '#192B37' }," & vbCrLf & "                'title': '")
        __w.Write(Titulo)
        Me.WriteUTF8ResourceString(__w, 14270, 586, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        ' The render delegate is installed here, after the resource pointer, so the offsets it
        ' uses resolve against this page's resource.
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Turns on validation of form, query string and cookie values, so a value the framework
        ' rejects raises an exception when it is first read.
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
