Option Strict On
Option Explicit On


Partial Public Class upgrades_upgradenotification

    '''<summary>
    '''litHead control.
    '''</summary>
    Protected WithEvents litHead As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''Head1 control.
    '''</summary>
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead

    '''<summary>
    '''RadScriptManager1 control.
    '''</summary>
    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager

    '''<summary>
    '''RadAjaxManager1 control.
    '''</summary>
    Protected WithEvents RadAjaxManager1 As Global.Telerik.Web.UI.RadAjaxManager

    '''<summary>
    '''PasswordstateLogo control.
    '''</summary>
    Protected WithEvents PasswordstateLogo As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''Image1 control.
    '''</summary>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''Build7000 control.
    '''</summary>
    Protected WithEvents Build7000 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build7223 control.
    '''</summary>
    Protected WithEvents Build7223 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build7243 control.
    '''</summary>
    Protected WithEvents Build7243 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build7393 control.
    '''</summary>
    Protected WithEvents Build7393 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build7580 control.
    '''</summary>
    Protected WithEvents Build7580 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build7721 control.
    '''</summary>
    Protected WithEvents Build7721 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build8000 control.
    '''</summary>
    Protected WithEvents Build8000 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build8165 control.
    '''</summary>
    Protected WithEvents Build8165 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build8256 control.
    '''</summary>
    Protected WithEvents Build8256 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build8275 control.
    '''</summary>
    Protected WithEvents Build8275 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build8411 control.
    '''</summary>
    Protected WithEvents Build8411 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build8449 control.
    '''</summary>
    Protected WithEvents Build8449 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build8488 control.
    '''</summary>
    Protected WithEvents Build8488 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Build8491 control.
    '''</summary>
    Protected WithEvents Build8491 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''IAgreeCheckbox control.
    '''</summary>
    Protected WithEvents IAgreeCheckbox As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''PrintButton control.
    '''</summary>
    Protected WithEvents PrintButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''StartButton control.
    '''</summary>
    Protected WithEvents StartButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''form1 control.
    '''</summary>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

End Class
