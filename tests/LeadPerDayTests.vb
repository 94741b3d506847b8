''' <summary>
''' The jobs of SM/LeadPerDay.aspx, each driven over HTTP against the site that ./site test started.
''' </summary>
Public Class LeadPerDayTests
    ''' <summary>
    ''' This is read once from the database's current_date, the same clock that GetDate reads. The
    ''' expected dates therefore follow the database even when the test machine's clock differs.
    ''' </summary>
    Private Shared ReadOnly Today As Date = Site.Today()

    ''' <summary>
    ''' The format is fixed whatever the test machine's culture, so 5 March 2026 gives 05/03/2026.
    ''' </summary>
    Private Shared Function Day(ByVal value As Date) As String
        Return value.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' This takes one cell index from every grid row: index 0 is the row number and index 2 is the
    ''' lead number.
    ''' </summary>
    Private Shared Function Column(ByVal browser As Site, ByVal index As Integer) As String()
        Return browser.Rows().Select(Function(cells) cells(index)).ToArray()
    End Function

    <Fact>
    Public Sub OpeningThePageListsTheDaysLeadsOfItsHeadOfficeOnly()
        ' Fresh codes keep out leads from other tests and runs. B1 is today's but belongs to
        ' another office, and A3 is this office's but from yesterday, so neither may be listed.
        Dim ho As String = Site.NewHoCode("A"), other As String = Site.NewHoCode("B")
        Site.AddLead(ho, "A1", Today)
        Site.AddLead(ho, "A2", Today, "Ravi")
        Site.AddLead(ho, "A3", Today.AddDays(-1))
        Site.AddLead(other, "B1", Today)
        Dim browser As Site = Site.SignedIn(ho)
        Assert.Equal(Day(Today), browser.DateBox())
        ' The follow-up date is the lead date plus two, as AddLead inserts it. The codes MR,
        ' PHONE, EMAIL and ADMIN come back as their joined texts.
        Assert.Equal({"1", Day(Today), "A1", "Cardiology", "Mr. Asha", "9800000009", "asha@example.com", "Phone enquiry", "Check-up",
                      "Email", Day(Today.AddDays(2)), "Open", "Admin"}, browser.Rows()(0))
        Assert.Equal({"1", "2"}, Column(browser, 0))
        Assert.Equal({"A1", "A2"}, Column(browser, 2))
    End Sub

    <Fact>
    Public Sub ShowListsTheLeadsOfTheTypedDate()
        Dim ho As String = Site.NewHoCode("S")
        Site.AddLead(ho, "S1", Today.AddDays(-30))
        Site.AddLead(ho, "S2", Today)
        Dim browser As Site = Site.SignedIn(ho)
        ' Thirty days back is not the default date, so S1 can only appear if the typed date is
        ' used.
        browser.Show(Day(Today.AddDays(-30)))
        Assert.Equal({"S1"}, Column(browser, 2))
    End Sub

    <Fact>
    Public Sub ADayWithNoLeadsShowsTheHeaderAndNoLeadsFound()
        Dim ho As String = Site.NewHoCode("N")
        Site.AddLead(ho, "N1", Today)
        Dim browser As Site = Site.SignedIn(ho)
        ' This is checked before Show, so the message is known to come from the empty search and
        ' not from the first load.
        Assert.DoesNotContain("No Leads Found", browser.Html)
        browser.Show(Day(Today.AddDays(-1)))
        Assert.Empty(browser.Rows())
        Assert.Contains(">Lead Date</th>", browser.Html)
        Assert.Contains("No Leads Found", browser.Html)
    End Sub

    ''' <summary>
    ''' A day that does not exist, text that is not a date and an empty box each fail an exact
    ''' dd/MM/yyyy parse.
    ''' </summary>
    <Theory>
    <InlineData("31/02/2026")>
    <InlineData("abc")>
    <InlineData("")>
    Public Sub ABadDateIsWarnedOnceAndTheListStays(ByVal dateText As String)
        Dim ho As String = Site.NewHoCode("W")
        Site.AddLead(ho, "W1", Today)
        Dim browser As Site = Site.SignedIn(ho)
        browser.Show(dateText)
        ' RunScript's once flag keys the script by its own text, so a second registration in the
        ' same response is dropped. The grid also keeps today's lead W1.
        Assert.Single(Regex.Matches(browser.Html, Regex.Escape("ShowError('Warning','Invalid from date')")))
        Assert.Equal({"W1"}, Column(browser, 2))
    End Sub

    ''' <summary>
    ''' The subclass exists only to reach DateNullCheck, which a subclass can call.
    ''' </summary>
    Private Class LeadPage
        Inherits SM_LeadPerDay

        Public Function Check(ByVal value As Object) As String
            Return DateNullCheck(value)
        End Function
    End Class

    <Fact>
    Public Sub DateNullCheckGivesNothingForDBNullAndTheDateAsDdMMyyyy()
        Dim page As New LeadPage()
        Assert.Equal("", page.Check(DBNull.Value))
        ' The time of day is dropped from the result.
        Assert.Equal("05/03/2026", page.Check(New Date(2026, 3, 5, 10, 30, 0)))
    End Sub

    <Fact>
    Public Sub ANewBrowserIsSentToSignInAndComesBackToItsHeadOfficesLeads()
        ' The value is used only as a unique lead number. The lead goes to HO1, so the test passes
        ' only when HO1 is the DefaultHoCode setting.
        Dim leadNo As String = Site.NewHoCode("H")
        Site.AddLead("HO1", leadNo, Today)
        Dim browser As New Site()
        ' With no session cookie yet, the page redirects to sign-in and then back to itself.
        ' HttpClient follows both redirects inside this one GET.
        browser.Open(Site.PagePath)
        Assert.Contains(leadNo, Column(browser, 2))
    End Sub

    <Fact>
    Public Sub AHeadOfficeCodeWithAnApostropheListsItsOwnLeads()
        Dim ho As String = Site.NewHoCode("O'Neil")
        Site.AddLead(ho, "Q1", Today)
        Dim browser As Site = Site.SignedIn(ho)
        Assert.Equal({"Q1"}, Column(browser, 2))
    End Sub

    <Fact>
    Public Sub ThePagersTwoListsTheEleventhAndTwelfthLeads()
        Dim ho As String = Site.NewHoCode("P")
        For number As Integer = 1 To 12
            Site.AddLead(ho, "P" & number, Today)
        Next
        Dim browser As Site = Site.SignedIn(ho)
        ' Twelve leads with ten rows per page put rows 1 to 10 on page one.
        Assert.Equal(Enumerable.Range(1, 10).Select(Function(number) number.ToString()).ToArray(), Column(browser, 0))
        ' This raises the same event that the pager link's __doPostBack raises. The row numbers
        ' continue across pages.
        browser.PostBack("ctl00$DoctorContentPlaceHolder$grdPatients", "Page$2")
        Assert.Equal({"11", "12"}, Column(browser, 0))
        Assert.Equal({"P11", "P12"}, Column(browser, 2))
    End Sub
End Class
