<%@ Application Language="vb" Codebehind="Global.asax.vb" Inherits="WebCompo2.Global" %>
