Namespace ASP

    ' The site's application class: bin/global.asax.compiled makes it the class behind ~/global.asax.
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
