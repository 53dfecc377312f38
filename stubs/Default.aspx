<%@ Page Inherits="DotNetNuke.DefaultPage" AutoEventWireup="false" %>
<%@ Register TagPrefix="dnn" TagName="PageTitle" Src="~/src/PageTitle.ascx" %>
<form runat="server">
<dnn:PageTitle runat="server" CssClass="skin" />
<dnn:PageTitle runat="server" />
<asp:Button runat="server" Text="Submit" />
</form>
