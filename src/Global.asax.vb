Namespace ASP

    ''' <summary>
    ''' The site's application class, which the page's ApplicationInstance property names.
    ''' </summary>
    Public Class global_asax
        Inherits HttpApplication
    End Class

End Namespace
