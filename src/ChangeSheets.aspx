<%@ Page AutoEventWireup="false" Codebehind="ChangeSheets.aspx.vb" Inherits="vbSimpleStyle.ChangeSheets" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
</form>
</body>
</html>
