' Serves a tree-style chart page that writes the base class's TheData between two fixed resource
' chunks. The first instance reads the string resource and dependency list into Shared fields.
' FrameworkInitialize sets the resource pointer, then the culture and render delegate, and then
' adds dependencies and request validation.
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports galnevex.Dashboard


Namespace ASP
Public Class webcomponent_graph_treegraphblack_aspx
    Inherits TreeGraphBlack
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Graph/TreeGraphBlack.aspx"
        If Not __initialized Then
            ' Filled on the first construction only and reused by every later instance.
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Graph/TreeGraphBlack.aspx"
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
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_graph_treegraphblack_aspx)
        ' Runs before the render delegate is set, so culture settings are in place before any
        ' output.
        Me.InitializeCulture()
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        ' Writes 703 bytes from offset 6647. The closing 780-byte chunk starts at 7350, which is
        ' 6647 + 703, so TheData fills the only gap.
        Me.WriteUTF8ResourceString(__w, 6647, 703, True)
        ' TheData is written unencoded, so it must already be valid text for that spot.
        __w.Write(TheData)
        Me.WriteUTF8ResourceString(__w, 7350, 780, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Enables checks on form, query string and cookie values when they are read.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 909526700
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        ' Runs the base pipeline, which calls __Render__control1 through the delegate installed in
        ' __BuildControlTree.
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
