Imports System.Web
Imports System.Web.UI

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class BookingClientsview
        Inherits Global.BookingClientsview

        Private Shared initialized As Boolean
        Private Shared fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/Admin/BookingClientsview.aspx"
            If Not initialized Then
                Dim dependencies(5) As String
                dependencies(0) = "~/Admin/BookingClientsview.aspx"
                dependencies(1) = "~/Admin/ewmenu.ascx"
                dependencies(2) = "~/Admin/ewmenu.ascx.vb"
                dependencies(3) = "~/Admin/masterpage.master"
                dependencies(4) = "~/Admin/masterpage.master.vb"
                dependencies(5) = "~/Admin/BookingClientsview.aspx.vb"
                fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub BuildControlContent(ByVal container As Control)
            container.SetRenderMethodDelegate(New RenderMethod(AddressOf RenderContent))
        End Sub

        Private Sub RenderContent(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
            writer.Write(vbCrLf)
            If AspNetMaker9_Travel_System_Centralized.ew_Empty(BookingClients.Export) Then
                writer.Write(vbCrLf & "<script type=""text/javascript"">" & vbCrLf & "<!--" & vbCrLf & "var BookingClients_view = new ew_Form(""BookingClients_view"");")
                writer.Write(vbCrLf & "BookingClients_view.ValidateRequired = true; // uses JavaScript validation" & vbCrLf)
                writer.Write("//-->" & vbCrLf & "</script>" & vbCrLf)
            End If
            writer.Write(vbCrLf & "<p class=""aspnetmaker ewTitle"">")
            writer.Write(Language.Phrase("View"))
            writer.Write("&nbsp;")
            writer.Write(Language.Phrase("TblTypeTABLE"))
            writer.Write(BookingClients.TableCaption)
            writer.Write(vbCrLf & "&nbsp;&nbsp;")
            BookingClients_view.ExportOptions.Render("body")
            writer.Write(vbCrLf & "</p>" & vbCrLf)
            If AspNetMaker9_Travel_System_Centralized.ew_Empty(BookingClients.Export) Then
                writer.Write(vbCrLf & "<p class=""aspnetmaker"">" & vbCrLf & "<a href=""")
                writer.Write(BookingClients_view.ListUrl)
                writer.Write(""">")
                writer.Write(Language.Phrase("BackToList"))
                writer.Write("</a>&nbsp;" & vbCrLf)
                If Security.CanAdd Then
                    writer.Write(vbCrLf & "<a href=""")
                    writer.Write(BookingClients_view.AddUrl)
                    writer.Write(""">")
                    writer.Write(Language.Phrase("ViewPageAddLink"))
                    writer.Write("</a>&nbsp;" & vbCrLf)
                End If
                If Security.CanEdit Then
                    writer.Write(vbCrLf & "<a href=""")
                    writer.Write(BookingClients_view.EditUrl)
                    writer.Write(""">")
                    writer.Write(Language.Phrase("ViewPageEditLink"))
                    writer.Write("</a>&nbsp;" & vbCrLf)
                End If
                If Security.CanDelete Then
                    writer.Write(vbCrLf & "<a href=""")
                    writer.Write(BookingClients_view.DeleteUrl)
                    writer.Write(""">")
                    writer.Write(Language.Phrase("ViewPageDeleteLink"))
                    writer.Write("</a>&nbsp;" & vbCrLf)
                End If
            End If
            writer.Write(vbCrLf & "</p>" & vbCrLf)
            BookingClients_view.ShowPageHeader()
            BookingClients_view.ShowMessage()
            writer.Write(vbCrLf & "<p />" & vbCrLf & "<table cellspacing=""0"" class=""ewGrid""><tr><td class=""ewGridContent"">" & vbCrLf & "<div class=""ewGridMiddlePanel"">" & vbCrLf & "<table cellspacing=""0"" class=""ewTable"">" & vbCrLf)
            If BookingClients.ClientMail.Visible Then
                writer.Write(vbCrLf & vbTab & "<tr id=""r_ClientMail""")
                writer.Write(BookingClients.RowAttributes)
                writer.Write(">" & vbCrLf & vbTab & vbTab & "<td class=""ewTableHeader"">")
                writer.Write(BookingClients.ClientMail.FldCaption)
                writer.Write("</td>" & vbCrLf & vbTab & vbTab & "<td")
                writer.Write(BookingClients.ClientMail.CellAttributes)
                writer.Write(">" & vbCrLf & "<div")
                writer.Write(BookingClients.ClientMail.ViewAttributes)
                writer.Write(">" & vbCrLf)
                If AspNetMaker9_Travel_System_Centralized.ew_NotEmpty(BookingClients.ClientMail.LinkAttributes) Then
                    writer.Write(vbCrLf & "<a")
                    writer.Write(BookingClients.ClientMail.LinkAttributes)
                    writer.Write(">")
                    writer.Write(BookingClients.ClientMail.ViewValue)
                    writer.Write("</a>" & vbCrLf)
                Else
                    writer.Write(BookingClients.ClientMail.ViewValue)
                    writer.Write(vbCrLf)
                End If
                writer.Write(vbCrLf & "</div>" & vbCrLf & "</td>" & vbCrLf & vbTab & "</tr>" & vbCrLf)
            End If
            writer.Write(vbCrLf & "</table>" & vbCrLf & "</div>" & vbCrLf & "</td></tr></table>" & vbCrLf & "<p />" & vbCrLf)
            BookingClients_view.ShowPageFooter()
            If AspNetMaker9_Travel_System_Centralized.ew_Empty(BookingClients.Export) Then writer.Write(vbCrLf & "<script language=""JavaScript"" type=""text/javascript"">" & vbCrLf & "<!--" & vbCrLf & "// Write your table-specific startup script here" & vbCrLf & "// document.write(""page loaded"");" & vbCrLf & "//-->" & vbCrLf & "</script>" & vbCrLf)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub BuildControlTree(ByVal page As BookingClientsview)
            page.CodePage = 65001
            page.MasterPageFile = "masterpage.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("Content", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildControlContent)))
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            BuildControlTree(Me)
            Me.AddWrappedFileDependencies(fileDependencies)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1757450867
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
