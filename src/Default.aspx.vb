Option Explicit On
Imports System.Web.UI

Public Class _Default
	Inherits System.Web.UI.Page

     Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
     End Sub

	Private Sub InitializeComponent()

	End Sub

	Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' VBScript is tested first, so a browser reporting both languages gets the VBScript
		' page.
		If Request.Browser.VBScript Then
			Server.Transfer("VBScripts.aspx")
		ElseIf Request.Browser.JavaScript Then
			Server.Transfer("JScripts.aspx")
		Else
			' The transfer is server-side, so the browser's address still shows this page.
			Server.Transfer("CheckBrowser.htm")
		End If
	End Sub

End Class
