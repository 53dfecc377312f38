<%@ Control Inherits="DalnoZo.SkinObjects.PageTitle" AutoEventWireup="false" %>
<asp:Label ID="lblPageTitle" runat="server" CssClass="Head" />
