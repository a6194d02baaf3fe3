Imports System.Net.Http
Imports Xunit

Public Class SiteTests
    Private ReadOnly Site As String = Environment.GetEnvironmentVariable("SITE_URL")

    <Theory>
    <InlineData("Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1)", "<script language=""vbscript"">")>
    <InlineData("Mozilla/5.0 (Windows; U; Windows NT 5.1; en-US; rv:1.8.1) Gecko/20061010 Firefox/2.0", "<script language=""javascript"">")>
    <InlineData("Lynx/2.8.9", "reported neither VBScript nor JavaScript")>
    Public Async Function DefaultSendsEachBrowserToItsPage(agent As String, expected As String) As Task
        Using client As New HttpClient()
            client.DefaultRequestHeaders.UserAgent.ParseAdd(agent)
            Assert.Contains(expected, Await client.GetStringAsync(Site & "Default.aspx"))
        End Using
    End Function
End Class
