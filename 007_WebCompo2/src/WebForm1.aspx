<%@ Page Language="vb" AutoEventWireup="false" Codebehind="WebForm1.aspx.vb" Inherits="WebCompo2.WebCompo2" %>
<%@ Register TagPrefix="uc" TagName="usrCompo" Src="usrControl.ascx" %>
<html><body>
<form runat="server">
<uc:usrCompo id="UsrCompo1" Name="Name" text="Taro" runat="server" />
<uc:usrCompo id="UsrCompo2" Name="City" text="Tokyo" runat="server" />
</form>
</body></html>
