<%@ Application Language="c#" Codebehind="Global.asax.cs" Inherits="WebFocusText2.Global" %>
