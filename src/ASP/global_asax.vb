Namespace ASP

    ''' <summary>
    ''' The site's application class. The page's ApplicationInstance property casts the request's
    ''' application object to this type.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScopeAttribute()>
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
