Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>A browser's use of the served page: sign in through the stand-in, load the page, Save as the UpdatePanel's async postback.</summary>
Public Class PageSession
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer})
    Private ReadOnly pageUrl As String
    ''' <summary>The page as last loaded.</summary>
    Public ReadOnly Html As String

    Public Sub New(ByVal visit As TestVisit, ByVal userCode As String)
        Dim baseUrl As String = Environment.GetEnvironmentVariable("PAGE_URL")
        Dim page As String = "/CareDesk/ERPendingStatMedication.aspx?VisitNo=" & visit.VisitNo & "&pt_no=" & TestVisit.PatientNo & "&DoCode=" & TestVisit.DoctorCode
        pageUrl = baseUrl & page
        Html = client.GetStringAsync(baseUrl & "/SignIn.ashx?UserCode=" & userCode & "&ReturnUrl=" & Uri.EscapeDataString(page)).Result
    End Sub

    ''' <summary>Posts the form as a browser does, with the given inputs changed, and returns the async answer.</summary>
    ''' <param name="changes">input names and values, in pairs</param>
    Public Function Save(ByVal ParamArray changes() As String) As String
        Dim fields As New Dictionary(Of String, String)
        For Each tag As Match In Regex.Matches(Html, "<input[^>]*>")
            Dim attributes = Regex.Matches(tag.Value, "(\w+)=""([^""]*)""").Cast(Of Match).ToDictionary(Function(m) m.Groups(1).Value, Function(m) WebUtility.HtmlDecode(m.Groups(2).Value))
            If attributes("type") = "hidden" OrElse attributes("type") = "text" Then
                fields(attributes("name")) = If(attributes.ContainsKey("value"), attributes("value"), "")
            End If
        Next
        For i = 0 To changes.Length - 1 Step 2
            fields(changes(i)) = changes(i + 1)
        Next
        fields("ScriptManager1") = "updPanel1|btSave"
        fields("__ASYNCPOST") = "true"
        fields("btSave") = "Save & Continue [Alt+S]"
        Dim request As New HttpRequestMessage(HttpMethod.Post, pageUrl) With {.Content = New FormUrlEncodedContent(fields)}
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Return client.SendAsync(request).Result.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>The rows of the list under the title, up to the end of its table.</summary>
    Public Shared Function List(ByVal html As String, ByVal title As String) As String
        Dim start As Integer = html.IndexOf(">" & title & "<")
        Return html.Substring(start, html.IndexOf("</table>", start) - start)
    End Function
End Class
