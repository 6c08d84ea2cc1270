Imports System.Web.UI

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class ewmenu
        Inherits Global.ewmenu

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/Admin/ewmenu.ascx"
        End Sub

        Private Sub RenderMenu(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
            writer.Write("<ul class=""ewMenu""><li><a href=""BookingClientslist.aspx"">")
            writer.Write(AspNetMaker9_Travel_System_Centralized.Language.Phrase("BookingClients"))
            writer.Write("</a></li></ul>" & vbCrLf)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetRenderMethodDelegate(New RenderMethod(AddressOf RenderMenu))
        End Sub
    End Class
End Namespace
