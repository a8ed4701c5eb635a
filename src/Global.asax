<%@ Application Codebehind="Global.asax.vb" Inherits="vbSimpleStyle.Global" %>
