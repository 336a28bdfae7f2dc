<%@ Page Language="c#" AutoEventWireup="false" Codebehind="WebProp2.aspx.cs" Inherits="WebProp2.WebProp2" %>
<%@ Register TagPrefix="uc" TagName="UsrFocusText" Src="UsrFocusText.ascx" %>
<html><body>
<form runat="server">
<uc:UsrFocusText id="UsrFocusText1" runat="server" />
<uc:UsrFocusText id="UsrFocusText2" onFocus='this.style.backgroundColor = "Yellow"' onBlur='this.style.backgroundColor = "Gray"' runat="server" />
</form>
</body></html>
