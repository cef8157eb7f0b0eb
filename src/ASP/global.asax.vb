Namespace ASP

    ''' <summary>
    ''' The site's application class, as ASP.NET compiles it from Global.asax. PrecompiledApp.config
    ''' and bin/App_global.asax.compiled make the site's application instance of this type.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class

End Namespace
