Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports System.Web.Script.Serialization
Imports Npgsql

' One browser's session on the hosted page (./app test starts it): GET, postbacks that send the form's
' fields as a browser does, page methods as JSON POSTs, and the database behind it.
Public Class PageSession
    Public Const Site As String = "http://127.0.0.1:8088/Dialysis/PostDialysisAssessment.aspx"
    Public Const Database As String = "Host=127.0.0.1;Port=55432;Database=cas;Username=cas"

    Private ReadOnly _client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    Private _url As String
    Public Html As String

    Public Sub New(ByVal visitNo As String, Optional ByVal ptNo As String = "P0001")
        _url = Site & "?Pt_No=" & ptNo & "&VisitNo=" & visitNo
        Html = Send(_client.GetAsync(_url))
    End Sub

    Private Shared Function Send(ByVal request As Threading.Tasks.Task(Of HttpResponseMessage)) As String
        Dim response = request.Result
        Dim body = response.Content.ReadAsStringAsync().Result
        If Not response.IsSuccessStatusCode Then Throw New Exception(CInt(response.StatusCode) & ": " & body)
        Return body
    End Function

    ' The fields a browser sends: enabled inputs, checked boxes, selects and text areas.
    Public Function Fields() As Dictionary(Of String, String)
        Dim form As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(Html, "<(input|select|textarea)\b((?:[^>""]|""[^""]*"")*)>(?:([\s\S]*?)</\1>)?")
            Dim a = Attributes(m.Groups(2).Value)
            If Not a.ContainsKey("name") OrElse a.ContainsKey("disabled") Then Continue For
            Dim type = If(a.ContainsKey("type"), a("type"), "text")
            Select Case m.Groups(1).Value
                Case "input"
                    If type = "text" OrElse type = "hidden" OrElse (type = "checkbox" AndAlso a.ContainsKey("checked")) Then
                        form(a("name")) = If(a.ContainsKey("value"), a("value"), If(type = "checkbox", "on", ""))
                    End If
                Case "select"
                    Dim selected = Regex.Match(m.Groups(3).Value, "<option[^>]*selected[^>]*value=""([^""]*)""|<option[^>]*value=""([^""]*)""[^>]*selected")
                    Dim first = Regex.Match(m.Groups(3).Value, "<option[^>]*value=""([^""]*)""")
                    form(a("name")) = If(selected.Success, selected.Groups(1).Value & selected.Groups(2).Value, first.Groups(1).Value)
                Case "textarea"
                    form(a("name")) = HttpUtility.HtmlDecode(m.Groups(3).Value.TrimStart(ChrW(13), ChrW(10)))
            End Select
        Next
        Return form
    End Function

    Private Shared Function Attributes(ByVal tag As String) As Dictionary(Of String, String)
        Dim a As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each m As Match In Regex.Matches(tag, "([\w:$-]+)(?:=""([^""]*)"")?")
            a(m.Groups(1).Value) = HttpUtility.HtmlDecode(m.Groups(2).Value)
        Next
        Return a
    End Function

    ' The value that the page shows in the element with this id.
    Public Function Value(ByVal id As String) As String
        Dim m = Regex.Match(Html, "<(input|select|textarea)\b(?:[^>""]|""[^""]*"")*?\bid=""" & id & """(?:[^>""]|""[^""]*"")*>")
        If Not m.Success Then Return Nothing
        If m.Groups(1).Value = "textarea" Then
            Return HttpUtility.HtmlDecode(Regex.Match(Html.Substring(m.Index + m.Length), "^([\s\S]*?)</textarea>").Groups(1).Value.TrimStart(ChrW(13), ChrW(10)))
        End If
        If m.Groups(1).Value = "select" Then
            Dim o = Regex.Match(Html.Substring(m.Index), "<option[^>]*selected[^>]*value=""([^""]*)""|<option[^>]*value=""([^""]*)""[^>]*selected")
            Return o.Groups(1).Value & o.Groups(2).Value
        End If
        Dim a = Attributes(m.Value)
        Return If(a.ContainsKey("value"), a("value"), "")
    End Function

    ' An attribute of the element with this id.
    Public Function Attr(ByVal id As String, ByVal name As String) As String
        Dim a = Attributes(Regex.Match(Html, "<\w+\b(?:[^>""]|""[^""]*"")*?\bid=""" & id & """(?:[^>""]|""[^""]*"")*>").Value)
        Return If(a.ContainsKey(name), a(name), Nothing)
    End Function

    ' The name of the first field whose name ends with "$" and suffix, e.g. the footer's "RepMedication$ctl02$txtDate".
    Public Function FieldName(ByVal suffix As String) As String
        Return Regex.Match(Html, "name=""([^""]*\$" & Regex.Escape(suffix) & ")""").Groups(1).Value
    End Function

    ' A postback raised by target (a button's name, or an image button's name with a click point),
    ' with the form's fields as the page rendered them, changed by the given ones.
    Public Function PostBack(ByVal target As String, ByVal ParamArray changes() As String) As String
        Dim form = Fields()
        If target.EndsWith(".x") Then
            form(target) = "1"
            form(target.Replace(".x", ".y")) = "1"
        Else
            form("__EVENTTARGET") = target
            form("__EVENTARGUMENT") = ""
        End If
        For i = 0 To changes.Length - 1 Step 2
            form(changes(i)) = changes(i + 1)
        Next
        Html = Send(_client.PostAsync(_url, New FormUrlEncodedContent(form)))
        Return Html
    End Function

    ' The messages that the response shows the user through ShowError.
    Public Function Messages() As List(Of String)
        Return Regex.Matches(Html, "ShowError\('[^']*',\s*'([^']*)'").Cast(Of Match).Select(Function(m) m.Groups(1).Value.Trim()).ToList()
    End Function

    ' A page method of the page, called as the page's script calls it.
    Public Shared Function CallMethod(ByVal name As String, ByVal args As Object) As Object
        Dim json As New JavaScriptSerializer()
        Using client As New HttpClient()
            Dim body = Send(client.PostAsync(Site & "/" & name, New StringContent(json.Serialize(args), Encoding.UTF8, "application/json")))
            Return json.Deserialize(Of Dictionary(Of String, Object))(body)("d")
        End Using
    End Function

    ' Arranges a visit of P0001 today on prescription 1: started 3 hours ago by ST01, ended an hour ago by ST02.
    Public Shared Function NewVisit(ByVal started As Boolean, ByVal ended As Boolean, Optional ByVal status As String = "N") As String
        Return Query("insert into dialysis_visits (pt_no, dp_slno, dvd_date, ds_code, dvc_status, dvc_finyear, us_code,
                             dvd_starttime, dvc_startstaffcode, dvd_endtime, dvc_endstaffcode)
                      select 'P0001', 1, current_date, 'DS01', @p2, '0001', 'U001',
                             case when @p0 then t - interval '3 hours' end, case when @p0 then 'ST01' end,
                             case when @p1 then t - interval '1 hour' end, case when @p1 then 'ST02' end
                        from (select date_trunc('minute', localtimestamp) as t) as now
                      returning dv_slno", started, ended, status).Rows(0)(0).ToString()
    End Function

    Public Shared Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Using connection As New NpgsqlConnection(Database), command As New NpgsqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("p" & i, values(i))
            Next
            connection.Open()
            Dim table As New DataTable
            table.Load(command.ExecuteReader())
            Return table
        End Using
    End Function
End Class
