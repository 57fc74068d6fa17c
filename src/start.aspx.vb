' The shortest start of the page: it puts a client's accounts in the session, as the help desk does once an
' operator has found the client, and opens the first of them: start.aspx?clientid=..&oid=..
Partial Public Class Start
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim objClientProxy As New MelleLio.WsHelpDesk.Proxy.ClientClient
        Dim objDs As DataSet
        Try
            objDs = objClientProxy.GetAccountList(CType(Request("oid"), Integer), CType(Request("clientid"), Integer))
            objClientProxy.Close()
        Catch
            objClientProxy.Abort()
            Throw
        End Try
        Session("HelpDesk_AccountList") = objDs
        Response.Redirect(String.Format("accountdetailsv1.aspx?aid={0}&oid={1}", objDs.Tables("Account").Rows(0).Item("AccountId"), Request("oid")))
    End Sub
End Class
