<%@ Application Inherits="TelsaTra.Global_asax" Language="C#" %>
