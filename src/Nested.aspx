<%@ Page AutoEventWireup="false" Codebehind="Nested.aspx.vb" Inherits="vbSimpleStyle.Nested" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
</form>
</body>
</html>
