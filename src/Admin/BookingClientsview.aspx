<%@ Page Language="vb" ClassName="BookingClientsview" CodePage="65001" MasterPageFile="masterpage.master"  AutoEventWireup="false" CodeFile="BookingClientsview.aspx.vb" Inherits="BookingClientsview" %>
<asp:Content ID="Content" ContentPlaceHolderID="Content" Runat="Server">
<% If AspNetMaker9_Travel_System_Centralized.ew_Empty(BookingClients.Export) Then %>
<script type="text/javascript">
<!--
var BookingClients_view = new ew_Form("BookingClients_view");
BookingClients_view.ValidateRequired = true; // uses JavaScript validation
//-->
</script>
<% End If %>
<p class="aspnetmaker ewTitle"><%= Language.Phrase("View") %>&nbsp;<%= Language.Phrase("TblTypeTABLE") %><%= BookingClients.TableCaption %>
&nbsp;&nbsp;<% BookingClients_view.ExportOptions.Render("body") %>
</p>
<% If AspNetMaker9_Travel_System_Centralized.ew_Empty(BookingClients.Export) Then %>
<p class="aspnetmaker">
<a href="<%= BookingClients_view.ListUrl %>"><%= Language.Phrase("BackToList") %></a>&nbsp;
<% If Security.CanAdd Then %>
<a href="<%= BookingClients_view.AddUrl %>"><%= Language.Phrase("ViewPageAddLink") %></a>&nbsp;
<% End If %>
<% If Security.CanEdit Then %>
<a href="<%= BookingClients_view.EditUrl %>"><%= Language.Phrase("ViewPageEditLink") %></a>&nbsp;
<% End If %>
<% If Security.CanDelete Then %>
<a href="<%= BookingClients_view.DeleteUrl %>"><%= Language.Phrase("ViewPageDeleteLink") %></a>&nbsp;
<% End If %>
<% End If %>
</p>
<% BookingClients_view.ShowPageHeader()%>
<% BookingClients_view.ShowMessage()%>
<p />
<table cellspacing="0" class="ewGrid"><tr><td class="ewGridContent">
<div class="ewGridMiddlePanel">
<table cellspacing="0" class="ewTable">
<% If BookingClients.ClientMail.Visible Then%>
	<tr id="r_ClientMail"<%= BookingClients.RowAttributes %>>
		<td class="ewTableHeader"><%= BookingClients.ClientMail.FldCaption%></td>
		<td<%= BookingClients.ClientMail.CellAttributes %>>
<div<%= BookingClients.ClientMail.ViewAttributes %>>
<% If AspNetMaker9_Travel_System_Centralized.ew_NotEmpty(BookingClients.ClientMail.LinkAttributes) Then%>
<a<%= BookingClients.ClientMail.LinkAttributes %>><%= BookingClients.ClientMail.ViewValue %></a>
<% Else %>
<%= BookingClients.ClientMail.ViewValue %>
<% End If %>
</div>
</td>
	</tr>
<% End If%>
</table>
</div>
</td></tr></table>
<p />
<% BookingClients_view.ShowPageFooter()%>
<% If AspNetMaker9_Travel_System_Centralized.ew_Empty(BookingClients.Export) Then %>
<script language="JavaScript" type="text/javascript">
<!--
// Write your table-specific startup script here
// document.write("page loaded");
//-->
</script>
<% End If %>
</asp:Content>
