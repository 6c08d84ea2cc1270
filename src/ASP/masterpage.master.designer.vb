Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class masterpage_master
        Inherits Global.masterpage

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/Admin/masterpage.master"
            Me.ContentPlaceHolders.Add("content")
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub BuildControlTree(ByVal master As masterpage_master)
            Dim parser As IParserAccessor = master
            parser.AddParsedSubObject(New LiteralControl("<html>" & vbCrLf & "<head><title>Travel System</title>" & vbCrLf & "<script type=""text/javascript"">function ew_Form(id) { this.ID = id; }</script>" & vbCrLf & "</head>" & vbCrLf & "<body>" & vbCrLf))
            Dim menu As Control = Me.LoadControl("~/Admin/ewmenu.ascx")
            menu.ID = "Menu"
            parser.AddParsedSubObject(menu)
            Dim content As New ContentPlaceHolder()
            content.ID = "Content"
            If Me.ContentTemplates.Contains("Content") Then CType(Me.ContentTemplates("Content"), ITemplate).InstantiateIn(content)
            parser.AddParsedSubObject(content)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            BuildControlTree(Me)
        End Sub
    End Class
End Namespace
