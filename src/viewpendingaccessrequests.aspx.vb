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

#Region "Grid"

	''' <summary>
	''' Hands the grid the pending access requests whenever it needs data: first load, paging, sorting and Rebind.
	''' </summary>
	Private Sub RadGrid1_NeedDataSource(sender As Object, e As EventArgs) Handles RadGrid1.NeedDataSource
		Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Security").ConnectionString)
			Using adapter As New NpgsqlDataAdapter("SELECT * FROM ""AccessRequests"" WHERE ""Pending"" = @Pending", connection)
				adapter.SelectCommand.Parameters.AddWithValue("Pending", True)
				Dim requests As New DataTable()
				adapter.Fill(requests)
				RadGrid1.DataSource = requests
			End Using
		End Using
	End Sub

	''' <summary>
	''' The requester's link in a row opens that access request.
	''' </summary>
	Private Sub RadGrid1_ItemCommand(sender As Object, e As GridViewCommandEventArgs) Handles RadGrid1.ItemCommand
		If e.CommandName = "ViewAccessRequest" Then
			ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ViewAccessRequest", String.Format("viewAccessRequest({0});", CInt(e.CommandArgument)), True)
		End If
	End Sub

	''' <summary>
	''' refreshGrid() in script posts back to the manager: reload the grid from the database.
	''' </summary>
	Private Sub RadAjaxManager1_AjaxRequest(sender As Object, e As EventArgs) Handles RadAjaxManager1.AjaxRequest
		RadGrid1.Rebind()
	End Sub

#End Region

End Class
