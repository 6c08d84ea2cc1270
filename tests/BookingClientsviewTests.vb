Imports System.Net
Imports Xunit

' Asks the site that ./test starts, with the record it seeds and the permissions web.config grants (add, edit)
Public Class BookingClientsviewTests
    ''' <summary>
    ''' Each call uses a new WebClient; an HTTP error status raises a WebException, which fails the
    ''' test.
    ''' </summary>
    Private Shared Function GetPage(ByVal query As String) As String
        Return New WebClient().DownloadString("http://127.0.0.1:8080/Admin/BookingClientsview.aspx?" & query)
    End Function

    <Fact>
    Public Sub ShowsTheRecordInTheMasterPage()
        ' "%2B" decodes to "+"; a raw "+" in the query would decode to a space and miss the seeded
        ' record.
        Dim html As String = GetPage("ClientMail=ann%2Btrip%40example.com")
        Assert.Contains("View&nbsp;TABLE: Booking Clients", html)
        Assert.Contains("<a href=""BookingClientslist.aspx"">Back to List</a>", html)
        Assert.Contains("<td class=""ewTableHeader"">Client Mail</td>", html)
        Assert.Contains("ann+trip@example.com", html)
        Assert.Contains("<ul class=""ewMenu"">", html)
    End Sub

    <Fact>
    Public Sub ShowsOnlyTheGrantedLinksWithTheKey()
        Dim html As String = GetPage("ClientMail=ann%2Btrip%40example.com")
        ' Expects lowercase "%2b" as UrlEncode writes it, and the Edit link because web.config
        ' grants edit.
        Assert.Contains("<a href=""BookingClientsedit.aspx?ClientMail=ann%2btrip%40example.com"">Edit</a>", html)
        ' Delete is not granted, so its URL must appear nowhere in the page.
        Assert.DoesNotContain("BookingClientsdelete.aspx", html)
    End Sub

    <Fact>
    Public Sub PrintExportLeavesOutLinksScriptAndExportOptions()
        ' The page source holds the literal "&amp;" before export=print.
        Assert.Contains("ClientMail=ann%2btrip%40example.com&amp;export=print"">Printer Friendly</a>", GetPage("ClientMail=ann%2Btrip%40example.com"))
        Dim html As String = GetPage("ClientMail=ann%2Btrip%40example.com&export=print")
        Assert.Contains("ann+trip@example.com", html)
        Assert.DoesNotContain("Back to List", html)
        Assert.DoesNotContain("Printer Friendly", html)
        ' Only the body is checked, so scripts in the head do not fail this test.
        Assert.DoesNotContain("<script", html.Substring(html.IndexOf("<body>")))
    End Sub

    <Fact>
    Public Sub UnknownKeyShowsTheMessageAndNoValue()
        Dim html As String = GetPage("ClientMail=nobody%40example.com")
        Assert.Contains("<p class=""ewMessage"">No records found</p>", html)
        ' The unknown key must not be echoed anywhere, because ViewValue is set only on a match.
        Assert.DoesNotContain("nobody@example.com", html)
    End Sub
End Class
