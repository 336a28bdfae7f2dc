<%@ Page Language="vb" %>
<%@ Register TagPrefix="uc" TagName="usrCompo" Src="usrCompo.ascx" %>
<html><body>
<form runat="server">
<uc:usrCompo id="usrCompo1" Name="Name" text="Taro" runat="server" />
<uc:usrCompo id="usrCompo2" Name="City" text="Tokyo" runat="server" />
</form>
</body></html>
