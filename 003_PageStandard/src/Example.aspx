<%@ Page Language="c#" Inherits="PageStandard.PageStandard" %>
<html><body>
<form runat="server">
</form>
</body></html>
