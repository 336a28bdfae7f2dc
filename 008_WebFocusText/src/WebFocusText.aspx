<%@ Page Language="vb" AutoEventWireup="false" Codebehind="WebFocusText.aspx.vb" Inherits="WebFocusText.WebFocusText" %>
<%@ Register TagPrefix="cc" Namespace="AspFocusText" Assembly="AspFocusText" %>
<html><body>
<form runat="server">
<cc:AspFocusText id="AspFocusText1" runat="server" />
<cc:AspFocusText id="AspFocusText2" onFocus='this.style.backgroundColor = "Yellow"' runat="server" />
</form>
</body></html>
