''' <summary>
''' End-to-end tests that drive the running page over HTTP through PageClient and check the HTML it
''' returns. Each test seeds its own patient under a fresh number from NewPatientNo, so an ID search
''' cannot match rows left by other tests or earlier runs; the name test uses a random token for the
''' same reason. Every test calls Open before posting, because Post replays the inputs captured from
''' the last page received. Expected dates and ages are derived from Today, so they follow the day
''' the tests run.
''' </summary>
Public Class PageTests
    ''' <summary>
    ''' This is the same dd/MM/yyyy form the page writes into its date boxes.
    ''' </summary>
    Private Shared ReadOnly TodayText As String = Today.ToString("dd/MM/yyyy")

    <Fact>
    Public Sub PageOpensWithSearchPanelTodaysDatesStylesheetAndImage()
        Dim html As String = New PageClient().Open()
        Assert.Contains("value=""Search [Alt+R]""", html)
        Assert.Contains("value=""Clear [Alt+C]""", html)
        Assert.Equal("Patient ID:", PageClient.Text(html, "lblpatNo"))
        Assert.Equal(TodayText, PageClient.Value(html, "txtDateFrom"))
        Assert.Equal(TodayText, PageClient.Value(html, "txtDateTo"))
        Using http As New HttpClient()
            For Each linked In {"../Theme/sysatro-base.css", "../Images/gifbar.gif"}
                Assert.Contains(linked, html)
                ' Each link resolves against the page's URL, so "../Theme/sysatro-base.css" from
                ' /EMR/ becomes /Theme/sysatro-base.css.
                Dim response As HttpResponseMessage = http.GetAsync(New Uri(New Uri(PageClient.PageUrl), linked)).Result
                Assert.Equal(HttpStatusCode.OK, response.StatusCode)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SearchByPatientIdShowsTheLogNewestFirstAndTheBanner()
        Dim patientNo As String = PageClient.NewPatientNo()
        ' The birthday falls tomorrow, 40 years back, so the banner must show 39, not 40.
        PageClient.AddPatient(patientNo, "Asha Menon", "F", Today.AddYears(-40).AddDays(1))
        PageClient.AddDiagnosis(patientNo, "1", "1", New Date(2025, 3, 4, 14, 5, 6))
        PageClient.AddDiagnosis(patientNo, "0", "0", New Date(2025, 3, 5, 9, 5, 6), New Date(2025, 3, 6, 10, 0, 0))
        Dim client As New PageClient()
        client.Open()
        ' The ID is padded with spaces to check that the page trims it.
        Dim html As String = client.Search(" " & patientNo & " ", "", "01/03/2025", "31/03/2025")
        Dim rows As List(Of String()) = PageClient.Rows(html)
        Assert.Equal(2, rows.Count)
        ' The newer entry comes first and is numbered 1. The expected cells fix how odn_primary
        ' and odn_report values "0" and "1" are shown, and that an unedited entry shows an empty
        ' edit date.
        Assert.Equal({"1", patientNo, "Asha Menon", "T01", "Test fever", "Secondary", "Final", "06/03/2025 10:00:00 AM", "05/03/2025 09:05:06 AM", "Test Doctor"}, rows(0))
        Assert.Equal({"2", patientNo, "Asha Menon", "T01", "Test fever", "Principal", "Provisional", "", "04/03/2025 02:05:06 PM", "Test Doctor"}, rows(1))
        Assert.Equal({patientNo, "Asha Menon", "Female", "39"},
                     {"txtPatNo", "txtPatName", "txtSex", "txtAge"}.Select(Function(id) PageClient.Text(html, id)))
        Assert.Equal("", PageClient.Text(html, "DivOPDiagLogMsg"))
    End Sub

    <Fact>
    Public Sub SearchByPartOfNameFindsEveryMatchingPatientWhateverTheCase()
        Dim token As String = "Zq" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim first As String = PageClient.NewPatientNo(), second As String = PageClient.NewPatientNo()
        PageClient.AddPatient(first, "Ravi " & token, "M", New Date(1980, 1, 1))
        ' The second name holds the token in upper case while the search sends it in lower case,
        ' so both matches prove case-insensitive matching at any position.
        PageClient.AddPatient(second, token.ToUpperInvariant() & " Kumar", "M", New Date(1990, 1, 1))
        PageClient.AddDiagnosis(first, "1", "0", New Date(2025, 3, 4, 9, 0, 0))
        PageClient.AddDiagnosis(second, "1", "0", New Date(2025, 3, 5, 9, 0, 0))
        Dim client As New PageClient()
        client.Open()
        Dim html As String = client.Search("", token.ToLowerInvariant(), "01/03/2025", "31/03/2025")
        ' The second patient comes first because its entry is a day later.
        Assert.Equal({second, first}, PageClient.Rows(html).Select(Function(row) row(1)))
        ' No ID was searched, so the banner stays empty.
        Assert.Equal("", PageClient.Text(html, "txtPatNo"))
    End Sub

    <Fact>
    Public Sub FromAndToTakeWholeDaysAndLeaveOutEntriesOutsideThem()
        Dim patientNo As String = PageClient.NewPatientNo()
        PageClient.AddPatient(patientNo, "Meera Das", "F", New Date(1975, 6, 15))
        ' The entries straddle both bounds. 31 Jan 23:00 falls before From, and 21 Feb 00:00
        ' equals the exclusive end of To.
        For Each entered In {New Date(2025, 1, 31, 23, 0, 0), New Date(2025, 2, 1, 8, 0, 0), New Date(2025, 2, 20, 23, 59, 0), New Date(2025, 2, 21, 0, 0, 0)}
            PageClient.AddDiagnosis(patientNo, "1", "0", entered)
        Next
        Dim client As New PageClient()
        client.Open()
        Dim rows As List(Of String()) = PageClient.Rows(client.Search(patientNo, "", "01/02/2025", "20/02/2025"))
        Assert.Equal({"20/02/2025 11:59:00 PM", "01/02/2025 08:00:00 AM"}, rows.Select(Function(row) row(8)))
        ' Blank dates add no date condition, so all four entries return.
        Assert.Equal(4, PageClient.Rows(client.Search(patientNo, "", "", "")).Count)
    End Sub

    <Fact>
    Public Sub UnknownPatientIdSaysNoRecordsFoundAndEmptiesTheBanner()
        Dim known As String = PageClient.NewPatientNo()
        PageClient.AddPatient(known, "Anil Joseph", "M", New Date(1970, 1, 1))
        Dim client As New PageClient()
        client.Open()
        ' This first search fills the banner, so the next search can show it being emptied.
        Assert.Equal("Anil Joseph", PageClient.Text(client.Search(known, "", "", ""), "txtPatName"))
        Dim html As String = client.Search(PageClient.NewPatientNo(), "", "", "")
        Assert.Empty(PageClient.Rows(html))
        Assert.Equal("No Records Found", PageClient.Text(html, "DivOPDiagLogMsg"))
        Assert.All({"txtPatNo", "txtPatName", "txtSex", "txtAge"}, Sub(id) Assert.Equal("", PageClient.Text(html, id)))
    End Sub

    <Fact>
    Public Sub SearchAsAnAsyncUpdatePanelPostbackAnswersWithTheRows()
        Dim patientNo As String = PageClient.NewPatientNo()
        PageClient.AddPatient(patientNo, "Lata Iyer", "F", New Date(1985, 2, 2))
        PageClient.AddDiagnosis(patientNo, "1", "1", New Date(2025, 3, 4, 9, 0, 0))
        Dim client As New PageClient()
        client.Open()
        ' ScriptManager1 names the panel and the triggering control, and __ASYNCPOST marks a
        ' partial postback.
        Dim delta As String = client.Post(New Dictionary(Of String, String) From {
            {"ScriptManager1", "UpdatePanel1|btnSearch"}, {"__ASYNCPOST", "true"}, {"txtPatientID", patientNo},
            {"txtDateFrom", "01/03/2025"}, {"txtDateTo", "31/03/2025"}, {"btnSearch", "Search [Alt+R]"}}, async:=True)
        Assert.Contains("|updatePanel|UpdatePanel1|", delta)
        Assert.Equal(patientNo, PageClient.Rows(delta).Single()(1))
    End Sub

    <Fact>
    Public Sub ClearEmptiesCriteriaBannerLogAndMessage()
        Dim patientNo As String = PageClient.NewPatientNo()
        PageClient.AddPatient(patientNo, "Joseph Mathew", "M", New Date(1960, 5, 5))
        PageClient.AddDiagnosis(patientNo, "1", "0", New Date(2025, 3, 4, 9, 0, 0))
        Dim client As New PageClient()
        client.Open()
        Dim html As String = client.Search(patientNo, "Joseph", "01/03/2025", "31/03/2025")
        Assert.Single(PageClient.Rows(html))
        Assert.Equal("Male", PageClient.Text(html, "txtSex"))
        ' The clear button posts back through __EVENTTARGET. The replayed form still carries the
        ' search criteria, so Clear must blank them itself.
        html = client.Post(New Dictionary(Of String, String) From {{"__EVENTTARGET", "btnClear"}})
        Assert.Empty(PageClient.Rows(html))
        Assert.All({"txtPatNo", "txtPatName", "txtSex", "txtAge", "DivOPDiagLogMsg"}, Sub(id) Assert.Equal("", PageClient.Text(html, id)))
        Assert.Equal({"", "", TodayText, TodayText}, {"txtPatientID", "txtPatientName", "txtDateFrom", "txtDateTo"}.Select(Function(id) PageClient.Value(html, id)))
    End Sub
End Class
