' Stand-in for Telerik's RadGrid, on System.Web's GridView: it asks for its rows through NeedDataSource, pages them,
' sorts them by a column's SortExpression (a second click on the header reverses it) and raises ItemCommand for the
' commands that bubble from a row. Settings that only steer the real grid's client-side look are plain properties.
Namespace Telerik.Web.UI
	Public Class RadGrid
		Inherits GridView

		Public Event NeedDataSource As EventHandler
		''' <summary>
		''' Handlers get GridView's GridViewCommandEventArgs, not the GridCommandEventArgs that
		''' Telerik's ItemCommand passes.
		''' </summary>
		Public Event ItemCommand As GridViewCommandEventHandler

		Public Sub New()
			MasterTableView = New GridTableView(Me)
			EmptyDataText = "No records to display."
			ShowHeaderWhenEmpty = True
		End Sub

		Public ReadOnly Property MasterTableView As GridTableView
		Public ReadOnly Property GroupingSettings As New GridGroupingSettings
		Public ReadOnly Property ClientSettings As New GridClientSettings
		Public ReadOnly Property FilterMenu As New GridFilterMenu
		Public Shadows ReadOnly Property PagerStyle As New GridPagerStyle
		Public Property Skin As String
		Public Property ShowStatusBar As Boolean
		Public Property EnableLinqExpressions As Boolean

		Public Sub Rebind()
			RaiseEvent NeedDataSource(Me, EventArgs.Empty)
			' Only a DataTable works here: any other source set by a NeedDataSource handler fails
			' this cast, whereas Telerik's RadGrid also binds other enumerable sources.
			Dim rows As DataView = CType(DataSource, DataTable).DefaultView
			rows.Sort = CStr(ViewState("Sort"))
			DataSource = rows
			DataBind()
		End Sub

		Protected Overrides Sub OnLoad(e As EventArgs)
			MyBase.OnLoad(e)
			If Not Page.IsPostBack Then Rebind()
		End Sub

		Protected Overrides Sub OnPageIndexChanging(e As GridViewPageEventArgs)
			PageIndex = e.NewPageIndex
			Rebind()
		End Sub

		Protected Overrides Sub OnSorting(e As GridViewSortEventArgs)
			' Sorting only toggles between ascending and descending, because "Title DESC" differs
			' from "Title" and the next click goes back to ascending; Telerik's RadGrid by default
			' adds a third, unsorted step.
			ViewState("Sort") = e.SortExpression & If(CStr(ViewState("Sort")) = e.SortExpression, " DESC", "")
			Rebind()
		End Sub

		Protected Overrides Sub OnRowCommand(e As GridViewCommandEventArgs)
			MyBase.OnRowCommand(e)
			RaiseEvent ItemCommand(Me, e)
		End Sub

		Protected Overrides Function CreateRow(rowIndex As Integer, dataSourceIndex As Integer, rowType As DataControlRowType, rowState As DataControlRowState) As GridViewRow
			Return New GridItem(rowIndex, dataSourceIndex, rowType, rowState)
		End Function
	End Class

	Public Class GridItem
		Inherits GridViewRow

		Public Sub New(rowIndex As Integer, dataItemIndex As Integer, rowType As DataControlRowType, rowState As DataControlRowState)
			MyBase.New(rowIndex, dataItemIndex, rowType, rowState)
		End Sub
	End Class

	Public Class GridTableView
		Private ReadOnly _grid As RadGrid

		Public Sub New(grid As RadGrid)
			_grid = grid
			Columns = New GridColumnCollection(grid.Columns)
		End Sub

		Public ReadOnly Property Columns As GridColumnCollection
		Public Property ClientDataKeyNames As String()

		Public Property DataKeyNames As String()
			Get
				Return _grid.DataKeyNames
			End Get
			Set(value As String())
				_grid.DataKeyNames = value
			End Set
		End Property
	End Class

	Public Class GridColumnCollection
		Private ReadOnly _fields As DataControlFieldCollection

		Public Sub New(fields As DataControlFieldCollection)
			_fields = fields
		End Sub

		Public Sub Add(column As DataControlField)
			_fields.Add(column)
		End Sub
	End Class

	Public Class GridTemplateColumn
		Inherits TemplateField

		Public Property DataField As String
		Public Property UniqueName As String
		Public Property DataType As Type
		Public Property HeaderTooltip As String
		Public Property AutoPostBackOnFilter As Boolean
		Public Property Reorderable As Boolean

		Public Overrides Sub InitializeCell(cell As DataControlFieldCell, cellType As DataControlCellType, rowState As DataControlRowState, rowIndex As Integer)
			MyBase.InitializeCell(cell, cellType, rowState, rowIndex)
			If cellType = DataControlCellType.Header Then cell.ToolTip = HeaderTooltip
		End Sub
	End Class

	Public Class GridDateTimeColumn
		Inherits BoundField

		Public Property UniqueName As String
		Public Property DataType As Type
		Public Property FilterControlWidth As Unit
		Public Property AutoPostBackOnFilter As Boolean
	End Class

	Public Class GridGroupingSettings
		Public Property CaseSensitive As Boolean
	End Class

	Public Class GridClientSettings
		Public Property AllowColumnsReorder As Boolean
		Public Property EnableRowHoverStyle As Boolean
		Public ReadOnly Property Selecting As New GridSelecting
		Public ReadOnly Property Resizing As New GridResizing
		Public ReadOnly Property ClientEvents As New GridClientEvents
	End Class

	Public Class GridSelecting
		Public Property AllowRowSelect As Boolean
	End Class

	Public Class GridResizing
		Public Property AllowResizeToFit As Boolean
		Public Property AllowColumnResize As Boolean
		Public Property AllowRowResize As Boolean
		Public Property ResizeGridOnColumnResize As Boolean
		Public Property ClipCellContentOnResize As Boolean
		Public Property EnableRealTimeResize As Boolean
	End Class

	Public Class GridClientEvents
	End Class

	Public Class GridFilterMenu
		Public Property Skin As String
		Public Property EnableTheming As Boolean
		Public ReadOnly Property CollapseAnimation As New AnimationSettings
	End Class

	Public Class AnimationSettings
		Public Property Type As AnimationType
		Public Property Duration As Integer
	End Class

	Public Enum AnimationType
		OutQuint
	End Enum

	Public Class GridPagerStyle
		Public Property Mode As GridPagerMode
	End Class

	Public Enum GridPagerMode
		Advanced
	End Enum
End Namespace
