' Serves a line chart page whose only varying content is the base class's TheData. That value is
' written between two fixed resource chunks. The first instance loads the string resource and
' dependencies into Shared fields. FrameworkInitialize wires the resource, culture and render
' delegate before ProcessRequest runs the page.
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports galnevex.Dashboard


Namespace ASP
Public Class webcomponent_graph_linegraphblack_aspx
    Inherits LineGraphBlack
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Graph/LineGraphBlack.aspx"
        If Not __initialized Then
            ' Read once; FrameworkInitialize passes this same object to every later instance.
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Graph/LineGraphBlack.aspx"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' Returning False means handlers such as Page_Load are not bound to page events by name.
    ''' </summary>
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
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_graph_linegraphblack_aspx)
        Me.InitializeCulture()
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        ' Writes 841 bytes from offset 2781. The closing chunk starts at 3622, which is 2781 +
        ' 841, so TheData fills the only gap.
        Me.WriteUTF8ResourceString(__w, 2781, 841, True)
        ' Written unencoded, so TheData must already be valid text for the spot where the first
        ' chunk ends.
        __w.Write(TheData)
        Me.WriteUTF8ResourceString(__w, 3622, 1058, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Enables validation of the request's form, query string and cookie values when they are
        ' read.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        ' A fixed value returned to the framework as this page type's hash; it does not depend on
        ' any request.
        Return 909526700
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
