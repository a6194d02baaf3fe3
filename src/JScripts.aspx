<%@ Page Inherits="vbDHTML.JScripts" AutoEventWireup="false" %>
<html><body><p id="msg">JScripts</p>
<script language="javascript">document.getElementById("msg").innerHTML = "Hello from JavaScript";</script>
</body></html>
