Imports System.Web.UI

Partial Class passwords_shared_viewpendingaccessrequests
	Inherits System.Web.UI.Page

#Region "Page Load"

	''' <summary>
	''' Grid data keys (AccessRequestID) round-trip in view state; encryption keeps them unreadable
	''' client-side.
	''' </summary>
	Private Sub Page_Init(sender As Object, e As EventArgs) Handles Me.Init
		' Force view state encryption
		Me.ViewStateEncryptionMode = Web.UI.ViewStateEncryptionMode.Always
	End Sub


	Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


	End Sub

#End Region

End Class
