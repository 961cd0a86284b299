Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
''' <summary>
''' Builds the control tree for a page that lists access requests in a paged, sortable Telerik grid,
''' and binds each row's cells to data fields through data-binding handlers. FrameworkInitialize
''' registers a shared UTF-8 string resource and then calls __BuildControlTree, which assembles the
''' doctype, head and form in document order. Each __BuildControl method creates one control, sets
''' its properties, assigns it to the page field of the same name where one exists, and hands it to
''' its parent through IParserAccessor. The order of those AddParsedSubObject calls is the render
''' order. Grid columns get item templates whose handlers run on DataBind and read the current row
''' with Eval. The string resource and file dependencies are static: the first instance loads them,
''' and every later instance reuses them.
''' </summary>
Public Class passwords_shared_viewpendingaccessrequests_aspx
    Inherits Global.passwords_shared_viewpendingaccessrequests

    ''' <summary>
    ''' Set once by the first constructor call. It guards the one-time load of the two shared fields
    ''' below, so later instances skip that work.
    ''' </summary>
    Private Shared __initialized As Boolean

    ''' <summary>
    ''' Holds the page's UTF-8 string resource. FrameworkInitialize registers it before any
    ''' resource-based literal is created or any resource range is written.
    ''' </summary>
    Private Shared __stringResource As Object

    ''' <summary>
    ''' Wrapped form of the markup and code-behind paths. It is built once in the constructor and
    ''' added to each instance's dependencies in FrameworkInitialize.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' Set on every instance. Only the block below is limited to the first instance.
        Me.AppRelativeVirtualPath = "~/passwords/shared/viewpendingaccessrequests.aspx"
        ' Only the first instance in the application domain enters this block. Its results stay in
        ' the static fields and are shared by every instance that follows.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' In VB, New String(1) declares an upper bound of 1, so the array holds exactly the
            ' two paths assigned below.
            Dim dependencies As String() = New String(1) {}
            dependencies(0) = "~/passwords/shared/viewpendingaccessrequests.aspx"
            dependencies(1) = "~/passwords/shared/viewpendingaccessrequests.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            ' Returning False turns off name-based wiring of page events such as Page_Load.
            ' Handlers for this page must therefore be attached explicitly, for example with a
            ' Handles clause.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Creates the site stylesheet link. The rel and type values go in as raw attributes through
    ''' IAttributeAccessor, and the ~ in Href is resolved against the application root when the link
    ''' renders.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlLink
        Dim link As HtmlLink = New HtmlLink()
        link.Href = "~/App_Themes/stylesheet-8000.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    ''' <summary>
    ''' Follows the same pattern for the menu stylesheet. It is added after the site stylesheet in
    ''' the head, so its rules come later in the cascade.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlLink
        Dim link As HtmlLink = New HtmlLink()
        link.Href = "~/App_Themes/Menu.Metro.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    ''' <summary>
    ''' Empty title element. HtmlHead treats it as the page title, so a value assigned to Page.Title
    ''' renders here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlTitle
        Dim title As HtmlTitle = New HtmlTitle()
        Return title
    End Function

    ''' <summary>
    ''' Assigns the literal to the litHead field before returning, so page code can fill its Text at
    ''' any point before render.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As Literal
        Dim literal As Literal = New Literal()
        litHead = literal
        literal.ID = "litHead"
        Return literal
    End Function

    ''' <summary>
    ''' This code block has no child content. Everything it outputs comes from __Render__control5
    ''' through the render delegate.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As Telerik.Web.UI.RadCodeBlock
        Dim codeBlock As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
        codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control5))
        Return codeBlock
    End Function

    ''' <summary>
    ''' Writes the resource range starting at 0 with length 349, then a skin image URL, then the
    ''' range starting at 349 with length 440. That second range ends at 789, which is exactly where
    ''' __BuildControlMainPanel starts its own resource read, so the three reads cover one
    ''' contiguous stretch.
    ''' </summary>
    Private Sub __Render__control5(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 0, 349, True)
        ' The URL is produced at render time for this page. It uses the RadGrid assembly's
        ' embedded Metro sprite, addressed through the web resource handler rather than a file
        ' path.
        __w.Write(Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(Telerik.Web.UI.RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
        Me.WriteUTF8ResourceString(__w, 349, 440, True)
    End Sub

    ''' <summary>
    ''' Assigns the block to the RadCodeBlock1 field and gives it its ID before attaching the script
    ''' renderer.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
        Dim codeBlock As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
        RadCodeBlock1 = codeBlock
        codeBlock.ID = "RadCodeBlock1"
        codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderRadCodeBlock1))
        Return codeBlock
    End Function

    ''' <summary>
    ''' Emits two client functions. viewAccessRequest navigates to the preparation page with the
    ''' given id in the query string. refreshGrid starts an AJAX request on the manager and then, if
    ''' a message was passed, calls displayPopupMessage with it.
    ''' </summary>
    Private Sub __RenderRadCodeBlock1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(vbCrLf & "<script type=""text/javascript"">" & vbCrLf & vbCrLf & "function viewAccessRequest(AccessRequestID) {" & vbCrLf & "    document.location.href = '/passwords/shared/accessrequestprep.aspx?AccessRequestID=' + AccessRequestID;" & vbCrLf & "}" & vbCrLf & vbCrLf & "function refreshGrid(popupMessage) {" & vbCrLf & "    $find(""")
        ' The manager's ClientID is read at render, after the whole tree has been built and
        ' RadAjaxManager1 has been assigned. $find needs the client ID rather than the server ID,
        ' because naming containers can add a prefix to the client ID.
        __w.Write(RadAjaxManager1.ClientID)
        ' The setting built in __BuildControl__control7 makes requests from RadAjaxManager1 update
        ' RadGrid1. As a result, refreshGrid reloads the grid without a full postback.
        __w.Write(""").ajaxRequest();" & vbCrLf & vbCrLf & "    if (popupMessage)" & vbCrLf & "        displayPopupMessage(popupMessage);" & vbCrLf & " }" & vbCrLf & vbCrLf & "</script>" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Builds the head in render order: site stylesheet, menu stylesheet, jQuery followed by the
    ''' site script library, title, litHead, the skin code block and the script block. Stylesheets
    ''' therefore load before scripts, and jQuery loads before the library.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        ' The page accepts only one HtmlHead, and it becomes the page's Header.
        Dim head As HtmlHead = New HtmlHead("head")
        Head1 = head
        head.ID = "Head1"
        Dim stylesheetLink As HtmlLink = __BuildControl__control2()
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(stylesheetLink)
        Dim menuStylesheetLink As HtmlLink = __BuildControl__control3()
        parser.AddParsedSubObject(menuStylesheetLink)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8000.min.js""></script>" & vbCrLf & vbCrLf))
        Dim pageTitle As HtmlTitle = __BuildControl__control4()
        parser.AddParsedSubObject(pageTitle)
        Dim headLiteral As Literal = __BuildControllitHead()
        parser.AddParsedSubObject(headLiteral)
        Dim skinCodeBlock As Telerik.Web.UI.RadCodeBlock = __BuildControl__control5()
        parser.AddParsedSubObject(skinCodeBlock)
        Dim scriptCodeBlock As Telerik.Web.UI.RadCodeBlock = __BuildControlRadCodeBlock1()
        parser.AddParsedSubObject(scriptCodeBlock)
        Return head
    End Function

    ''' <summary>
    ''' The script manager is the first control built inside the form, ahead of the AJAX manager
    ''' that relies on it. AsyncPostBackTimeout is in seconds, so 3600 lets an AJAX request run for
    ''' up to an hour before it times out.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
        Dim scriptManager As Telerik.Web.UI.RadScriptManager = New Telerik.Web.UI.RadScriptManager()
        RadScriptManager1 = scriptManager
        scriptManager.ID = "RadScriptManager1"
        scriptManager.AsyncPostBackTimeout = 3600
        Return scriptManager
    End Function

    ''' <summary>
    ''' Update target for the manager's setting is RadGrid1. Inline render mode wraps the updated
    ''' region in a span instead of a div, which keeps the surrounding layout unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As Telerik.Web.UI.AjaxUpdatedControl
        Dim updatedControl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
        updatedControl.ControlID = "RadGrid1"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control8(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim updatedControl As Telerik.Web.UI.AjaxUpdatedControl = __BuildControl__control9()
        __ctrl.Add(updatedControl)
    End Sub

    ''' <summary>
    ''' First AJAX setting: requests started by RadAjaxManager1 itself, such as those from
    ''' refreshGrid's ajaxRequest call, update RadGrid1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As Telerik.Web.UI.AjaxSetting
        Dim setting As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
        setting.AjaxControlID = "RadAjaxManager1"
        __BuildControl__control8(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Same target as __BuildControl__control9, but left at the default render mode.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxUpdatedControl
        Dim updatedControl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
        updatedControl.ControlID = "RadGrid1"
        Return updatedControl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim updatedControl As Telerik.Web.UI.AjaxUpdatedControl = __BuildControl__control12()
        __ctrl.Add(updatedControl)
    End Sub

    ''' <summary>
    ''' Second AJAX setting: postbacks raised by RadGrid1 itself, such as paging, sorting, filtering
    ''' or a row's link button, update RadGrid1 through AJAX instead of reloading the whole page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As Telerik.Web.UI.AjaxSetting
        Dim setting As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
        setting.AjaxControlID = "RadGrid1"
        __BuildControl__control11(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Adds the manager setting first and the grid setting second. Together they cover both ways
    ''' the grid gets refreshed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control6(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
        Dim managerSetting As Telerik.Web.UI.AjaxSetting = __BuildControl__control7()
        __ctrl.Add(managerSetting)
        Dim gridSetting As Telerik.Web.UI.AjaxSetting = __BuildControl__control10()
        __ctrl.Add(gridSetting)
    End Sub

    ''' <summary>
    ''' Assigns the manager to RadAjaxManager1 before the head's script block reads its ClientID at
    ''' render. The timeout here is set as a raw attribute string, not through the typed property
    ''' used on the script manager.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
        Dim ajaxManager As Telerik.Web.UI.RadAjaxManager = New Telerik.Web.UI.RadAjaxManager()
        RadAjaxManager1 = ajaxManager
        ' Applies any stylesheet-theme skin first, so the properties set afterwards override
        ' whatever the skin supplies.
        ajaxManager.ApplyStyleSheetSkin(Me)
        ajaxManager.ID = "RadAjaxManager1"
        CType(ajaxManager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        __BuildControl__control6(ajaxManager.AjaxSettings)
        Return ajaxManager
    End Function

    ''' <summary>
    ''' Heading icon for the panel. Its app-relative URL is resolved at render, and Baseline
    ''' alignment lines it up with the heading text that follows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlImage2() As Image
        Dim img As Image = New Image()
        Image2 = img
        img.ApplyStyleSheetSkin(Me)
        img.ID = "Image2"
        img.ImageUrl = "~/images/black-request-access-16.png"
        img.ImageAlign = ImageAlign.Baseline
        Return img
    End Function

    ''' <summary>
    ''' One static slot and one bound slot. At render the static line break and indent are written
    ''' first, followed by the bound value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control17
        Return literal
    End Function

    ''' <summary>
    ''' Writes the row's AccessRequestID as text using the current culture. Because an integer
    ''' converts with the general format, an id of 12345 renders as 12345 with no group separator.
    ''' </summary>
    Public Sub __DataBind__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("AccessRequestID"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template builder for the hidden id column. It runs once per grid item and places the literal
    ''' into that item's cell container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control16(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control17()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Hidden id column. With Visible set to False the cell does not render, but the column is
    ''' still declared with its data type, sort expression and template.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        ' The template builder is given no extractor, so this template binds one way only and no
        ' values are read back from it.
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control16), Nothing)
        column.DataField = "AccessRequestID"
        column.UniqueName = "AccessRequestID"
        column.SortExpression = "AccessRequestID"
        column.HeaderText = "AccessRequestID"
        column.DataType = GetType(Integer)
        column.Visible = False
        __BuildControl__control18(column.ItemStyle)
        Return column
    End Function

    ''' <summary>
    ''' Date column bound straight to AccessDate, with no template. The cell and header are fixed at
    ''' 175 pixels and the filter box at 140.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As Telerik.Web.UI.GridDateTimeColumn
        Dim column As Telerik.Web.UI.GridDateTimeColumn = New Telerik.Web.UI.GridDateTimeColumn()
        column.DataField = "AccessDate"
        column.HeaderText = "Date"
        column.SortExpression = "AccessDate"
        column.UniqueName = "AccessDate"
        column.DataType = GetType(DateTime)
        column.ItemStyle.Width = New Unit(175.0, UnitType.Pixel)
        column.HeaderStyle.Width = New Unit(175.0, UnitType.Pixel)
        column.FilterControlWidth = New Unit(140.0, UnitType.Pixel)
        ' When filtering is used, AutoPostBackOnFilter posts back as soon as a filter value is
        ' entered rather than waiting for a choice from the filter menu.
        column.AutoPostBackOnFilter = True
        Return column
    End Function

    ''' <summary>
    ''' Three static slots and two bound slots render as static0, bound0, static1, bound1, static2.
    ''' Static0 is never set, so it stays empty. For example, UserName ops and UserID 17 render as
    ''' ops (17).
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        literal.SetStaticString(1, " (")
        literal.SetStaticString(2, ")")
        AddHandler literal.DataBinding, AddressOf __DataBind__control23
        Return literal
    End Function

    ''' <summary>
    ''' Both values are HTML-encoded, so characters such as &lt; or &amp; in a name or id appear as
    ''' text inside the link.
    ''' </summary>
    Public Sub __DataBind__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Me.Eval("UserName")))
        target.SetDataBoundString(1, HttpUtility.HtmlEncode(Me.Eval("UserID")))
    End Sub

    ''' <summary>
    ''' Row link button. Clicking it raises a command named ViewAccessRequest that bubbles up to the
    ''' grid, carrying the row's request id as CommandArgument. The button's visible text is the
    ''' name-and-id literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As LinkButton
        Dim button As LinkButton = New LinkButton()
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ID = "LinkButton1"
        button.CssClass = "GridHyperlink"
        button.CommandName = "ViewAccessRequest"
        Dim literal As DataBoundLiteralControl = __BuildControl__control23()
        Dim parser As IParserAccessor = button
        parser.AddParsedSubObject(literal)
        ' CommandArgument is set in DataBinding rather than when the button is built, because the
        ' row's data item only exists once the row binds.
        AddHandler button.DataBinding, AddressOf __DataBinding__control22
        Return button
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As LinkButton = CType(sender, LinkButton)
        ' String.Format with {0} turns the id into text. A null or DBNull id produces an empty
        ' argument rather than an error.
        target.CommandArgument = String.Format("{0}", Me.Eval("AccessRequestID"))
    End Sub

    ''' <summary>
    ''' Cell template for the user column: an indentation literal, then the link button, then a
    ''' closing indentation literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control21(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Dim button As LinkButton = __BuildControl__control22()
        parser.AddParsedSubObject(button)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' User column. Sorting and filtering use UserID, while the cell shows the name and id through
    ''' the template's link.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control21), Nothing)
        column.DataField = "UserID"
        column.UniqueName = "UserID"
        column.SortExpression = "UserID"
        column.HeaderText = "User Requesting Access"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        __BuildControl__control24(column.ItemStyle)
        Return column
    End Function

    ''' <summary>
    ''' Icon shown before each tree path. It is fixed at 12 by 12 pixels through a raw style
    ''' attribute, has a zero border, and gets its URL per row in __DataBinding__control27.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As Image
        Dim img As Image = New Image()
        img.TemplateControl = Me
        img.ApplyStyleSheetSkin(Me)
        img.ID = "PasswordListImage"
        img.BorderWidth = New Unit(0.0, UnitType.Pixel)
        CType(img, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle; width: 12px; height: 12px;")
        AddHandler img.DataBinding, AddressOf __DataBinding__control27
        Return img
    End Function

    Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Image = CType(sender, Image)
        ' BindingContainer is the grid item that holds this template. It is cast to GridItem so
        ' its DataItem can be read with DataBinder.Eval.
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Uses the row's ImageFileName under ~/images/lookupimages/ when the encoded name is not
        ' empty, and falls back to the key bullet otherwise. A DBNull value converts to an empty
        ' string and so takes the fallback. For example, icon.png gives
        ' ~/images/lookupimages/icon.png.
        target.ImageUrl = Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "ImageFileName").ToString()) <> "", "~/images/lookupimages/" & HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "ImageFileName").ToString()), "~/images/bullet_key.png"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Two static slots around one bound slot: a line break and indent, then the encoded TreePath,
    ''' then another line break and indent.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "            ")
        literal.SetStaticString(1, vbCrLf & "            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control28
        Return literal
    End Function

    Public Sub __DataBind__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' TreePath is HTML-encoded before output, so any markup characters in a path show as text.
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Me.Eval("TreePath")))
    End Sub

    ''' <summary>
    ''' Password-list cell: the icon followed by the tree path text, with the icon's middle vertical
    ''' alignment keeping both on one line.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control26(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Dim img As Image = __BuildControl__control27()
        parser.AddParsedSubObject(img)
        Dim literal As DataBoundLiteralControl = __BuildControl__control28()
        parser.AddParsedSubObject(literal)
    End Sub

    ''' <summary>
    ''' Password List column. Sorting and filtering use the PasswordList field, while the cell shows
    ''' the icon and TreePath. It sets no DataType, and both header and cells align left.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control26), Nothing)
        column.UniqueName = "PasswordList"
        column.DataField = "PasswordList"
        column.SortExpression = "PasswordList"
        column.HeaderText = "Password List"
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        column.AutoPostBackOnFilter = True
        Return column
    End Function

    ''' <summary>
    ''' One bound slot and no static text, so the cell holds only the encoded Title.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf __DataBind__control31
        Return literal
    End Function

    Public Sub __DataBind__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' Title is HTML-encoded before it is written into the cell.
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Me.Eval("Title")))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control30(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control31()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control32(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Title column. The template only renders the encoded value, while DataField and
    ''' SortExpression drive sorting and filtering.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control30), Nothing)
        column.DataField = "Title"
        column.UniqueName = "Title"
        column.SortExpression = "Title"
        column.HeaderText = "Title"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        __BuildControl__control32(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf __DataBind__control35
        Return literal
    End Function

    Public Sub __DataBind__control35(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' Shows PasswordUserName, which is separate from the UserName field used in the requesting
        ' user's link.
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Me.Eval("PasswordUserName")))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control34(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control35()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Column headed UserName but bound to PasswordUserName for display, sorting and filtering.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control34), Nothing)
        column.DataField = "PasswordUserName"
        column.UniqueName = "PasswordUserName"
        column.SortExpression = "PasswordUserName"
        column.HeaderText = "UserName"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        __BuildControl__control36(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf __DataBind__control39
        Return literal
    End Function

    Public Sub __DataBind__control39(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' Description is HTML-encoded before it is written into the cell.
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Me.Eval("Description")))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control38(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control39()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control40(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Description column. The template renders only the encoded text, and sorting and filtering
    ''' run on the Description field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control38), Nothing)
        column.DataField = "Description"
        column.UniqueName = "Description"
        column.SortExpression = "Description"
        column.HeaderText = "Description"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        __BuildControl__control40(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf __DataBind__control43
        Return literal
    End Function

    Public Sub __DataBind__control43(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' Reason is HTML-encoded before it is written into the cell.
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Me.Eval("Reason")))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control42(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control43()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control44(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Reason column, following the same template-and-field pattern as Title and Description.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control42), Nothing)
        column.DataField = "Reason"
        column.UniqueName = "Reason"
        column.SortExpression = "Reason"
        column.HeaderText = "Reason"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        __BuildControl__control44(column.ItemStyle)
        Return column
    End Function

    ''' <summary>
    ''' Mark for the View column. The border is zero, the ToolTip is empty, and the URL is chosen
    ''' per row in __DataBinding__control47.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As Image
        Dim img As Image = New Image()
        img.TemplateControl = Me
        img.ApplyStyleSheetSkin(Me)
        img.ID = "ViewPermissionsImage"
        img.BorderWidth = New Unit(0.0, UnitType.Pixel)
        img.ToolTip = ""
        CType(img, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler img.DataBinding, AddressOf __DataBinding__control47
        Return img
    End Function

    Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Image = CType(sender, Image)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Shows the yes image only when Permissions equals V. Any other value, including M or A,
        ' shows the spacer. Because the three permission columns test V, M and A, at most one of
        ' them marks a given row.
        target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(Container.DataItem, "Permissions") = "V", "/images/yes.png", "~/images/spacer.gif"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control46(ByVal __ctrl As Control)
        Dim img As Image = __BuildControl__control47()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(img)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control48(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' View column. It shares DataField and SortExpression Permissions with the Modify and Admin
    ''' columns, so each needs a distinct UniqueName. All three are fixed in place with Reorderable
    ''' set to False and have no filter autopostback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control46), Nothing)
        column.DataField = "Permissions"
        column.UniqueName = "ViewPermissions"
        column.SortExpression = "Permissions"
        column.HeaderText = "View"
        column.HeaderTooltip = "Read only access to passwords"
        column.DataType = GetType(String)
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
        column.HeaderStyle.Width = New Unit(80.0, UnitType.Pixel)
        column.Reorderable = False
        __BuildControl__control48(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As Image
        Dim img As Image = New Image()
        img.TemplateControl = Me
        img.ApplyStyleSheetSkin(Me)
        img.ID = "ModifyPermissionsImage"
        img.BorderWidth = New Unit(0.0, UnitType.Pixel)
        CType(img, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler img.DataBinding, AddressOf __DataBinding__control51
        Return img
    End Function

    Public Sub __DataBinding__control51(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Image = CType(sender, Image)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Shows the yes image only when Permissions equals M. For example, a row with A gets the
        ' spacer here and the yes image in the Admin column.
        target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(Container.DataItem, "Permissions") = "M", "/images/yes.png", "~/images/spacer.gif"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control50(ByVal __ctrl As Control)
        Dim img As Image = __BuildControl__control51()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(img)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control52(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Modify column. It is 85 pixels wide, compared with 80 for View and Admin, and is otherwise
    ''' configured like them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control50), Nothing)
        column.DataField = "Permissions"
        column.UniqueName = "ModifyPermissions"
        column.SortExpression = "Permissions"
        column.HeaderText = "Modify"
        column.HeaderTooltip = "Add, edit & delete passwords"
        column.DataType = GetType(String)
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
        column.HeaderStyle.Width = New Unit(85.0, UnitType.Pixel)
        column.Reorderable = False
        __BuildControl__control52(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As Image
        Dim img As Image = New Image()
        img.TemplateControl = Me
        img.ApplyStyleSheetSkin(Me)
        img.ID = "AdminPermissionsImage"
        img.BorderWidth = New Unit(0.0, UnitType.Pixel)
        CType(img, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler img.DataBinding, AddressOf __DataBinding__control55
        Return img
    End Function

    Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Image = CType(sender, Image)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Shows the yes image only when Permissions equals A, and the spacer for any other value.
        target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(Container.DataItem, "Permissions") = "A", "/images/yes.png", "~/images/spacer.gif"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control54(ByVal __ctrl As Control)
        Dim img As Image = __BuildControl__control55()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(img)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control56(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Admin column. Sorting it orders rows by the same Permissions field as the other two
    ''' permission columns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As Telerik.Web.UI.GridTemplateColumn
        Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control54), Nothing)
        column.DataField = "Permissions"
        column.UniqueName = "AdminPermissions"
        column.SortExpression = "Permissions"
        column.HeaderText = "Admin"
        column.HeaderTooltip = "Modify access to passwords and Password List, plus administer permissions"
        column.DataType = GetType(String)
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
        column.HeaderStyle.Width = New Unit(80.0, UnitType.Pixel)
        column.Reorderable = False
        __BuildControl__control56(column.ItemStyle)
        Return column
    End Function

    ''' <summary>
    ''' Adds the eleven columns in display order, starting with the hidden id and ending with the
    ''' three permission columns. The grid renders them left to right in the order they are added.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As Telerik.Web.UI.GridColumnCollection)
        Dim accessRequestIDColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control15()
        __ctrl.Add(accessRequestIDColumn)
        Dim accessDateColumn As Telerik.Web.UI.GridDateTimeColumn = __BuildControl__control19()
        __ctrl.Add(accessDateColumn)
        Dim userColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control20()
        __ctrl.Add(userColumn)
        Dim passwordListColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control25()
        __ctrl.Add(passwordListColumn)
        Dim titleColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control29()
        __ctrl.Add(titleColumn)
        Dim userNameColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control33()
        __ctrl.Add(userNameColumn)
        Dim descriptionColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control37()
        __ctrl.Add(descriptionColumn)
        Dim reasonColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control41()
        __ctrl.Add(reasonColumn)
        Dim viewColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control45()
        __ctrl.Add(viewColumn)
        Dim modifyColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control49()
        __ctrl.Add(modifyColumn)
        Dim adminColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control53()
        __ctrl.Add(adminColumn)
    End Sub

    ''' <summary>
    ''' Both DataKeyNames and ClientDataKeyNames hold AccessRequestID. This lets server code read
    ''' each row's key from DataKeyValues and client script read it with getDataKeyValue. Each
    ''' property gets its own one-element array.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As Telerik.Web.UI.GridTableView)
        Dim keyNames As String() = New String(0) {}
        keyNames(0) = "AccessRequestID"
        __ctrl.DataKeyNames = keyNames
        keyNames = New String(0) {}
        keyNames(0) = "AccessRequestID"
        __ctrl.ClientDataKeyNames = keyNames
        __BuildControl__control14(__ctrl.Columns)
    End Sub

    ''' <summary>
    ''' Makes the grid's filter and grouping comparisons ignore case.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control57(ByVal __ctrl As Telerik.Web.UI.GridGroupingSettings)
        __ctrl.CaseSensitive = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control59(ByVal __ctrl As Telerik.Web.UI.GridSelecting)
        ' Clicking a row does not select it. The row's link button handles the click instead.
        __ctrl.AllowRowSelect = False
    End Sub

    ''' <summary>
    ''' Columns can be resized by dragging or fitted to their content, but rows cannot be resized.
    ''' The grid keeps its overall width, cell content is not clipped, and new sizes apply on
    ''' release rather than while dragging.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control60(ByVal __ctrl As Telerik.Web.UI.GridResizing)
        __ctrl.AllowResizeToFit = True
        __ctrl.AllowColumnResize = True
        __ctrl.AllowRowResize = False
        __ctrl.ResizeGridOnColumnResize = False
        __ctrl.ClipCellContentOnResize = False
        __ctrl.EnableRealTimeResize = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control61(ByVal __ctrl As Telerik.Web.UI.GridClientEvents)
    End Sub

    ''' <summary>
    ''' Turns off column reordering on the client and turns on row hover highlighting. The
    ''' client-events builder leaves every event unset.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control58(ByVal __ctrl As Telerik.Web.UI.GridClientSettings)
        __ctrl.AllowColumnsReorder = False
        __ctrl.EnableRowHoverStyle = True
        __BuildControl__control59(__ctrl.Selecting)
        __BuildControl__control60(__ctrl.Resizing)
        __BuildControl__control61(__ctrl.ClientEvents)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control63(ByVal __ctrl As Telerik.Web.UI.AnimationSettings)
        ' The filter menu closes with an OutQuint animation lasting 200 milliseconds.
        __ctrl.Type = Telerik.Web.UI.AnimationType.OutQuint
        __ctrl.Duration = 200
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control62(ByVal __ctrl As Telerik.Web.UI.GridFilterMenu)
        ' Gives the filter menu the same Metro skin as the grid, with theming enabled.
        __ctrl.Skin = "Metro"
        __ctrl.EnableTheming = True
        __BuildControl__control63(__ctrl.CollapseAnimation)
    End Sub

    ''' <summary>
    ''' Assigns the grid to RadGrid1 and gives it its ID before any other settings. It then sets
    ''' paging at 10 rows per page with the advanced pager, sorting, and manual columns, and finally
    ''' applies the table view, grouping, client and filter-menu settings in that order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadGrid1() As Telerik.Web.UI.RadGrid
        Dim grid As Telerik.Web.UI.RadGrid = New Telerik.Web.UI.RadGrid()
        RadGrid1 = grid
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "RadGrid1"
        grid.AllowPaging = True
        grid.AllowSorting = True
        grid.Skin = "Metro"
        grid.AutoGenerateColumns = False
        ' AllowColumnResize is also set here as a raw attribute string, in addition to the typed
        ' resize settings in __BuildControl__control60.
        CType(grid, IAttributeAccessor).SetAttribute("AllowColumnResize", "True")
        grid.ShowStatusBar = True
        ' With LINQ expressions turned off, the grid builds its filter expressions as strings
        ' instead of LINQ expressions.
        grid.EnableLinqExpressions = False
        grid.PageSize = 10
        grid.PagerStyle.Mode = Telerik.Web.UI.GridPagerMode.Advanced
        __BuildControl__control13(grid.MasterTableView)
        __BuildControl__control57(grid.GroupingSettings)
        __BuildControl__control58(grid.ClientSettings)
        __BuildControl__control62(grid.FilterMenu)
        Return grid
    End Function

    ''' <summary>
    ''' AJAX panel that fills its container at 100 percent width and height and scrolls on overflow.
    ''' It holds the heading and the grid inside nested container divs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim panel As Telerik.Web.UI.RadAjaxPanel = New Telerik.Web.UI.RadAjaxPanel()
        MainPanel = panel
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "MainPanel"
        panel.Width = New Unit(100.0, UnitType.Percentage)
        panel.Height = New Unit(100.0, UnitType.Percentage)
        panel.CssClass = "mainPanel"
        CType(panel, IAttributeAccessor).SetAttribute("style", "overflow: auto;")
        Dim parser As IParserAccessor = panel
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">"))
        Dim titleImage As Image = __BuildControlImage2()
        parser.AddParsedSubObject(titleImage)
        ' The heading text comes from the string resource: the range starting at 789 with length
        ' 442, directly after the last range written by __Render__control5.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(789, 442, True))
        Dim grid As Telerik.Web.UI.RadGrid = __BuildControlRadGrid1()
        parser.AddParsedSubObject(grid)
        ' Closes the two container divs opened before the heading, so the grid sits inside both.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "            </div>" & vbCrLf & "        "))
        Return panel
    End Function

    ''' <summary>
    ''' Empty div assigned to the PopUpMessage field. It carries the popupmessage class and has no
    ''' content of its own.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPopUpMessage() As HtmlGenericControl
        Dim div As HtmlGenericControl = New HtmlGenericControl("div")
        PopUpMessage = div
        div.ID = "PopUpMessage"
        CType(div, IAttributeAccessor).SetAttribute("class", "popupmessage")
        Return div
    End Function

    ''' <summary>
    ''' Form children in order: script manager, AJAX manager, the outer container holding the main
    ''' panel, then the popup div. The script manager comes before the AJAX controls that depend on
    ''' it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim form As HtmlForm = New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim scriptManager As Telerik.Web.UI.RadScriptManager = __BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim ajaxManager As Telerik.Web.UI.RadAjaxManager = __BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "     <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        "))
        Dim panel As Telerik.Web.UI.RadAjaxPanel = __BuildControlMainPanel()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
        Dim popUp As HtmlGenericControl = __BuildControlPopUpMessage()
        parser.AddParsedSubObject(popUp)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return form
    End Function

    ''' <summary>
    ''' Builds the whole page. Encryption mode and culture are set first, then the doctype and
    ''' opening html tag, the head, the body with the form, and the closing tags.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As passwords_shared_viewpendingaccessrequests_aspx)
        ' Encrypts view state on every request, whether or not any control asks for encryption.
        __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
        ' Sets the culture before any control is created, so formatting during build and data
        ' binding, such as the CurrentCulture conversions of ids and image URLs, uses it.
        InitializeCulture()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        Dim head As HtmlHead = __BuildControlHead1()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        Dim form As HtmlForm = __BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        ' Order matters here. Base initialization runs first, then the string resource pointer is
        ' set, because the tree build and render methods read through it. After that come the
        ' tree, the file dependencies and request validation.
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        ' Turns on validation of form, query string and cookie values for this request. The checks
        ' run when each collection is first read.
        Request.ValidateInput()
    End Sub

    ''' <summary>
    ''' Returns a fixed value for this page type, identical on every instance and request.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -2095197362
    End Function

    ''' <summary>
    ''' Hands the request straight to the base page handler.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
