<%@ Control Language="vb" AutoEventWireup="false" Codebehind="usrControl.ascx.vb" Inherits="WebCompo2.usrCompo" %>
<asp:Label id="lblID" runat="server" /><asp:TextBox id="txtInput" runat="server" />
