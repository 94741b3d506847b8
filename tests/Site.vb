''' <summary>
''' A browser's session with the started site (LEADS_URL), and the leads that a test puts in the database.
''' </summary>
Friend Class Site
    ''' <summary>
    ''' The tests write straight into this local PostgreSQL database. The site must read the same
    ''' database for the inserted leads to show.
    ''' </summary>
    Private Const Database As String = "Host=127.0.0.1;Port=5432;Database=leads;Username=leads;Password=leads"
    Private Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("LEADS_URL"), "http://127.0.0.1:8080")
    Public Const PagePath As String = "/SM/LeadPerDay.aspx"

    ''' <summary>
    ''' The cookie container keeps the session cookie between requests, so one Site acts as one
    ''' browser. The default handler follows redirects, which sign-in relies on.
    ''' </summary>
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New Net.CookieContainer()})
    Public Html As String = ""

    ''' <summary>Signs in for the head office, which the sign-in stand-in puts in the session, and opens the page.</summary>
    Public Shared Function SignedIn(ByVal hoCode As String) As Site
        Dim browser As New Site()
        browser.Open("/SignIn.aspx?HoCode=" & Uri.EscapeDataString(hoCode) & "&ReturnUrl=" & Uri.EscapeDataString(PagePath))
        Return browser
    End Function

    Public Function Open(ByVal path As String) As String
        ' Result blocks until the response arrives. GetStringAsync throws on a non-success status,
        ' which fails the test.
        Html = client.GetStringAsync(BaseUrl & path).Result
        Return Html
    End Function

    ''' <summary>Posts the page's form back as a browser does when a control calls __doPostBack.</summary>
    Public Function PostBack(ByVal target As String, ByVal argument As String, Optional ByVal dateText As String = Nothing) As String
        Dim fields As New List(Of KeyValuePair(Of String, String))
        ' Every input on the last page is sent back, view state and event validation included.
        ' Buttons are left out because a browser posts a button only when it is clicked.
        For Each input As Match In Regex.Matches(Html, "<input [^>]*>")
            Dim name As Match = Regex.Match(input.Value, " name=""([^""]*)""")
            Dim value As Match = Regex.Match(input.Value, " value=""([^""]*)""")
            If name.Success AndAlso Not input.Value.Contains("type=""button""") Then
                ' Values in the markup are HTML-encoded, so decoding restores what a browser would
                ' send. An input with no value attribute is sent empty.
                Dim text As String = Net.WebUtility.HtmlDecode(value.Groups(1).Value)
                ' The date box is overwritten only when dateText is given. Otherwise the box posts
                ' the value the page last rendered.
                If name.Groups(1).Value.EndsWith("$txtFdate") AndAlso dateText IsNot Nothing Then text = dateText
                If name.Groups(1).Value = "__EVENTTARGET" Then text = target
                If name.Groups(1).Value = "__EVENTARGUMENT" Then text = argument
                fields.Add(New KeyValuePair(Of String, String)(name.Groups(1).Value, text))
            End If
        Next
        ' The fields always go to PagePath, whichever page Html came from.
        Dim response As HttpResponseMessage = client.PostAsync(BaseUrl & PagePath, New FormUrlEncodedContent(fields)).Result
        Html = response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    Public Function Show(ByVal dateText As String) As String
        Return PostBack("ctl00$DoctorContentPlaceHolder$btnSearchDate", "", dateText)
    End Function

    ''' <summary>The grid's data rows, each as the text of its cells.</summary>
    Public Function Rows() As List(Of String())
        ' The match runs to the first closing table tag. If there is no grid, the match is an
        ' empty string and no rows are returned.
        Dim grid As String = Regex.Match(Html, "<table [^>]*id=""grdPatients"".*?</table>", RegexOptions.Singleline).Value
        Dim result As New List(Of String())
        ' Only rows with this exact inline height style count as data rows. The header and pager
        ' rows lack it, so an empty grid gives no rows even though its header is shown.
        For Each row As Match In Regex.Matches(grid, "<tr style=""height:22px;"">(.*?)</tr>", RegexOptions.Singleline)
            ' Inner tags are stripped, entities decoded and the ends trimmed, so a cell written as
            ' a link around A1 gives A1.
            result.Add(Regex.Matches(row.Groups(1).Value, "<td[^>]*>(.*?)</td>", RegexOptions.Singleline).Cast(Of Match)().
                       Select(Function(cell) Net.WebUtility.HtmlDecode(Regex.Replace(cell.Groups(1).Value, "<[^>]*>", "")).Trim()).ToArray())
        Next
        Return result
    End Function

    Public Function DateBox() As String
        ' The pattern needs id to come before value inside the tag. It gives an empty string when
        ' the box is not found.
        Return Regex.Match(Html, "<input [^>]*id=""txtFdate""[^>]* value=""([^""]*)""").Groups(1).Value
    End Function

    Public Shared Function Query(ByVal sql As String, ParamArray values() As Object) As Object
        Using connection As New NpgsqlConnection(Database)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("p" & i, values(i))
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Shared Function Today() As Date
        Return CDate(Query("select current_date"))
    End Function

    Public Shared Sub AddLead(ByVal hoCode As String, ByVal leadNo As String, ByVal day As Date, Optional ByVal name As String = "Asha")
        ' @p2 is used twice: once as the lead date and once, plus two days, as the follow-up date.
        ' The other values are fixed codes that the page's joins turn into the texts the tests
        ' expect.
        Query("insert into MK_LEAD (LDC_NO, LDC_MHCODE, LDD_DATE, LDC_LEADFOR, LDC_SACODE, LDC_PTNAME, LDC_LOPHONE, LDC_EMAIL," &
              " LDC_LTCODE, LDC_TITLE, LDC_CTCODE, LDD_FDATE, LDC_STATUS, LDC_USCODE) values (@p0, @p1, @p2, 'Cardiology', 'MR', @p3," &
              " '9800000009', 'asha@example.com', 'PHONE', 'Check-up', 'EMAIL', @p2::date + 2, 'Open', 'ADMIN')", leadNo, hoCode, day, name)
    End Sub

    ''' <summary>A head office code that no other test uses.</summary>
    Public Shared Function NewHoCode(ByVal prefix As String) As String
        ' The result is the prefix plus the first eight hex characters of a new GUID, so P gives P
        ' followed by eight characters.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function
End Class
