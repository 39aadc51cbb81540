' Serves a single-bar chart page that writes three base values, TheData, Titulo and maxValue,
' between four fixed resource chunks. The first instance loads the string resource and dependency
' list into Shared fields. FrameworkInitialize points each instance at them and installs
' __Render__control1. ProcessRequest then runs the base pipeline, which calls that method.
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports galnevex.Dashboard

Namespace ASP
''' <summary>
''' Page class for SingleBarGraphDTBlack.aspx. It writes TheData, Titulo and maxValue from the
''' SingleBarGraphDTBlack base.
''' </summary>
Public Class webcomponent_graph_singlebargraphdtblack_aspx
    Inherits SingleBarGraphDTBlack
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/WebComponent/Graph/SingleBarGraphDTBlack.aspx"
        If Not __initialized Then
            ' Loaded once and reused; FrameworkInitialize sets it as the pointer that each chunk
            ' offset refers to.
            __stringResource = Me.ReadStringResource()
            Dim dependencies(0) As String
            dependencies(0) = "~/WebComponent/Graph/SingleBarGraphDTBlack.aspx"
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
    Private Sub __BuildControlTree(ByVal __ctrl As webcomponent_graph_singlebargraphdtblack_aspx)
        Me.InitializeCulture()
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        ' Writes 758 bytes from offset 14856; the next chunk starts at 15614, which is 14856 +
        ' 758.
        Me.WriteUTF8ResourceString(__w, 14856, 758, True)
        __w.Write(TheData)
        ' 302 bytes from 15614 end at 15916, where the chunk after Titulo starts.
        Me.WriteUTF8ResourceString(__w, 15614, 302, True)
        __w.Write(Titulo)
        ' 325 bytes from 15916 end at 16241, where the final 643-byte chunk starts.
        Me.WriteUTF8ResourceString(__w, 15916, 325, True)
        ' maxValue is written as is, so its text must fit the spot where the previous chunk ends.
        __w.Write(maxValue)
        Me.WriteUTF8ResourceString(__w, 16241, 643, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Form, query string and cookie values are validated when they are read.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 369184611
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
