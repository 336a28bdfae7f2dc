<%@ Page Language="c#" %>
<%@ Register TagPrefix="cc" Namespace="AspCompo" Assembly="AspCompo" %>
<html><body>
<form runat="server">
<cc:AspCompo id="Name" Text="Tom's & Co" runat="server" />
<cc:AspCompo id="City" Text="Tokyo" runat="server" />
</form>
</body></html>
