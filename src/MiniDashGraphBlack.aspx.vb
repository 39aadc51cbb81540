' Serves a small dashboard chart page that writes the base class's TheData between two fixed
' resource chunks. The first instance loads the string resource and file dependencies and keeps
' them in Shared fields. FrameworkInitialize sets the resource pointer, the culture, the render
' delegate and request validation in that order.
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports galnevex.Dashboard


Namespace ASP
Public Class webcomponent_graph_minidashgraphblack_aspx
    Inherits MiniDashGraphBlack
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Graph/MiniDashGraphBlack.aspx"
        If Not __initialized Then
            ' Filled once; if this read fails, __initialized stays False and the next instance
            ' tries again.
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Graph/MiniDashGraphBlack.aspx"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            ' CType gives Nothing when Context.Profile is Nothing, and throws if the profile is
            ' not a DefaultProfile.
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            ' With False, event handlers are not wired by method name.
            Return False
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As _global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, _global_asax)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_graph_minidashgraphblack_aspx)
        Me.InitializeCulture()
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        ' Writes 2197 bytes from offset 8130. The closing chunk starts at 10327, which is 8130 +
        ' 2197, so TheData sits at the single gap.
        Me.WriteUTF8ResourceString(__w, 8130, 2197, False)
        ' The only value in the output, written as is.
        __w.Write(TheData)
        Me.WriteUTF8ResourceString(__w, 10327, 883, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Form, query string and cookie values are checked when read, and a rejected value raises
        ' an exception at that point.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 909526700
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
