<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test empties the AccessRequests table and then reads the running page, so all tests share
''' one database, and the assembly attribute above stops them from running in parallel.
''' </summary>
Public Class PageTests

	<Fact>
	Public Sub OpensWithHeadTitleAndGrid()
		ClearRequests()
		Dim page As String = GetText(PageUrl)

		Assert.Contains(" Pending Access Requests</div>", page)
		Dim sprite As Match = Regex.Match(page, "<style type=""text/css"">[^<]*background-image: url\('([^']+)'\);")
		Assert.True(sprite.Success)
		' The style holds the sprite URL HTML-encoded, so it is decoded and resolved against the
		' page's address before it is fetched.
		Using response As HttpResponseMessage = Client.GetAsync(New Uri(New Uri(PageUrl), WebUtility.HtmlDecode(sprite.Groups(1).Value))).Result
			Assert.Equal("image/png", response.Content.Headers.ContentType.MediaType)
		End Using
		For Each loaded As String In {"/App_JScript/jquery-1.9.1.min.js", "/App_JScript/cs_library-8000.min.js", "/App_Themes/stylesheet-8000.css", "/images/black-request-access-16.png"}
			GetText(New Uri(New Uri(PageUrl), loaded).ToString())
		Next
		For Each header As String In {"Date", "User Requesting Access", "Password List", "Title", "UserName", "Description", "Reason", "View", "Modify", "Admin"}
			' A sortable GridView header renders its text as a link inside the th, which is why
			' each name is followed by the closing tags.
			Assert.Contains(">" & header & "</a></th>", page)
		Next
		Assert.DoesNotContain(">AccessRequestID<", page)
		Assert.Contains("No records to display.", page)
		Dim viewState As String = Regex.Match(page, "id=""__VIEWSTATE"" value=""([^""]+)""").Groups(1).Value
		Assert.NotEmpty(viewState)
		' A value starting with /w is how unencrypted ASP.NET view state begins.
		Assert.False(viewState.StartsWith("/w"), "the view state is not encrypted")
	End Sub

	<Fact>
	Public Sub ListsOnlyPendingRequests()
		ClearRequests()
		AddRequest("b")
		AddRequest("settled", pending:=False)
		AddRequest("a")

		Dim page As String = GetText(PageUrl)

		' Requests appear in insertion order, b before a, and the settled one is left out.
		Assert.Equal({"user-b (id-b)", "user-a (id-a)"}, Requesters(page))
		Assert.DoesNotContain("settled", page)
	End Sub

	<Fact>
	Public Sub RowShowsPermissionIconAndEncodedText()
		ClearRequests()
		AddRequest("viewer", "V", description:="<b>bold</b>")
		AddRequest("modifier", "M", imageFileName:="folder.png")
		AddRequest("admin", "A")

		' Splitting on <tr> first yields the text before the table and then the header row, so
		' Skip(2) makes rows(0) the first request.
		Dim rows As String() = Regex.Split(GetText(PageUrl), "<tr>").Skip(2).ToArray()

		For Each row As Integer In {0, 1, 2}
			Dim ticks As String() = Regex.Matches(rows(row), "PermissionsImage_\d+"" src=""([^""]+)""").Cast(Of Match)().Select(Function(image) image.Groups(1).Value).ToArray()
			Assert.Equal(3, ticks.Length)
			' Row n ticks only the nth image: the V, M and A requests show yes at positions 0, 1
			' and 2, and every other position shows a spacer.
			Assert.Equal("/images/yes.png", ticks(row))
			Assert.Equal(2, ticks.Count(Function(tick) tick.EndsWith("/images/spacer.gif")))
		Next
		Assert.Contains("images/bullet_key.png", rows(0))
		Assert.Contains("images/lookupimages/folder.png", rows(1))
		Assert.Contains("&lt;b&gt;bold&lt;/b&gt;", rows(0))
	End Sub

	<Fact>
	Public Sub PagesTenRequestsAtATime()
		ClearRequests()
		For request As Integer = 1 To 12
			AddRequest(request.ToString("00"))
		Next

		Dim firstPage As String = GetText(PageUrl)
		' Page$2 is the GridView pager argument for the second page, which RadGrid turns into
		' PageIndex 1 and a rebind.
		Dim secondPage As String = PostBack(firstPage, "RadGrid1", "Page$2")

		Assert.Equal(10, Requesters(firstPage).Length)
		Assert.Equal({"user-11 (id-11)", "user-12 (id-12)"}, Requesters(secondPage))
	End Sub

	<Fact>
	Public Sub SortsByClickedColumnThenReverses()
		ClearRequests()
		AddRequest("b")
		AddRequest("c")
		AddRequest("a")

		' The rows go in as b, c, a. The first Sort$Title sorts them ascending, and the second,
		' posted from that page's view state, appends DESC.
		Dim ascending As String = PostBack(GetText(PageUrl), "RadGrid1", "Sort$Title")
		Dim descending As String = PostBack(ascending, "RadGrid1", "Sort$Title")

		Assert.Equal({"user-a (id-a)", "user-b (id-b)", "user-c (id-c)"}, Requesters(ascending))
		Assert.Equal({"user-c (id-c)", "user-b (id-b)", "user-a (id-a)"}, Requesters(descending))
	End Sub

	<Fact>
	Public Sub RequesterLinkOpensThatRequest()
		ClearRequests()
		AddRequest("first")
		Dim second As Integer = AddRequest("second")
		Dim page As String = GetText(PageUrl)
		' The link's postback script writes its quotes as &#39;, so the captured group is the
		' target of user-second's link.
		Dim link As String = Regex.Match(page, "__doPostBack\(&#39;([^&]+)&#39;,&#39;&#39;\)"">user-second").Groups(1).Value

		Assert.Contains("viewAccessRequest(" & second & ");", PostBack(page, link))
	End Sub

	<Fact>
	Public Sub RefreshFromScriptShowsNewRequestsInPlace()
		ClearRequests()
		AddRequest("old")
		Dim page As String = GetText(PageUrl)
		AddRequest("new")

		' The new request is added after the page is read, so it can only appear through this
		' async post; RadGrid1Panel is the UpdatePanel named from the control ID plus "Panel".
		Dim update As String = PostBack(page, "RadAjaxManager1", async:=True)

		Assert.Contains("|updatePanel|RadGrid1Panel|", update)
		Assert.Equal({"user-old (id-old)", "user-new (id-new)"}, Requesters(update))
	End Sub
End Class
