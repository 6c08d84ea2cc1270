Partial Public Class BookingClientsview
    Inherits AspNetMaker9_Travel_System_Centralized

    ''' <summary>
    ''' Holds the table-side state: the export mode and the ClientMail field, whose ViewValue is
    ''' filled only when the key matches a row.
    ''' </summary>
    Public BookingClients As New cBookingClients
    Public BookingClients_view As New cBookingClients_view

    ' Loads the record by its key in the query string
    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Key is Nothing when the query string lacks ClientMail, and UrlEncode then gives Nothing,
        ' so keyParm ends as "?ClientMail=".
        Dim key As String = Request.QueryString("ClientMail")
        Dim keyParm As String = "?ClientMail=" & HttpUtility.UrlEncode(key)
        ' A Nothing key is sent as DBNull, and "= NULL" matches no row, so a missing key takes the
        ' NoRecord branch below.
        Dim value As Object = ew_ExecuteScalar("SELECT ClientMail FROM BookingClients WHERE ClientMail = @ClientMail", "@ClientMail", key)
        If ew_Empty(value) Then
            BookingClients_view.Message = Language.Phrase("NoRecord")
        Else
            ' ViewValue stores text that is already HTML-encoded, so it must not be encoded again
            ' where it is shown.
            BookingClients.ClientMail.ViewValue = HttpUtility.HtmlEncode(value)
        End If
        With BookingClients_view
            .EditUrl = "BookingClientsedit.aspx" & keyParm
            .DeleteUrl = "BookingClientsdelete.aspx" & keyParm
            ' "&amp;" is the form the query needs inside an href attribute; the browser decodes it
            ' to "&export=print".
            .ExportOptions.PrintUrl = "BookingClientsview.aspx" & keyParm & "&amp;export=print"
            ' Any non-empty export value hides the print link, because Render writes nothing when
            ' Visible is False.
            .ExportOptions.Visible = ew_Empty(BookingClients.Export)
        End With
    End Sub

    Public Class cBookingClients
        ''' <summary>
        ''' Read once, when the page's field initializers run, from that request's query string.
        ''' </summary>
        Public ReadOnly Export As String = HttpContext.Current.Request.QueryString("export")
        Public ReadOnly TableCaption As String = Language.Phrase("BookingClients")
        Public RowAttributes As String
        Public ReadOnly ClientMail As New cField(Language.Phrase("BookingClients.ClientMail"))
    End Class

    Public Class cBookingClients_view
        Public ReadOnly ExportOptions As New cExportOptions
        Public ReadOnly ListUrl As String = "BookingClientslist.aspx"
        Public ReadOnly AddUrl As String = "BookingClientsadd.aspx"
        Public EditUrl, DeleteUrl, Message, PageHeader, PageFooter As String

        Public Sub ShowPageHeader()
            ew_Write(PageHeader)
        End Sub

        Public Sub ShowMessage()
            ' An empty Message writes nothing, so a found record gets no message paragraph.
            If ew_NotEmpty(Message) Then ew_Write("<p class=""ewMessage"">" & Message & "</p>")
        End Sub

        Public Sub ShowPageFooter()
            ew_Write(PageFooter)
        End Sub
    End Class
End Class
