<%@ Page %>
<html><body><p id="msg">VBScripts</p>
<script language="vbscript">document.getElementById("msg").innerHTML = "Hello from VBScript"</script>
</body></html>
