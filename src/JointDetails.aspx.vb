' Lists the joint holders of the account that the account details page shows, from Session("Joint").
Partial Public Class JointDetails
    Inherits System.Web.UI.Page

    Protected WithEvents uxJointGV As Global.System.Web.UI.WebControls.GridView

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        uxJointGV.DataSource = Session("Joint")
        uxJointGV.DataBind()
    End Sub
End Class
