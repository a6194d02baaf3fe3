Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' Runs HTTP tests against a live site whose base URL is read from SITE_URL, with page names
''' appended straight onto it. One test requests Default.aspx under three User-Agent strings and
''' expects a VBScript block, a JavaScript block or a fallback message. The other copies
''' WebForm2.aspx's double-underscore hidden fields into a post carrying two names and expects them
''' echoed back.
''' </summary>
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

    <Fact>
    Public Async Function WebForm2KeepsNamesAcrossPostBack() As Task
        Using client As New HttpClient()
            Dim page = Await client.GetStringAsync(Site & "WebForm2.aspx")
            Dim fields As New Dictionary(Of String, String) From {{"txtFirstName", "Ada"}, {"txtLastName", "Lovelace"}}
            ' The id must repeat the name through the backreference, and the attributes must
            ' appear as name, id, value, or a field is skipped.
            For Each hidden As Match In Regex.Matches(page, "name=""(__\w+)"" id=""\1"" value=""([^""]*)""")
                fields(hidden.Groups(1).Value) = hidden.Groups(2).Value
            Next
            Dim response = Await client.PostAsync(Site & "WebForm2.aspx", New FormUrlEncodedContent(fields))
            Dim body = Await response.Content.ReadAsStringAsync()
            ' The attribute order matters here, since this is an exact substring match on the
            ' returned markup.
            Assert.Contains("value=""Ada"" name=""txtFirstName""", body)
            Assert.Contains("value=""Lovelace"" name=""txtLastName""", body)
        End Using
    End Function
End Class
