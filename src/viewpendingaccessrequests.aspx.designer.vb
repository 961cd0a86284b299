Partial Public Class passwords_shared_viewpendingaccessrequests

	Protected Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
	Protected litHead As Global.System.Web.UI.WebControls.Literal
	Protected RadCodeBlock1 As Global.Telerik.Web.UI.RadCodeBlock
	Protected form1 As Global.System.Web.UI.HtmlControls.HtmlForm
	Protected RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager
	Protected WithEvents RadAjaxManager1 As Global.Telerik.Web.UI.RadAjaxManager
	Protected MainPanel As Global.Telerik.Web.UI.RadAjaxPanel
	Protected Image2 As Global.System.Web.UI.WebControls.Image
	Protected WithEvents RadGrid1 As Global.Telerik.Web.UI.RadGrid
	Protected PopUpMessage As Global.System.Web.UI.HtmlControls.HtmlGenericControl

End Class
