<%@ Page AutoEventWireup="false" Inherits="JointDetails" %>
<!DOCTYPE html>
<html>
<head>
    <title>Joint holders</title>
</head>
<body>
    <asp:GridView ID="uxJointGV" runat="server" EmptyDataText="None" />
</body>
</html>
