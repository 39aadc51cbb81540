' Serves the same multi-bar layout as the MultipleBarGraphBlack page, using TheData and Titulo
' from the MultipleBarGraphDTBlack base. The chunks come from offsets 11210 onward in the string
' resource, which is loaded once and held in Shared fields. FrameworkInitialize attaches that
' resource and the render delegate to each instance before the base pipeline renders it.
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports galnevex.Dashboard


Namespace ASP
''' <summary>
''' Page class for MultipleBarGraphDTBlack.aspx. It writes TheData and Titulo from the
''' MultipleBarGraphDTBlack base.
''' </summary>
Public Class webcomponent_graph_multiplebargraphdtblack_aspx
    Inherits MultipleBarGraphDTBlack
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Graph/MultipleBarGraphDTBlack.aspx"
        If Not __initialized Then
            ' Loaded on the first construction only, then handed to each instance in
            ' FrameworkInitialize.
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Graph/MultipleBarGraphDTBlack.aspx"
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
            ' Exposes the application object typed as _global_asax; the cast throws for any other
            ' type.
            Return CType(Me.Context.ApplicationInstance, _global_asax)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_graph_multiplebargraphdtblack_aspx)
        Me.InitializeCulture()
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        ' Writes 758 bytes from offset 11210; the next chunk begins at 11968, which is 11210 +
        ' 758.
        Me.WriteUTF8ResourceString(__w, 11210, 758, True)
        ' TheData is written unencoded between the first two chunks.
        __w.Write(TheData)
        ' 279 bytes from 11968 reach 12247, the start of the closing chunk.
        Me.WriteUTF8ResourceString(__w, 11968, 279, True)
        ' Titulo is placed unchanged between chunks, so it must be valid at that point of the
        ' template.
        __w.Write(Titulo)
        ' The closing chunk is 965 bytes, 35 more than in the MultipleBarGraphBlack page.
        Me.WriteUTF8ResourceString(__w, 12247, 965, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Requests whose form, query string or cookie values are rejected fail when those values
        ' are read.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1252864441
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
