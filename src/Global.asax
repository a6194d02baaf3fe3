<%@ Application Inherits="vbDHTML.Global" %>
