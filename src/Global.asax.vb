Namespace ASP

    ''' <summary>
    ''' The class that a site's Global.asax compiles to, named by the control's ApplicationInstance.
    ''' </summary>
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class

End Namespace
