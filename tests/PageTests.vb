''' <summary>
''' Tests pages of a running site through the client shared from the fixture. Open fetches a page
''' and fails on any non-success status. PostBack builds on Open: it checks that the form names
''' every field given, copies each matched hidden input into the fields, then posts them to the same
''' page. The theory checks that each page's form posts back to itself. The facts check that a
''' button post returns its page and that a text box keeps the text posted.
''' </summary>
Public Class PageTests
	Implements IClassFixture(Of SiteFixture)

	Private ReadOnly client As HttpClient

	Public Sub New(site As SiteFixture)
		client = site.Client
	End Sub

	Private Function Open(page As String) As String
		Dim answer As HttpResponseMessage = client.GetAsync(page).Result
		answer.EnsureSuccessStatusCode()
		Return answer.Content.ReadAsStringAsync().Result
	End Function

	''' <summary>
	''' Opens the page, then posts its form back as a browser does: the given fields, each of which it must hold, with its hidden ones.
	''' </summary>
	Private Function PostBack(page As String, fields As Dictionary(Of String, String)) As String
		Dim form As String = Open(page)
		For Each field As String In fields.Keys
			Assert.Contains("name=""" & field & """", form)
		Next
		' The pattern needs type before name and value after name within one tag. A hidden value
		' overwrites any given field of the same name in the caller's dictionary.
		For Each hidden As Match In Regex.Matches(form, "<input type=""hidden"" name=""([^""]*)""[^>]*value=""([^""]*)""")
			fields(hidden.Groups(1).Value) = hidden.Groups(2).Value
		Next
		Dim answer As HttpResponseMessage = client.PostAsync(page, New FormUrlEncodedContent(fields)).Result
		answer.EnsureSuccessStatusCode()
		Return answer.Content.ReadAsStringAsync().Result
	End Function

	<Theory>
	<InlineData("WebForm1.aspx")>
	<InlineData("ChangeSheets.aspx")>
	<InlineData("Nested.aspx")>
	Public Sub PageOpensWithItsForm(page As String)
		Assert.Contains("<form method=""post"" action=""" & page & """", Open(page))
	End Sub

	<Fact>
	Public Sub BehaveButtonPostsBack()
		Dim page As String = PostBack("Behave.aspx", New Dictionary(Of String, String) From {{"button1", "Button"}})
		Assert.Contains("name=""button1""", page)
	End Sub

	<Fact>
	Public Sub ClassNIDKeepsPostedText()
		Dim page As String = PostBack("ClassNID.aspx", New Dictionary(Of String, String) From {{"Text1", "typed text"}, {"Button1", "Button"}})
		' Matching the Text1 tag first means the text must be that box's value, not just anywhere
		' on the page.
		Assert.Contains("value=""typed text""", Regex.Match(page, "<input[^>]*id=""Text1""[^>]*>").Value)
	End Sub

End Class
