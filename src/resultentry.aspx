<%@ Page AutoEventWireup="false" CodeBehind="resultentry.aspx.vb" Inherits="_resultentry" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Result Entry</title>
</head>
<body>
    <div><%= mUserPanel %></div>
    <form id="form1" runat="server">
        <h2>Result Entry</h2>
        <table>
            <tr><td>Result Code</td><td><asp:TextBox ID="TextBox1" runat="server" ReadOnly="true" /></td></tr>
            <tr><td><asp:Label ID="Label1" runat="server" Text="Year" /></td><td><asp:DropDownList ID="Drop01" runat="server" /></td></tr>
            <tr><td><asp:Label ID="Label2" runat="server" Text="Class" /></td><td><asp:DropDownList ID="Drop02" runat="server" AutoPostBack="true" /></td></tr>
            <tr><td><asp:Label ID="Label3" runat="server" Text="Student Name" /></td><td><asp:TextBox ID="TextBox2" runat="server" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator01" runat="server" ControlToValidate="TextBox2" ErrorMessage="Student Name is required" Text="*" /></td></tr>
            <tr><td><asp:Label ID="Label4" runat="server" Text="Registration No" /></td><td><asp:TextBox ID="TextBox3" runat="server" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator2" runat="server" ControlToValidate="TextBox3" ErrorMessage="Registration No is required" Text="*" /></td></tr>
            <tr><td><asp:Label ID="Label5" runat="server" Text="Roll No" /></td><td><asp:TextBox ID="TextBox4" runat="server" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator3" runat="server" ControlToValidate="TextBox4" ErrorMessage="Roll No is required" Text="*" /></td></tr>
            <tr><td><asp:Label ID="Label6" runat="server" Text="Father's Name" /></td><td><asp:TextBox ID="TextBox5" runat="server" /></td></tr>
            <tr><td><asp:Label ID="Label7" runat="server" Text="Mother's Name" /></td><td><asp:TextBox ID="TextBox6" runat="server" /></td></tr>
        </table>
        <table>
            <tr>
                <th><asp:Label ID="Label8" runat="server" Text="Subject" /></th>
                <th><asp:Label ID="Label9" runat="server" Text="Max Marks" /></th>
                <th><asp:Label ID="Label10" runat="server" Text="Theory" /></th>
                <th><asp:Label ID="Label11" runat="server" Text="Practical" /></th>
            </tr>
            <tr>
                <td><asp:DropDownList ID="Drop03" runat="server" /></td>
                <td><asp:TextBox ID="TextBox7" runat="server" /></td>
                <td><asp:TextBox ID="TextBox8" runat="server" /></td>
                <td><asp:TextBox ID="TextBox9" runat="server" /></td>
            </tr>
            <tr>
                <td><asp:DropDownList ID="Drop04" runat="server" /></td>
                <td><asp:TextBox ID="TextBox10" runat="server" /></td>
                <td><asp:TextBox ID="TextBox11" runat="server" /></td>
                <td><asp:TextBox ID="TextBox12" runat="server" /></td>
            </tr>
            <tr>
                <td><asp:DropDownList ID="Drop05" runat="server" /></td>
                <td><asp:TextBox ID="TextBox13" runat="server" /></td>
                <td><asp:TextBox ID="TextBox14" runat="server" /></td>
                <td><asp:TextBox ID="TextBox15" runat="server" /></td>
            </tr>
            <tr>
                <td><asp:DropDownList ID="Drop06" runat="server" /></td>
                <td><asp:TextBox ID="TextBox16" runat="server" /></td>
                <td><asp:TextBox ID="TextBox17" runat="server" /></td>
                <td><asp:TextBox ID="TextBox18" runat="server" /></td>
            </tr>
            <tr>
                <td><asp:DropDownList ID="Drop07" runat="server" /></td>
                <td><asp:TextBox ID="TextBox19" runat="server" /></td>
                <td><asp:TextBox ID="TextBox20" runat="server" /></td>
                <td><asp:TextBox ID="TextBox21" runat="server" /></td>
            </tr>
            <tr id="HideClass" runat="server">
                <td><asp:DropDownList ID="Drop08" runat="server" /></td>
                <td><asp:TextBox ID="TextBox22" runat="server" /></td>
                <td><asp:TextBox ID="TextBox23" runat="server" /></td>
                <td><asp:TextBox ID="TextBox24" runat="server" /></td>
            </tr>
        </table>
        <asp:Label ID="lblMsg" runat="server" />
        <asp:ValidationSummary ID="ValidationSummary01" runat="server" />
        <div>
            <asp:Button ID="cmdSubmit" runat="server" Text="Insert" />
            <asp:Button ID="cmdDelete" runat="server" Text="Delete" CausesValidation="false" />
            <asp:Button ID="cmdReset" runat="server" Text="Reset" CausesValidation="false" />
            <asp:Button ID="cmdSearch" runat="server" Text="Search" CausesValidation="false" />
        </div>
        <asp:Panel ID="SearchPanel" runat="server">
            <asp:Panel ID="GridPanel" runat="server">
                <asp:Label ID="lblselect" runat="server" Text="Search by" />
                <asp:DropDownList ID="DropSearch" runat="server" />
                <asp:TextBox ID="TxtSearch" runat="server" />
                <asp:Button ID="cmdFilter" runat="server" Text="Filter" CausesValidation="false" />
                <asp:Button ID="cmdSearchClose" runat="server" Text="Close" CausesValidation="false" />
            </asp:Panel>
            <asp:GridView ID="GV" runat="server" AutoGenerateColumns="false" DataKeyNames="ResCode" AllowSorting="true" AllowPaging="true" PageSize="10">
                <Columns>
                    <asp:BoundField DataField="ResCode" HeaderText="Result Code" SortExpression="ResCode" />
                    <asp:BoundField DataField="StdName" HeaderText="Student Name" SortExpression="StdName" />
                    <asp:BoundField DataField="ClassDesc" HeaderText="Class" SortExpression="ClassDesc" />
                    <asp:BoundField DataField="StdRgnNo" HeaderText="Registration No" SortExpression="StdRgnNo" />
                    <asp:BoundField DataField="StdRollNo" HeaderText="Roll No" SortExpression="StdRollNo" />
                    <asp:CommandField ShowSelectButton="true" CausesValidation="false" />
                </Columns>
            </asp:GridView>
        </asp:Panel>
    </form>
</body>
</html>
