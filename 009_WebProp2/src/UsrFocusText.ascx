<%@ Control Language="c#" AutoEventWireup="false" Codebehind="UsrFocusText.ascx.cs" Inherits="WebProp2.UsrFocusText" %>
<asp:TextBox id="txtInput" runat="server" />
