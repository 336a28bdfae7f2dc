<%@ Application Language="c#" Codebehind="global.cs" Inherits="WebProp2.Global" %>
