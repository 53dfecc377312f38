' Stand-in for the DotNetNuke host.
Public Class SkinObject
    Inherits System.Web.UI.UserControl
End Class

Public Class PortalSettings
    Public ActiveTab As New TabInfo
End Class

Public Class TabInfo
    Public TabName As String
End Class

Public Module Exceptions
    Public Sub ProcessModuleLoadException(ByVal ctrl As System.Web.UI.Control, ByVal exc As Exception)
        ctrl.Controls.Clear()
        ctrl.Controls.Add(New System.Web.UI.LiteralControl(exc.Message))
    End Sub
End Module

Public Class DefaultPage
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Settings are stored only when a tab query value is given; DotNetNuke always provides
        ' them.
        If Request("tab") IsNot Nothing Then
            Dim settings As New PortalSettings
            settings.ActiveTab.TabName = Request("tab")
            Context.Items("PortalSettings") = settings
        End If
    End Sub
End Class
