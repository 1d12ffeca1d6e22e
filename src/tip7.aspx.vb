' Page code-behind that, on first request only, fills a literal control with shared CSS styling;
' two typed properties cast the request context's profile and application instance.
Partial Public Class help_tips_tip7
    Inherits System.Web.UI.Page

    Protected ReadOnly Property Profile As System.Web.Profile.DefaultProfile
        Get
            Return CType(Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance As ASP.global_asax
        Get
            Return CType(Context.ApplicationInstance, ASP.global_asax)
        End Get
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not Page.IsPostBack Then

            ' Prefixing a newline makes the returned styling start on its own line in the rendered
            ' markup.
            litHead.Text = Environment.NewLine & Passwordstate.Common.ReturnCSSStyling()

        End If

    End Sub

End Class
