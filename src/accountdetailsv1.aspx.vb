Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Security.Cryptography
Imports Pelravia.Bank
Imports System.Web.UI.WebControls.WebControl
Imports System.Data

Partial Public Class AccountDetails
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
#Region "Page load"
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Only the first request binds the grid, records the account and organisation ids from the
        ' query string into session, and shows any passed message; postbacks skip all of this and
        ' rely on the grid's own state.
        If Not IsPostBack Then
            Try
                ' Binding first makes row 0's radio checked, so the checked_changed call at the
                ' end of Page_Load has a selected row to load.
                Call BindAccountGrid()

                Dim objDs As New DataSet
                Dim objClientProxy As MelleLio.WsHelpDesk.Proxy.ClientClient


                ' Both aid and oid must be present; the ids then go into session so later
                ' requests, including postbacks, can reach the account without the query string.
                If Request("aid") IsNot Nothing AndAlso Request("oid") IsNot Nothing Then
                    Dim lngaid As Integer = CType(Request("aid"), Integer)
                    Dim lngoid As Integer = CType(Request("oid"), Integer)
                    If Not String.IsNullOrEmpty(Request("aid")) Then
                        Dim objAcc As New DataSet
                        Session.Add("HelpDesk_AccountId", Request("aid"))
                        Pelravia.Bank.SessionHelper.SelectedAccountOrgElementId = Request("oid")

                        Dim objAppGlobalProxy As New MelleLio.WsHelpDesk.Proxy.AppGlobalClient
                        Try
                            ' Each service proxy is closed after a successful call and aborted on
                            ' failure, then the exception is rethrown so the outer catch shows its
                            ' message.
                            objAcc = objAppGlobalProxy.GetAccountBasicDetails(CType(Session("HelpDesk_AccountId"), Integer), CType(Request("oid"), Integer))
                            objAppGlobalProxy.Close()
                        Catch
                            objAppGlobalProxy.Abort()
                            Throw
                        End Try
                        ' The head id is read from row 0 and the type code from row 1, both from
                        ' column 0 of the first table returned.
                        Session.Add("HelpDesk_AccountHeadId", objAcc.Tables(0).Rows(0).Item(0).ToString)
                        Session.Add("HelpDesk_AccountTypeCode", objAcc.Tables(0).Rows(1).Item(0).ToString)
                    End If
                End If

                ' Any text passed in the Msg query value is shown in the message box on first
                ' load.
                If Not String.IsNullOrEmpty(Request("Msg")) Then
                    Pelravia.UserControls.MessageBox.Show(Request("Msg"))
                End If
                objClientProxy = New MelleLio.WsHelpDesk.Proxy.ClientClient
                Try
                    objDs = objClientProxy.GetAccountDetails(CType(Pelravia.Bank.SessionHelper.SelectedAccountOrgElementId, Integer), CType(Session("HelpDesk_AccountId"), Integer))
                    objClientProxy.Close()
                Catch
                    objClientProxy.Abort()
                    Throw
                End Try
            Catch ex As Exception
                ' Any failure in the first-load block stops its remaining steps and is shown as a
                ' message instead of an error page.
                Pelravia.UserControls.MessageBox.Show(ex.Message)
            End Try
        End If
        Try
            ' This runs on every request, so the details panel is reloaded from whichever grid
            ' radio is checked, including after postbacks.
            Call checked_changed()
        Catch ex As Exception
            Pelravia.UserControls.MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region
