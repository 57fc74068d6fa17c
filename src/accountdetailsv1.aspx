<%@ Page AutoEventWireup="false" Inherits="AccountDetails" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Account details</title>
    <script type="text/javascript">
        function openmodaldialog(url, id) {
            window.open(url + id, 'details', 'width=600,height=400');
        }
        function checkonly(radio) {
            var inputs = document.getElementById('uxaccountdetailsGV').getElementsByTagName('input');
            for (var i = 0; i < inputs.length; i++) {
                if (inputs[i].type == 'radio' && inputs[i] != radio) inputs[i].checked = false;
            }
        }
    </script>
</head>
<body>
    <form id="form1" runat="server">
        <asp:MultiView ID="uxHelpDeskMV" runat="server">
            <asp:View ID="uxAccountDetailsGridView" runat="server">
                <asp:GridView ID="uxaccountdetailsGV" runat="server" AutoGenerateColumns="false" AllowPaging="true" PageSize="3" OnPageIndexChanging="uxaccountdetailsGV_Pageindexchanging">
                    <Columns>
                        <asp:TemplateField>
                            <ItemTemplate>
                                <asp:RadioButton ID="uxselectrdo" runat="server" AutoPostBack="true" onclick="checkonly(this);" />
                                <asp:HiddenField ID="hidgridaccountId" runat="server" Value='<%# Eval("AccountId") %>' />
                            </ItemTemplate>
                        </asp:TemplateField>
                        <asp:BoundField DataField="AccountNumber" HeaderText="Account number" />
                        <asp:BoundField DataField="HeadName" HeaderText="Account title" />
                    </Columns>
                </asp:GridView>
            </asp:View>
        </asp:MultiView>
        <asp:Panel ID="uxAccountdetailPnl" runat="server" Visible="false">
            <table>
                <tr><td>Account title</td><td><asp:Label ID="uxClientAccountTitle" runat="server" /></td></tr>
                <tr><td>Client name</td><td><asp:Label ID="uxClientName" runat="server" /></td></tr>
                <tr><td>Branch</td><td><asp:Label ID="uxBranchName" runat="server" /></td></tr>
                <tr><td>Currency</td><td><asp:Label ID="uxCurrency" runat="server" /></td></tr>
                <tr><td>Address</td><td><asp:Label ID="uxClientAddress1" runat="server" /><br /><asp:Label ID="uxClientAddress2" runat="server" /></td></tr>
                <tr><td>City</td><td><asp:Label ID="uxClientCity" runat="server" /></td></tr>
                <tr><td>Country</td><td><asp:Label ID="uxClientCountry" runat="server" /></td></tr>
                <tr><td>E-mail</td><td><asp:Label ID="uxClientEmail" runat="server" /></td></tr>
                <tr><td>Telephone</td><td><asp:Label ID="uxClientTelephone" runat="server" /></td></tr>
                <tr><td>Mobile</td><td><asp:Label ID="uxClientMobile" runat="server" /></td></tr>
                <tr><td>Nationality</td><td><asp:Label ID="uxClientNationality" runat="server" /></td></tr>
                <tr><td>Open date</td><td><asp:Label ID="uxClientAccountOpenDate" runat="server" /></td></tr>
                <tr><td>Date of birth</td><td><asp:Label ID="uxDateOfBirth" runat="server" /></td></tr>
                <tr><td>Balance</td><td><asp:Label ID="uxClientBalance" runat="server" /></td></tr>
            </table>
            <asp:LinkButton ID="uxJointDetailLink" runat="server" Text="Joint holders" />
            <asp:LinkButton ID="uxNomineeDetailsLink" runat="server" Text="Nominees" />
        </asp:Panel>
    </form>
</body>
</html>
