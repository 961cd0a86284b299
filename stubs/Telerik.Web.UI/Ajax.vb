' Stand-ins for Telerik's AJAX controls and skin registrar, handing on to ASP.NET AJAX's ScriptManager and UpdatePanel.
<Assembly: WebResource("Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png", "image/png")>

Namespace Telerik.Web
	Public Class SkinRegistrar
		Public Shared Function GetWebResourceUrl(page As Page, type As Type, resourceName As String) As String
			Return page.ClientScript.GetWebResourceUrl(type, resourceName)
		End Function
	End Class
End Namespace

Namespace Telerik.Web.UI
	Public Class RadScriptManager
		Inherits ScriptManager
	End Class

	Public Class RadCodeBlock
		Inherits Control
	End Class

	''' <summary>
	''' In this stub it is a plain Panel, so its contents refresh only with a full postback, unlike
	''' Telerik's RadAjaxPanel, which updates them by AJAX.
	''' </summary>
	Public Class RadAjaxPanel
		Inherits Panel
	End Class

	''' <summary>
	''' Wraps each control that its settings update in an UpdatePanel, makes the settings' controls post back
	''' asynchronously, and gives script a component ($find) whose ajaxRequest() raises AjaxRequest on the server.
	''' </summary>
	Public Class RadAjaxManager
		Inherits WebControl
		Implements IPostBackEventHandler

		Public Event AjaxRequest As EventHandler

		Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection

		Protected Overrides Sub OnInit(e As EventArgs)
			MyBase.OnInit(e)
			AddHandler Page.InitComplete, AddressOf WrapUpdatedControls
		End Sub

		Private Sub WrapUpdatedControls(sender As Object, e As EventArgs)
			For Each setting As AjaxSetting In AjaxSettings
				ScriptManager.GetCurrent(Page).RegisterAsyncPostBackControl(Page.FindControl(setting.AjaxControlID))
				For Each updated As AjaxUpdatedControl In setting.UpdatedControls
					Dim target As Control = Page.FindControl(updated.ControlID)
					If TypeOf target.Parent.Parent Is UpdatePanel Then Continue For
					Dim panel As New UpdatePanel With {.ID = updated.ControlID & "Panel", .RenderMode = updated.UpdatePanelRenderMode}
					target.Parent.Controls.AddAt(target.Parent.Controls.IndexOf(target), panel)
					target.Parent.Controls.Remove(target)
					panel.ContentTemplateContainer.Controls.Add(target)
				Next
			Next
		End Sub

		Protected Overrides Sub OnPreRender(e As EventArgs)
			MyBase.OnPreRender(e)
			Page.ClientScript.GetPostBackEventReference(Me, "")
			Page.ClientScript.RegisterStartupScript(GetType(RadAjaxManager), ClientID, String.Format(
				"Sys.Application.add_init(function () {{ $create(Sys.Component, {{ id: '{0}' }}).ajaxRequest = function (argument) {{ __doPostBack('{1}', argument || ''); }}; }});",
				ClientID, UniqueID), True)
		End Sub

		''' <summary>
		''' The argument passed to ajaxRequest(argument) is dropped and handlers get
		''' EventArgs.Empty, unlike Telerik, whose AjaxRequestEventArgs carries it.
		''' </summary>
		Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
			RaiseEvent AjaxRequest(Me, EventArgs.Empty)
		End Sub
	End Class

	Public Class AjaxSettingsCollection
		Inherits List(Of AjaxSetting)
	End Class

	Public Class AjaxSetting
		Public Property AjaxControlID As String
		Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection
	End Class

	Public Class AjaxUpdatedControlsCollection
		Inherits List(Of AjaxUpdatedControl)
	End Class

	Public Class AjaxUpdatedControl
		Public Property ControlID As String
		Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
	End Class
End Namespace
