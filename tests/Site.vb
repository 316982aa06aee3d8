Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports Npgsql

''' <summary>
''' The site started by start.sh and its database, with the hospital code and connection string of
''' src/web.config.
''' </summary>
Public Module Site
    ''' <summary>
    ''' This fixed address must be served by the site that start.sh starts. Every Browser request
    ''' goes to it.
    ''' </summary>
    Public Const PageUrl As String = "http://127.0.0.1:8080/IP/ParameterSettings.aspx"
    ''' <summary>
    ''' The path resolves to the folder four levels above the test output, then src. Both web.config
    ''' and the error log are read from there.
    ''' </summary>
    Private ReadOnly SrcDir As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../../src"))
    Private ReadOnly Config As XDocument = XDocument.Load(Path.Combine(SrcDir, "web.config"))
    Public ReadOnly HoCode As String = AppSetting("HoCode")
    ''' <summary>
    ''' The setting is an app-relative path. Trimming the leading "~" and "/" keeps Path.Combine
    ''' from treating it as rooted, so "~/Logs/e.txt" becomes src/Logs/e.txt.
    ''' </summary>
    Public ReadOnly ErrorLog As String = Path.Combine(SrcDir, AppSetting("ErrorLogFile").TrimStart("~"c, "/"c))

    Private Function AppSetting(key As String) As String
        ' This takes the first "add" element anywhere in web.config whose key matches, and it
        ' throws if there is none. The connection string entries have no key attribute, so they
        ' never match.
        Return Config.Descendants("add").First(Function(a) a.@key = key).@value
    End Function

    ''' <summary>Runs SQL with @p0, @p1... taken from values; returns the first column of the first row.</summary>
    Public Function Sql(text As String, ParamArray values() As Object) As Object
        ' This uses the first connection string in web.config, not the one named "CAS". The tests
        ' reach the site's database only while those are the same entry.
        Dim connection As String = Config.Descendants("connectionStrings").Elements("add").First().@connectionString
        Using con As New NpgsqlConnection(connection), cmd As New NpgsqlCommand(text, con)
            con.Open()
            For i = 0 To values.Length - 1
                ' The names p0, p1 and so on correspond to @p0, @p1 in the SQL text, in the order
                ' the values are given.
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            ' ExecuteScalar returns Nothing when there is no row, and DBNull when the column is
            ' NULL. DBNull.ToString gives "", but calling ToString on Nothing throws in Parameter
            ' and Hospital.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The hospital's parameter and hospital rows, and one row in each list table.</summary>
    Public Sub Seed()
        ' The hospital's two rows are deleted and inserted again, so every test starts from the
        ' same values. The list rows use ON CONFLICT DO NOTHING, so repeated seeding neither fails
        ' nor changes existing rows.
        Sql("DELETE FROM ip_parameter WHERE mh_code = @p0; DELETE FROM hospital WHERE ho_code = @p0;
            INSERT INTO process_category VALUES ('T1', 'Test category') ON CONFLICT DO NOTHING;
            INSERT INTO visit_type VALUES ('T1', 'Test visit') ON CONFLICT DO NOTHING;
            INSERT INTO outlet VALUES ('T1', 'Test outlet') ON CONFLICT DO NOTHING;
            INSERT INTO scheme VALUES ('T1', 'Test scheme') ON CONFLICT DO NOTHING;
            INSERT INTO salutation VALUES ('T1', 'Test salutation') ON CONFLICT DO NOTHING;
            INSERT INTO ip_parameter (mh_code, ipn_cash, ipc_cashtype, ipc_vscode, ipn_cashalertlimit, ipn_cashblocklimit, ipc_advdesc)
            VALUES (@p0, 1500, 'Y', 'T1', 5000, 10000, 'Advance');
            INSERT INTO hospital (ho_code, hoc_serviceregno, hod_servicetaxper, hod_edcessaxper, hod_shedcessaxper, hoc_creditcardexpdt, hon_servicetaxdecrnd)
            VALUES (@p0, 'STX-1', 12.36, 2, 1, 'H', 2)", HoCode)
    End Sub

    Public Function Parameter(column As String) As String
        ' Casting with ::text makes each column compare as a string, so 12.36 reads as "12.36".
        ' The column name is placed into the SQL text, so it must be a plain column name.
        Return Sql("SELECT " & column & "::text FROM ip_parameter WHERE mh_code = @p0", HoCode).ToString()
    End Function

    Public Function Hospital(column As String) As String
        Return Sql("SELECT " & column & "::text FROM hospital WHERE ho_code = @p0", HoCode).ToString()
    End Function

    Public Function InputValue(html As String, name As String) As String
        ' This finds the first input whose name matches exactly. A missing input yields an empty
        ' tag and therefore an empty value.
        Dim tag As String = Regex.Match(html, "<input [^>]*name=""" & name & """[^>]*>").Value
        ' HtmlDecode undoes the page's encoding, so "a&amp;b" reads as "a&b".
        Return WebUtility.HtmlDecode(Regex.Match(tag, " value=""([^""]*)""").Groups(1).Value)
    End Function

    Public Function IsChecked(html As String, name As String) As Boolean
        ' This only matches when the checked attribute comes after the name within the same tag.
        Return Regex.IsMatch(html, "<input [^>]*name=""" & name & """[^>]*checked=""checked""")
    End Function

    ''' <summary>The option values of a list, the selected one first.</summary>
    Public Function Options(html As String, name As String) As List(Of String)
        ' Singleline lets ".*?" run across line breaks, and the lazy match stops at this list's
        ' own closing tag.
        Dim list As String = Regex.Match(html, "<select name=""" & name & """.*?</select>", RegexOptions.Singleline).Value
        Dim found = Regex.Matches(list, "<option( selected=""selected"")? value=""([^""]*)""")
        ' OrderBy on a Boolean puts False first and keeps the original order of ties. The selected
        ' option therefore leads and the rest stay in page order; if none is selected, index 0 is
        ' the first option.
        Return found.OrderBy(Function(m) m.Groups(1).Value = "").Select(Function(m) WebUtility.HtmlDecode(m.Groups(2).Value)).ToList()
    End Function
