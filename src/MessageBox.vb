Imports System.Web.UI

Namespace Pelravia.UserControls
    ' Shows a message to the user on the page that is being served, as a browser alert.
    Public Class MessageBox
        Public Shared Sub Show(ByVal text As String)
            Dim page As Page = CType(HttpContext.Current.Handler, Page)
            page.ClientScript.RegisterStartupScript(GetType(MessageBox), text, "alert('" & HttpUtility.JavaScriptStringEncode(text) & "');", True)
        End Sub
    End Class
End Namespace