#Region "Account Radio Selection"
    ''' <summary>
    ''' Function is used for selecting the radio button
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub checked_changed()
        'Account basic radio button selection
        Dim objdst As New DataSet
        ' Every row is scanned, and each checked radio triggers its own service call, so if
        ' several were checked the last one would set the labels and ViewState.
        For i As Integer = 0 To uxaccountdetailsGV.Rows.Count - 1
            Dim uxselRadio As RadioButton = CType(uxaccountdetailsGV.Rows(i).Cells(0).FindControl("uxselectrdo"), RadioButton)
            Dim hidAccountId As HiddenField = CType(uxaccountdetailsGV.Rows(i).Cells(0).FindControl("hidgridaccountId"), HiddenField)
            If uxselRadio.Checked = True Then
                Dim objClientProxy As New MelleLio.WsHelpDesk.Proxy.ClientClient
                Try
                    objdst = objClientProxy.GetAccountDetails(CType(Pelravia.Bank.SessionHelper.SelectedAccountOrgElementId, Integer), CType(hidAccountId.Value, Integer))
                    objClientProxy.Close()
                Catch
                    objClientProxy.Abort()
                    Throw
                End Try
                ' The account id kept in ViewState is what the joint and nominee link handlers use
                ' to build their onclick scripts.
                Me.ViewState.Add("accountId", hidAccountId.Value)
                Dim Acttypeno As Integer = CType(objdst.Tables(0).Rows(0).Item("AccountTypeCode").ToString, Integer)
                uxAccountdetailPnl.Visible = True
                ' The balance is formatted to two decimals and the sign of that text picks the
                ' suffix; for example 12.5 gives "12.50 Cr", -12.5 gives "-12.50 Dr", and 0.004
                ' formats to "0.00" and gets no suffix.
                If Val(Decimal.Parse(CStr(objdst.Tables(0).Rows(0).Item("Balance"))).ToString("#0.00")) > 0 Then
                    uxClientBalance.Text = Decimal.Parse(CStr(objdst.Tables(0).Rows(0).Item("Balance"))).ToString("#0.00") + " Cr"
                ElseIf Val(Decimal.Parse(CStr(objdst.Tables(0).Rows(0).Item("Balance"))).ToString("#0.00")) < 0 Then
                    uxClientBalance.Text = Decimal.Parse(CStr(objdst.Tables(0).Rows(0).Item("Balance"))).ToString("#0.00") + " Dr"
                Else
                    uxClientBalance.Text = Decimal.Parse(CStr(objdst.Tables(0).Rows(0).Item("Balance"))).ToString("#0.00")
                End If
                uxClientAccountTitle.Text = objdst.Tables(0).Rows(0).Item("HeadName").ToString()
                ' An empty open date leaves the label with whatever text it already had instead of
                ' clearing it.
                If objdst.Tables(0).Rows(0).Item("AccountOpenDate").ToString <> "" Then
                    uxClientAccountOpenDate.Text = DateTime.Parse(CStr(objdst.Tables(0).Rows(0).Item("AccountOpenDate"))).ToString("dd-MMM-yyyy")
                End If
                uxBranchName.Text = objdst.Tables(0).Rows(0).Item("Name").ToString()
                uxCurrency.Text = objdst.Tables(0).Rows(0).Item("Currency").ToString()
                uxClientAddress1.Text = objdst.Tables(0).Rows(0).Item("AddressLine1").ToString
                uxClientAddress2.Text = objdst.Tables(0).Rows(0).Item("AddressLine2").ToString
                uxClientCity.Text = objdst.Tables(0).Rows(0).Item("CityName").ToString
                uxClientCountry.Text = objdst.Tables(0).Rows(0).Item("Country").ToString
                uxClientEmail.Text = objdst.Tables(0).Rows(0).Item("Email").ToString
                uxClientTelephone.Text = objdst.Tables(0).Rows(0).Item("Telephone1").ToString
                uxClientMobile.Text = objdst.Tables(0).Rows(0).Item("Mobile").ToString
                uxClientNationality.Text = objdst.Tables(0).Rows(0).Item("Description").ToString
                ' The birth date follows the same rule: it is only parsed and shown as
                ' day-month-year when the column is not empty.
                If objdst.Tables(0).Rows(0).Item("DateofBirth").ToString <> "" Then
                    uxDateOfBirth.Text = DateTime.Parse(CStr(objdst.Tables(0).Rows(0).Item("DateofBirth"))).ToString("dd-MMM-yyyy")
                End If
                uxClientName.Text = objdst.Tables(0).Rows(0).Item("ClientName").ToString
                ' Tables 1 and 2 of the result are kept in session as the joint and nominee
                ' tables; only table 0 feeds this page's labels.
                Session("Joint") = objdst.Tables(1)
                Session("Nominee") = objdst.Tables(2)

            End If
        Next
    End Sub
#End Region
#Region "Bind account grid"
    ''' <summary>
    ''' Function is used for binding the Account Grid
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub BindAccountGrid()
        'Bind GridView
        uxHelpDeskMV.SetActiveView(uxAccountDetailsGridView)

        ' Requires the account list DataSet to be in session with an Account table holding at
        ' least one row, since row 0's radio is checked as the default selection.
        Dim Ds As DataSet = CType(Session("HelpDesk_AccountList"), DataSet)
        uxaccountdetailsGV.DataSource = Ds.Tables("Account")
        uxaccountdetailsGV.DataBind()
        Dim uxselRadio As RadioButton = CType(uxaccountdetailsGV.Rows(0).Cells(0).FindControl("uxselectrdo"), RadioButton)
        uxselRadio.Checked = True
    End Sub
#End Region
#Region "Account grid page changing"
    ''' <summary>
    ''' Function is used binding data on paging for the account grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Sub uxaccountdetailsGV_Pageindexchanging(ByVal sender As Object, ByVal e As GridViewPageEventArgs)

        ' The page index is set before rebinding, so row 0 of the new page becomes selected,
        ' checked_changed loads it, and both link handlers rerun to point at that account.
        uxaccountdetailsGV.PageIndex = e.NewPageIndex
        Call BindAccountGrid()
        Call checked_changed()
        Call uxJointDetailLink_Load(sender, e)
        Call uxNomineeDetailsLink_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Function for opening the joint account holder details
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Sub uxJointDetailLink_Load(ByVal sender As Object, ByVal e As EventArgs) Handles uxJointDetailLink.Load
        If Me.ViewState("accountId") <> Nothing Then
            ' With an account id of 42 this produces
            ' openmodaldialog('JointDetails.aspx?accountid=',42);return false; and the return
            ' false keeps the link from posting back.
            uxJointDetailLink.Attributes.Add("onclick", String.Format("javascript:openmodaldialog('{0}',{1});return false;", "JointDetails.aspx?accountid=", Me.ViewState("accountId").ToString))
        End If
    End Sub

    ''' <summary>
    ''' Function for opening the nominee details
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Sub uxNomineeDetailsLink_Load(ByVal sender As Object, ByVal e As EventArgs) Handles uxNomineeDetailsLink.Load
        If Me.ViewState("accountId") <> Nothing Then
            ' The nominee link is built the same way, so it follows whichever account id the last
            ' selection wrote to ViewState.
            uxNomineeDetailsLink.Attributes.Add("onclick", String.Format("javascript:openmodaldialog('{0}',{1});return false;", "NomineeDetails.aspx?accountid=", Me.ViewState("accountId").ToString))
        End If
    End Sub
#End Region

End Class
