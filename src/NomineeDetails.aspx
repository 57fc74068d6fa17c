<%@ Page AutoEventWireup="false" Inherits="NomineeDetails" %>
<!DOCTYPE html>
<html>
<head>
    <title>Nominees</title>
</head>
<body>
    <asp:GridView ID="uxNomineeGV" runat="server" EmptyDataText="None" />
</body>
</html>
