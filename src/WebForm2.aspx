<%@ Page Inherits="vbDHTML.WebForm2" AutoEventWireup="false" %>
<html><body><form runat="server">
<asp:TextBox ID="txtFirstName" runat="server" />
<asp:TextBox ID="txtLastName" runat="server" />
<input type="submit" value="Submit" />
</form></body></html>
