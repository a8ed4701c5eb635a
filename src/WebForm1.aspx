<%@ Page AutoEventWireup="false" Codebehind="WebForm1.aspx.vb" Inherits="vbSimpleStyle.WebForm1" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
</form>
</body>
</html>
