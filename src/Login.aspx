<%@ Page AutoEventWireup="false" CodeBehind="Login.aspx.vb" Inherits="_Login" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Login</title>
</head>
<body>
    <form id="form1" runat="server">
        <h2>Login</h2>
        <table>
            <tr><td><asp:Label ID="Label1" runat="server" Text="User Code" /></td><td><asp:TextBox ID="TextBox1" runat="server" /></td></tr>
            <tr><td><asp:Label ID="Label2" runat="server" Text="Password" /></td><td><asp:TextBox ID="TextBox2" runat="server" TextMode="Password" /></td></tr>
        </table>
        <asp:Button ID="cmdLogin" runat="server" Text="Login" />
        <asp:Label ID="lblMsg" runat="server" />
    </form>
</body>
</html>
