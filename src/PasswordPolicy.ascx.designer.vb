Partial Public Class UserControls_PasswordPolicy

    '''<summary>
    '''uxtrNoRecord control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxtrNoRecord As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''uxltlUpperCase control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxltlUpperCase As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxltlLowerCase control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxltlLowerCase As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxltlNumeric control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxltlNumeric As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxltlSpecial control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxltlSpecial As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxltlMinLength control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxltlMinLength As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxltlMaxLength control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxltlMaxLength As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxtrPassword control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxtrPassword As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''uxltlUserNameMinLength control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxltlUserNameMinLength As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxltlUserNameMaxLength control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxltlUserNameMaxLength As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''uxtrUserName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uxtrUserName As Global.System.Web.UI.HtmlControls.HtmlTableRow

    '''<summary>
    '''Profile property.
    '''</summary>
    '''<remarks>
    '''Auto-generated property.
    '''</remarks>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile,Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    '''<summary>
    '''ApplicationInstance property.
    '''</summary>
    '''<remarks>
    '''Auto-generated property.
    '''</remarks>
    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance,Global.ASP.global_asax)
        End Get
    End Property
End Class
