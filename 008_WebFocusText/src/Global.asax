<%@ Application Language="vb" Codebehind="Global.asax.vb" Inherits="WebFocusText.Global" %>