End Module

''' <summary>A browser without script: keeps the session cookie and posts the form back.</summary>
Public Class Browser
    ''' <summary>
    ''' The cookie container keeps the session cookie, so every Save posts into the session that
    ''' Open started, where Session_Start set HoCode.
    ''' </summary>
    Private ReadOnly _client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer})
    Public Property Html As String

    Public Function Open() As String
        ' Html keeps the last page received, and Save builds its form from it.
        Html = _client.GetStringAsync(PageUrl).Result
        Return Html
    End Function

    ''' <summary>
    ''' Presses Save with the form as shown, changed by the given fields (Nothing unticks a
    ''' checkbox). An async save posts as updatepanel1's script does.
    ''' </summary>
    Public Function Save(async As Boolean, ParamArray changes() As (Name As String, Value As String)) As String
        Dim fields As New Dictionary(Of String, String)
        ' Text and hidden inputs are posted back as rendered, which includes WebForms state fields
        ' such as __VIEWSTATE. Names with characters outside \w are not matched.
        For Each m As Match In Regex.Matches(Html, "<input [^>]*name=""(\w+)""[^>]*>")
            ' A checkbox is posted as "on" only when it is ticked, as a browser does, and is left
            ' out when unticked.
            If Not m.Value.Contains("type=""checkbox""") Then
                fields(m.Groups(1).Value) = InputValue(m.Value, m.Groups(1).Value)
            ElseIf m.Value.Contains("checked=""checked""") Then
                fields(m.Groups(1).Value) = "on"
            End If
        Next
        For Each m As Match In Regex.Matches(Html, "<select name=""(\w+)""")
            ' Each list posts its selected value, which Options puts at index 0.
            fields(m.Groups(1).Value) = Options(Html, m.Groups(1).Value)(0)
        Next
        For Each change In changes
            ' The field is removed first, so a Nothing value leaves it out entirely instead of
            ' posting it empty.
            fields.Remove(change.Name)
            If change.Value IsNot Nothing Then fields(change.Name) = change.Value
        Next
        fields.Remove("btnClose")
        ' Only the save button's name and caption are posted, which tells the page which button
        ' raised the postback.
        fields("updateBtnhidden") = "Save [Alt+S]"
        Dim request As New HttpRequestMessage(HttpMethod.Post, PageUrl) With {.Content = New FormUrlEncodedContent(fields)}
        If async Then
            ' ScriptManager1 carries the panel and the triggering control. Together with
            ' __ASYNCPOST and the X-MicrosoftAjax header, it makes the server answer with a delta,
            ' so the content is built again with these fields.
            fields("ScriptManager1") = "updatepanel1|updateBtnhidden"
            fields("__ASYNCPOST") = "true"
            request.Content = New FormUrlEncodedContent(fields)
            request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        End If
        Dim response As HttpResponseMessage = _client.SendAsync(request).Result
        Html = response.Content.ReadAsStringAsync().Result
        ' A failing status fails the test, with the response body as the message.
        Assert.True(response.IsSuccessStatusCode, Html)
        Return Html
    End Function
End Class
