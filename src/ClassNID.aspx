<%@ Page AutoEventWireup="false" Codebehind="ClassNID.aspx.vb" Inherits="vbSimpleStyle.ClassNID" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
<asp:TextBox id="Text1" runat="server"></asp:TextBox>
<asp:Button id="Button1" runat="server" Text="Button"></asp:Button>
</form>
</body>
</html>
