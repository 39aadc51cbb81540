' Serves a multi-bar chart page that writes the base class's TheData and Titulo between three
' fixed resource chunks. The first instance loads the string resource and file dependency list
' into Shared fields, and later instances reuse them. FrameworkInitialize gives the instance its
' resource pointer, culture and render delegate. ProcessRequest then runs the base pipeline, which
' invokes the delegate.
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports galnevex.Dashboard


Namespace ASP
''' <summary>
''' Page class for MultipleBarGraphBlack.aspx. It writes TheData and Titulo from the
''' MultipleBarGraphBlack base.
''' </summary>
Public Class webcomponent_graph_multiplebargraphblack_aspx
    Inherits MultipleBarGraphBlack
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Graph/MultipleBarGraphBlack.aspx"
        If Not __initialized Then
            ' Shared across instances; the __initialized flag below keeps it from being read
            ' again.
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Graph/MultipleBarGraphBlack.aspx"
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
            ' CType throws if the running application object is not a _global_asax.
            Return CType(Me.Context.ApplicationInstance, _global_asax)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_graph_multiplebargraphblack_aspx)
        Me.InitializeCulture()
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        ' Writes 758 bytes from offset 4680; the next chunk starts at 5438, which is 4680 + 758.
        Me.WriteUTF8ResourceString(__w, 4680, 758, True)
        ' TheData is written as is between the first and second chunks.
        __w.Write(TheData)
        ' 279 bytes from 5438 end at 5717, where the final chunk begins, so Titulo is the last
        ' gap.
        Me.WriteUTF8ResourceString(__w, 5438, 279, True)
        ' Titulo is written unchanged between two chunks, so it must be valid text at that point
        ' of the template.
        __w.Write(Titulo)
        ' Writes the final 930 bytes, which close the page.
        Me.WriteUTF8ResourceString(__w, 5717, 930, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Turns on checking of form, query string and cookie values as they are read.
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
