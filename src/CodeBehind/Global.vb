Namespace ASP
''' <summary>
''' The site's application class; bin/App_global.asax.compiled names it for the precompiled site.
''' </summary>
Public Class _global_asax
    Inherits System.Web.HttpApplication
End Class
End Namespace
