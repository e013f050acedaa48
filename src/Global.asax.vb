Namespace ASP
    ''' <summary>
    ''' The application class; Global.asax names it, so the server creates it for every request.
    ''' </summary>
    Public Class global_asax
        Inherits Global.System.Web.HttpApplication
    End Class
End Namespace
