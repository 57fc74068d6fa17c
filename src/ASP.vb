' The classes that ASP.NET makes at run time from Global.asax and the help desk's master page, in their
' plainest form, so that the designer file's ApplicationInstance and Master properties build ahead of time.
Namespace ASP
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class

    Public Class helpdesk_master
        Inherits System.Web.UI.MasterPage
    End Class
End Namespace
