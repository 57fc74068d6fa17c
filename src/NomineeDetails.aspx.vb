' Lists the nominees of the account that the account details page shows, from Session("Nominee").
Partial Public Class NomineeDetails
    Inherits System.Web.UI.Page

    Protected WithEvents uxNomineeGV As Global.System.Web.UI.WebControls.GridView

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        uxNomineeGV.DataSource = Session("Nominee")
        uxNomineeGV.DataBind()
    End Sub
End Class
