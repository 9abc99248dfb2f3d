<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="Default.aspx.vb" Inherits="ValidationDemo._Default" %>

<!DOCTYPE html>
<html>
<head><title>Contact</title></head>
<body>
    <form id="form1" runat="server">
        <p>Name: <asp:TextBox ID="txtName" runat="server" />
            <asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ControlToValidate="txtName" ErrorMessage="Name is required." Text="*" /></p>
        <p>E-mail: <asp:TextBox ID="txtEmail" runat="server" />
            <asp:RequiredFieldValidator ID="RequiredFieldValidator2" runat="server" ControlToValidate="txtEmail" ErrorMessage="E-mail is required." Text="*" />
            <asp:RegularExpressionValidator ID="RegularExpressionValidator1" runat="server" ControlToValidate="txtEmail" ErrorMessage="E-mail is not a valid address." Text="*"
                ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*" /></p>
        <p>Confirm e-mail: <asp:TextBox ID="txtConfirmEmail" runat="server" />
            <asp:RequiredFieldValidator ID="RequiredFieldValidator3" runat="server" ControlToValidate="txtConfirmEmail" ErrorMessage="Confirm the e-mail." Text="*" />
            <asp:CompareValidator ID="CompareValidator1" runat="server" ControlToValidate="txtConfirmEmail" ControlToCompare="txtEmail" ErrorMessage="The e-mails do not match." Text="*" /></p>
        <p>Home phone: <asp:TextBox ID="txtHomePhone" runat="server" />
            <asp:CustomValidator ID="CustomValidator1" runat="server" ErrorMessage="A home or business phone is required." Text="*" /></p>
        <p>Business phone: <asp:TextBox ID="txtBusinessPhone" runat="server" /></p>
        <p>Comments: <asp:TextBox ID="txtComments" runat="server" TextMode="MultiLine" />
            <asp:RequiredFieldValidator ID="RequiredFieldValidator4" runat="server" ControlToValidate="txtComments" ErrorMessage="Comments are required." Text="*" /></p>
        <asp:ValidationSummary ID="ValidationSummary1" runat="server" />
        <asp:Button ID="Button4" runat="server" Text="Submit" />
    </form>
</body>
</html>
