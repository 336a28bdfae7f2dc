<%@ Control Language="vb" AutoEventWireup="false" Codebehind="usrCompo.ascx.vb" Inherits="usrCompo.usrCompo" %>
<asp:Label id="lblID" runat="server" /><asp:TextBox id="txtInput" runat="server" />
