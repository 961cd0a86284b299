Imports System.IO

''' <summary>
''' Drives the site that ./start serves, and the database it reads.
''' </summary>
Public Module Site
	Public Const PageUrl As String = "http://127.0.0.1:8080/passwords/shared/viewpendingaccessrequests.aspx"

	''' <summary>
	''' A single client serves every request of every test, so any cookies the site sets carry over
	''' between tests.
	''' </summary>
	Public ReadOnly Client As New HttpClient()
	''' <summary>
	''' The connection string is the entry named Security in the web.config beside the test
	''' binaries, and First throws if there is none.
	''' </summary>
	Private ReadOnly ConnectionString As String = XDocument.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "web.config")).
		Descendants("add").First(Function(entry) entry.@name = "Security").@connectionString

	Public Sub ClearRequests()
		' RESTART IDENTITY makes AccessRequestID start over along with the emptied table.
		Execute("TRUNCATE ""AccessRequests"" RESTART IDENTITY")
	End Sub

	''' <summary>Adds a request by user-[title] (id-[title]) and returns its AccessRequestID.</summary>
	Public Function AddRequest(title As String, Optional permissions As String = "V", Optional imageFileName As String = Nothing,
							   Optional description As String = "", Optional pending As Boolean = True) As Integer
		' The title fills PasswordList, TreePath and Title alike. RETURNING yields the new ID as
		' ExecuteScalar's Object, which is converted to Integer. An omitted image name is sent as
		' DBNull, so the column is NULL.
		Return Execute("INSERT INTO ""AccessRequests"" (""UserID"", ""UserName"", ""PasswordList"", ""TreePath"", ""ImageFileName"", ""Title"", ""Description"", ""Permissions"", ""Pending"") " &
					   "VALUES (@UserID, @UserName, @Title, @Title, @ImageFileName, @Title, @Description, @Permissions, @Pending) RETURNING ""AccessRequestID""",
					   New NpgsqlParameter("UserID", "id-" & title), New NpgsqlParameter("UserName", "user-" & title), New NpgsqlParameter("Title", title),
					   New NpgsqlParameter("ImageFileName", If(imageFileName, CObj(DBNull.Value))), New NpgsqlParameter("Description", description),
					   New NpgsqlParameter("Permissions", permissions), New NpgsqlParameter("Pending", pending))
	End Function

	Private Function Execute(sql As String, ParamArray parameters As NpgsqlParameter()) As Object
		Using connection As New NpgsqlConnection(ConnectionString)
			connection.Open()
			Using command As New NpgsqlCommand(sql, connection)
				command.Parameters.AddRange(parameters)
				' ExecuteScalar gives the first column of the first row, or Nothing when the
				' statement returns no rows, as TRUNCATE does.
				Return command.ExecuteScalar()
			End Using
		End Using
	End Function

	Public Function GetText(url As String) As String
		' .Result blocks until the response arrives, and any status other than 200 fails the
		' calling test here.
		Dim response As HttpResponseMessage = Client.GetAsync(url).Result
		Assert.Equal(HttpStatusCode.OK, response.StatusCode)
		Return response.Content.ReadAsStringAsync().Result
	End Function

	''' <summary>Posts the page's form back as its script would, for the control and argument given.</summary>
	Public Function PostBack(page As String, eventTarget As String, Optional eventArgument As String = "", Optional async As Boolean = False) As String
		Dim fields As New Dictionary(Of String, String)
		' Only hidden inputs whose attributes are written as name, id, value in that order are
		' carried over; their values are HTML-decoded because FormUrlEncodedContent encodes them
		' again.
		For Each input As Match In Regex.Matches(page, "<input type=""hidden"" name=""([^""]+)"" id=""[^""]*"" value=""([^""]*)""")
			fields(input.Groups(1).Value) = WebUtility.HtmlDecode(input.Groups(2).Value)
		Next
		fields("__EVENTTARGET") = eventTarget
		fields("__EVENTARGUMENT") = eventArgument
		Dim request As New HttpRequestMessage(HttpMethod.Post, PageUrl)
		If async Then
			' The script manager's field, the __ASYNCPOST flag and the X-MicrosoftAjax header make
			' ASP.NET AJAX treat the post as a partial update and answer with its pipe-delimited
			' delta.
			fields("RadScriptManager1") = "RadScriptManager1|" & eventTarget
			fields("__ASYNCPOST") = "true"
			request.Headers.Add("X-MicrosoftAjax", "Delta=true")
		End If
		request.Content = New FormUrlEncodedContent(fields)
		Dim response As HttpResponseMessage = Client.SendAsync(request).Result
		Assert.Equal(HttpStatusCode.OK, response.StatusCode)
		Return response.Content.ReadAsStringAsync().Result
	End Function

	''' <summary>The requester links of the grid's rows, in order: "user-[title] (id-[title])".</summary>
	Public Function Requesters(page As String) As String()
		' The text of each GridHyperlink is taken in page order, which is the grid's row order.
		Return Regex.Matches(page, "class=""GridHyperlink""[^>]*>([^<]*)</a>").Cast(Of Match)().Select(Function(link) link.Groups(1).Value).ToArray()
	End Function
End Module
