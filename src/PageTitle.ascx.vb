' Shows the active tab's name in a label, read from the portal settings kept in the request items.
' It does this on the first request only, copies an optional CssClass onto the label, and sends
' any load error to the module exception handler.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public MustInherit Class PageTitle
    Inherits DotNetNuke.SkinObject

    Protected WithEvents lblPageTitle As System.Web.UI.WebControls.Label

    ''' <summary>
    ''' When left empty, the label keeps its existing CSS class.
    ''' </summary>
    Public CssClass As String
    
#Region "Private Members"


#End Region

#Region "Event Handlers"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()


    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init

        'CODEGEN: This method is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()

    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Dim _portalSettings As DotNetNuke.PortalSettings = CType(HttpContext.Current.Items("PortalSettings"), DotNetNuke.PortalSettings)
            
            ' Postbacks skip this block, so the label's text is only assigned on the first
            ' request.
            If Not Page.IsPostBack Then
                If CssClass <> "" Then
                    lblPageTitle.CssClass = CssClass
                End If
                lblPageTitle.Text = Convert.ToString(_portalSettings.ActiveTab.TabName)
            End If

        Catch exc As Exception 'Module failed to load
            DotNetNuke.Exceptions.ProcessModuleLoadException(Me, exc)
        End Try

    End Sub
#End Region

End Class
