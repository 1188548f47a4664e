Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Web
Imports Npgsql

''' <summary>
''' The started site (scripts/start.sh) seen as a browser sees it, and its database.
''' </summary>
Public Class Site
    Public Const Root As String = "http://127.0.0.1:8080"
    Public Const Connection As String = "Host=127.0.0.1;Port=5432;Database=caredesk;Username=caredesk;Password=caredesk"

    Public ReadOnly Client As HttpClient
    Public Html As String = ""

    ''' <summary>Signs in through the sign-in stand-in.</summary>
    Public Sub New(ByVal userCode As String, ByVal userName As String, ByVal hoCode As String)
        Client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False})
        Client.GetAsync(Root & "/SignIn.ashx?UserCode=" & userCode & "&username=" & HttpUtility.UrlEncode(userName) & "&hocode=" & hoCode & "&ReturnUrl=%2F").Wait()
    End Sub

    Public Function Open(ByVal pathAndQuery As String) As String
        Html = Client.GetStringAsync(Root & pathAndQuery).Result
        Return Html
    End Function

    ''' <summary>Posts the page's form back as a browser would, with the values changed.</summary>
    Public Function Post(ByVal pathAndQuery As String, ByVal changes As Dictionary(Of String, String), Optional ByVal asyncPanel As String = Nothing) As String
        Dim fields As Dictionary(Of String, String) = FormFields(Html)
        For Each change In changes
            If change.Value Is Nothing Then fields.Remove(change.Key) Else fields(change.Key) = change.Value
        Next
        If asyncPanel IsNot Nothing Then
            ' A partial postback, as the page's ScriptManager sends it from the browser.
            fields("ScriptManager1") = asyncPanel & "|" & changes.Keys.Last().Replace(".y", "")
            fields("__ASYNCPOST") = "true"
        End If
        Dim request As New HttpRequestMessage(HttpMethod.Post, Root & pathAndQuery) With {.Content = New FormUrlEncodedContent(fields)}
        If asyncPanel IsNot Nothing Then request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Dim response = Client.SendAsync(request).Result
        Html = response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    ''' <summary>The fields that a browser posts: enabled inputs, checked boxes, chosen options, text areas.</summary>
    Public Shared Function FormFields(ByVal html As String) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(html, "<input\b[^>]*>", RegexOptions.IgnoreCase)
            Dim name As String = Attribute(input.Value, "name"), type As String = If(Attribute(input.Value, "type"), "text").ToLower()
            If name Is Nothing OrElse input.Value.Contains("disabled=") OrElse type = "submit" OrElse type = "image" Then Continue For
            If (type = "radio" OrElse type = "checkbox") AndAlso Not input.Value.Contains("checked") Then Continue For
            fields(name) = If(Attribute(input.Value, "value"), If(type = "checkbox", "on", ""))
        Next
        For Each area As Match In Regex.Matches(html, "<textarea\b([^>]*)>(.*?)</textarea>", RegexOptions.Singleline)
            fields(Attribute(area.Groups(1).Value, "name")) = HttpUtility.HtmlDecode(Regex.Replace(area.Groups(2).Value, "^\r?\n", ""))
        Next
        For Each sel As Match In Regex.Matches(html, "<select\b([^>]*)>(.*?)</select>", RegexOptions.Singleline)
            Dim options = Regex.Matches(sel.Groups(2).Value, "<option\b[^>]*>")
            If options.Count = 0 Then Continue For
            Dim chosen = options.Cast(Of Match).FirstOrDefault(Function(o) o.Value.Contains("selected"))
            fields(Attribute(sel.Groups(1).Value, "name")) = Attribute(If(chosen, options(0)).Value, "value")
        Next
        Return fields
    End Function

    Public Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim m As Match = Regex.Match(tag, "\s" & name & "\s*=\s*(?:""([^""]*)""|'([^']*)')", RegexOptions.IgnoreCase)
        Return If(m.Success, HttpUtility.HtmlDecode(m.Groups(1).Value & m.Groups(2).Value), Nothing)
    End Function

    ''' <summary>The value of the input with that id in the page last opened.</summary>
    Public Function Value(ByVal id As String) As String
        Dim m As Match = Regex.Match(Html, "<input\b[^>]*\sid=""" & id & """[^>]*>")
        Return If(m.Success, Attribute(m.Value, "value"), Nothing)
    End Function

    ''' <summary>The names of the inputs whose name ends with the text, in page order.</summary>
    Public Function Names(ByVal nameEnd As String) As List(Of String)
        Return Regex.Matches(Html, "<(?:input|textarea|select)\b[^>]*\sname=""[^""]*" & Regex.Escape(nameEnd) & """[^>]*>").Cast(Of Match).Select(Function(m) Attribute(m.Value, "name")).ToList()
    End Function

    ''' <summary>The values of the inputs whose name ends with the text, in page order.</summary>
    Public Function Values(ByVal nameEnd As String) As List(Of String)
        Return Regex.Matches(Html, "<input\b[^>]*\sname=""[^""]*" & Regex.Escape(nameEnd) & """[^>]*>").Cast(Of Match).Select(Function(m) Attribute(m.Value, "value")).ToList()
    End Function

    ''' <summary>The fields and values given, in pairs, with a click on the image button named last.</summary>
    Public Shared Function Posted(ByVal ParamArray pairs As String()) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        For i As Integer = 0 To pairs.Length - 2 Step 2
            d(pairs(i)) = pairs(i + 1)
        Next
        If pairs.Length Mod 2 = 1 Then
            d(pairs(pairs.Length - 1) & ".x") = "5"
            d(pairs(pairs.Length - 1) & ".y") = "5"
        End If
        Return d
    End Function

    ''' <summary>The text of the last ShowError that the page's scripts call.</summary>
    Public Function Warning() As String
        Dim m As MatchCollection = Regex.Matches(Html, "ShowError\('\w+','([^']*)'\)")
        Return If(m.Count = 0, "", m(m.Count - 1).Groups(1).Value.Trim())
    End Function

    Public Shared Function Sql(ByVal text As String, ByVal ParamArray args As Object()) As Object
        Using conn As New NpgsqlConnection(Connection)
            conn.Open()
            Using cmd As New NpgsqlCommand(text, conn)
                For i As Integer = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, If(args(i), DBNull.Value))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A patient of its own with an ER visit today, a doctor, a nurse user and the hospital's care
    ''' desk settings; answers the page's address for the visit.
    ''' </summary>
    Public Shared Function NewVisit(ByVal id As String, Optional ByVal painScale As String = "U", Optional ByVal blockEdit As Boolean = False, Optional ByVal loadHistory As String = "N") As String
        Sql("INSERT INTO patients VALUES (@p0, 'Patient ' || @p0)", id)
        Sql("INSERT INTO visits VALUES (@p0, '1', date_trunc('day', now()), @p0, 'OP-' || @p0)", id)
        Sql("INSERT INTO doctors VALUES (@p0, 'Dr ' || @p0, 'ER')", id)
        Sql("INSERT INTO users VALUES (@p0, 'Nurse ' || @p0)", id)
        Sql("INSERT INTO caredesk_settings VALUES (@p0, @p1, @p2)", id, painScale, blockEdit)
        Sql("INSERT INTO doctor_settings VALUES (@p0, @p1)", id, loadHistory)
        Return "/CareDesk/ERNursesAssessment.aspx?Pt_No=" & id & "&VisitDate=" & Date.Today.ToString("dd'%2F'MM'%2F'yyyy") & "&VisitNo=1&DoCode=" & id
    End Function

    Public Shared Function NewId() As String
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function
End Class
