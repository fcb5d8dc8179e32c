' Talks to the page as start.sh serves it, the way a browser posts its form, and puts the tests' own rows into its database.
Public Class PageClient
    Public Const PageUrl As String = "http://127.0.0.1:8080/EMR/EMROPDiagnosisLog.aspx"
    Private Const ConnectionString As String = "Host=127.0.0.1;Port=5432;Database=emr;Username=emr;Password=emr"
    Private ReadOnly http As New HttpClient()
    ''' <summary>
    ''' This holds the name and value of each non-button input on the last page received. Post
    ''' replays them, so hidden fields the page rendered go back with every postback, as a browser
    ''' would send them.
    ''' </summary>
    Private ReadOnly form As New Dictionary(Of String, String)

    Public Function Open() As String
        ' Open must come before Post, or Post sends only the given changes.
        Return Keep(http.GetStringAsync(PageUrl).Result)
    End Function

    ' Posts the form as the page last rendered it, with the given fields changed.
    Public Function Post(ByVal changes As Dictionary(Of String, String), Optional ByVal async As Boolean = False) As String
        ' Copying leaves the stored form untouched while each change overrides or adds one field.
        Dim values As New Dictionary(Of String, String)(form)
        For Each change In changes
            values(change.Key) = change.Value
        Next
        Dim request As New HttpRequestMessage(HttpMethod.Post, PageUrl) With {.Content = New FormUrlEncodedContent(values)}
        ' This header makes the server answer an UpdatePanel postback as a pipe-delimited delta
        ' rather than a full page.
        If async Then request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Dim response As HttpResponseMessage = http.SendAsync(request).Result
        ' Any status other than 200 fails the calling test right here.
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return Keep(response.Content.ReadAsStringAsync().Result)
    End Function

    Public Function Search(ByVal patientId As String, ByVal patientName As String, ByVal dateFrom As String, ByVal dateTo As String) As String
        ' The button's name and rendered value are posted as a clicked submit would be, which
        ' raises btnSearch_ServerClick.
        Return Post(New Dictionary(Of String, String) From {{"txtPatientID", patientId}, {"txtPatientName", patientName},
            {"txtDateFrom", dateFrom}, {"txtDateTo", dateTo}, {"btnSearch", "Search [Alt+R]"}})
    End Function

    Private Function Keep(ByVal html As String) As String
        form.Clear()
        For Each input As Match In Regex.Matches(html, "<input [^>]*>")
            ' Submit and plain buttons are skipped, so a replayed form never clicks a button by
            ' itself; only a button named in the changes is sent.
            If Not Regex.IsMatch(input.Value, "type=""(submit|button)""") Then form(Attribute(input.Value, "name")) = Attribute(input.Value, "value")
        Next
        Return html
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        ' The regex needs a leading space and double quotes. When the attribute is missing, the
        ' failed match's group gives "".
        Return WebUtility.HtmlDecode(Regex.Match(tag, " " & name & "=""([^""]*)""").Groups(1).Value)
    End Function

    ' The text of the element with this id.
    Public Shared Function Text(ByVal html As String, ByVal id As String) As String
        ' The capture stops at the first "<" after the opening tag. So <span
        ' id="txtSex">Male</span> gives "Male", while an element whose content starts with a child
        ' tag gives "".
        Return WebUtility.HtmlDecode(Regex.Match(html, "id=""" & id & """[^>]*>([^<]*)<").Groups(1).Value.Trim())
    End Function

    Public Shared Function Value(ByVal html As String, ByVal id As String) As String
        ' The value is taken from the input tag carrying this id; if there is no such tag, the
        ' result is "".
        Return Attribute(Regex.Match(html, "<input [^>]*id=""" & id & """[^>]*>").Value, "value")
    End Function

    ' The log's rows, each as the text of its cells.
    Public Shared Function Rows(ByVal html As String) As List(Of String())
        ' Only rows with this class count. Singleline lets .*? cross line breaks, and tags inside
        ' a cell are stripped before decoding.
        Return Regex.Matches(html, "<tr class=""ClassPIdImmuno"">(.*?)</tr>", RegexOptions.Singleline).Select(
            Function(row) Regex.Matches(row.Groups(1).Value, "<td[^>]*>(.*?)</td>", RegexOptions.Singleline).Select(
                Function(cell) WebUtility.HtmlDecode(Regex.Replace(cell.Groups(1).Value, "<[^>]*>", "").Trim())).ToArray()).ToList()
    End Function

    Public Shared Function NewPatientNo() As String
        ' "T" plus 9 hex digits gives a 10-character number fresh to each call, so tests and
        ' repeated runs do not share patients.
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 9)
    End Function

    Public Shared Sub AddPatient(ByVal patientNo As String, ByVal name As String, ByVal sex As String, ByVal birth As Date)
        ' ON CONFLICT DO NOTHING lets every test reuse the same ICD code and user rows. The
        ' patient insert has no such clause, and its VALUES are positional, so the argument order
        ' must match the table's columns.
        Execute("INSERT INTO icc_icd_codes VALUES ('T01', 'Test fever') ON CONFLICT DO NOTHING;" &
                "INSERT INTO usc_users VALUES ('TEST', 'Test Doctor') ON CONFLICT DO NOTHING;" &
                "INSERT INTO ptc_patients VALUES (@p0, @p1, @p2, @p3)", patientNo, name, sex, birth)
    End Sub

    ' An entry that is never edited keeps the table's default edit date.
    Public Shared Sub AddDiagnosis(ByVal patientNo As String, ByVal primary As String, ByVal report As String, ByVal entered As Date, Optional ByVal edited As Date? = Nothing)
        ' edt_date is left out of the column list rather than inserted as null, so the table's
        ' default applies.
        If edited Is Nothing Then
            Execute("INSERT INTO odn_op_diagnoses (pt_no, icd_code, odn_primary, odn_report, ent_date, usc_code) VALUES (@p0, 'T01', @p1, @p2, @p3, 'TEST')",
                    patientNo, primary, report, entered)
        Else
            Execute("INSERT INTO odn_op_diagnoses (pt_no, icd_code, odn_primary, odn_report, ent_date, edt_date, usc_code) VALUES (@p0, 'T01', @p1, @p2, @p3, @p4, 'TEST')",
                    patientNo, primary, report, entered, edited.Value)
        End If
    End Sub

    Private Shared Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Using con As New NpgsqlConnection(ConnectionString), cmd As New NpgsqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                ' Names run p0, p1, … in argument order, matching the @p0, @p1 placeholders in the
                ' SQL.
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
