<%@ Page Language="c#" AutoEventWireup="false" Codebehind="default.aspx.cs" Inherits="WebFocusText2.WebFocusText2" %>
<%@ Register TagPrefix="cc" Namespace="AspFocusText" Assembly="AspFocusText" %>
<html><body>
<form runat="server">
<cc:AspFocusText id="AspFocusText1" runat="server" />
<cc:AspFocusText id="AspFocusText2" onFocus='this.style.backgroundColor = "Yellow"' runat="server" />
</form>
</body></html>
