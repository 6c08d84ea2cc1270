<%@ Control Language="vb" ClassName="ewmenu" CodeFile="ewmenu.ascx.vb" Inherits="ewmenu" %>
<ul class="ewMenu"><li><a href="BookingClientslist.aspx"><%= AspNetMaker9_Travel_System_Centralized.Language.Phrase("BookingClients") %></a></li></ul>
