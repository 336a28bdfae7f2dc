<%@ Page Language="c#" Inherits="AspStandard.AspStandard" action="Example.aspx" name="Name" INPUT="Taro" %>
