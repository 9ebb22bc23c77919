Namespace ASP
    ''' <summary>
    ''' Adds no members, so the application keeps HttpApplication's default event handling.
    ''' </summary>
    Public Class _global_asax
        Inherits HttpApplication
    End Class
End Namespace
