<%@ Page AutoEventWireup="false" Codebehind="Behave.aspx.vb" Inherits="vbSimpleStyle.Behave" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
<asp:Button id="button1" runat="server" Text="Button"></asp:Button>
</form>
</body>
</html>
