' The site's shared base page: its helpers, phrases and the current user's permissions
Public Class AspNetMaker9_Travel_System_Centralized
    Inherits Page

    Public Shared ReadOnly Language As New cLanguage(HttpRuntime.AppDomainAppPath & "App_Data/phrases.txt")
    Public ReadOnly Security As New cSecurity

    Public Shared Function ew_Empty(ByVal value As Object) As Boolean
        Return Convert.ToString(value) = ""
    End Function

    Public Shared Function ew_NotEmpty(ByVal value As Object) As Boolean
        Return Not ew_Empty(value)
    End Function

    ' Writes at the place where the markup calls a Show or Render method
    Public Shared Sub ew_Write(ByVal html As String)
        HttpContext.Current.Response.Write(html)
    End Sub

    ' Runs a query with one parameter on the site's database and returns its first value
    Public Shared Function ew_ExecuteScalar(ByVal sql As String, ByVal name As String, ByVal value As Object) As Object
        Dim settings As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("Travel")
        Using conn As DbConnection = DbProviderFactories.GetFactory(settings.ProviderName).CreateConnection()
            conn.ConnectionString = settings.ConnectionString
            conn.Open()
            Dim cmd As DbCommand = conn.CreateCommand()
            cmd.CommandText = sql
            Dim param As DbParameter = cmd.CreateParameter()
            param.ParameterName = name
            param.Value = If(value, DBNull.Value)
            cmd.Parameters.Add(param)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Phrases, one "id=text" a line
    Public Class cLanguage
        Private ReadOnly Phrases As New Dictionary(Of String, String)

        Public Sub New(ByVal fileName As String)
            For Each line As String In File.ReadAllLines(fileName)
                Dim i As Integer = line.IndexOf("="c)
                If i > 0 Then Phrases(line.Substring(0, i)) = line.Substring(i + 1)
            Next
        End Sub

        Public Function Phrase(ByVal id As String) As String
            Return If(Phrases.ContainsKey(id), Phrases(id), id)
        End Function
    End Class

    ' Stand-in for a sign-in service: the current user may view, and do what the
    ' "UserPermissions" setting in web.config lists of add, edit and delete
    Public Class cSecurity
        Private ReadOnly Granted As String() = Split(ConfigurationManager.AppSettings("UserPermissions"), ",")
        Public ReadOnly Property CanAdd As Boolean = Granted.Contains("add")
        Public ReadOnly Property CanEdit As Boolean = Granted.Contains("edit")
        Public ReadOnly Property CanDelete As Boolean = Granted.Contains("delete")
    End Class

    Public Class cField
        Public ReadOnly FldCaption As String
        Public Visible As Boolean = True
        Public CellAttributes, ViewAttributes, LinkAttributes, ViewValue As String

        Public Sub New(ByVal caption As String)
            FldCaption = caption
        End Sub
    End Class

    ' The "Printer Friendly" link, left out when the page is itself an export
    Public Class cExportOptions
        Public PrintUrl As String
        Public Visible As Boolean = True

        Public Sub Render(ByVal part As String)
            If Visible Then ew_Write("<a href=""" & PrintUrl & """>" & Language.Phrase("PrinterFriendly") & "</a>")
        End Sub
    End Class
End Class
