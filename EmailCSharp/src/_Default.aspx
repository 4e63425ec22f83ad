<%@ Page Language="C#" AutoEventWireup="true" CodeBehind="_Default.aspx.cs" Inherits="EmailCSharp._Default" %>
<%@ Register Assembly="Telerik.Reporting" Namespace="Telerik.ReportViewer.WebForms" TagPrefix="telerik" %>
<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <title>E-mail a report</title>
</head>
<body>
    <form id="form1" runat="server">
        <div>
            <asp:Label ID="Label1" runat="server" Text="To:" AssociatedControlID="TextBox1" />
            <asp:TextBox ID="TextBox1" runat="server" Width="300px" />
            <asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ControlToValidate="TextBox1"
                ErrorMessage="Enter the recipient's e-mail address." Display="Dynamic" />
            <asp:RegularExpressionValidator ID="RegularExpressionValidator1" runat="server" ControlToValidate="TextBox1"
                ErrorMessage="Enter a valid e-mail address." Display="Dynamic"
                ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*" />
            <br />
            <asp:Label ID="Label2" runat="server" Text="Subject:" AssociatedControlID="TextBox2" />
            <asp:TextBox ID="TextBox2" runat="server" Width="300px" />
            <br />
            <asp:Label ID="Label3" runat="server" Text="Body:" AssociatedControlID="TextBox3" />
            <asp:TextBox ID="TextBox3" runat="server" TextMode="MultiLine" Rows="4" Width="300px" />
            <br />
            <asp:Button ID="Button1" runat="server" Text="Send report" OnClick="Button1_Click" />
            <asp:Label ID="Label4" runat="server" />
        </div>
        <telerik:ReportViewer ID="ReportViewer1" runat="server" Width="100%"
            Report="ClassLibrary1.EmailReport, EmailCSharp" />
    </form>
</body>
</html>
