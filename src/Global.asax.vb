Imports System
Imports System.ComponentModel
Imports System.Web
Imports System.Web.SessionState

Partial Public Class [Global]
    Inherits System.Web.HttpApplication

    Sub New()
        ' Visual Basic requires the base constructor call to be the first statement.
        MyBase.New()
        'This call is required by the ASP.NET Web Form Designer.
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()

    End Sub

    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the application is started
    End Sub

    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the session is started
    End Sub

    ''' <summary>
    ''' This runs on every request, so any work added here adds cost to each page hit.
    ''' </summary>
    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires at the beginning of each request
    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires upon attempting to authenticate the use
    End Sub

    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when an error occurs
    End Sub

    ''' <summary>
    ''' Session_End is raised only for in-process session state, not for state server or SQL
    ''' Server modes.
    ''' </summary>
    Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the session ends
    End Sub

    Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the application ends
    End Sub
End Class
