Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

' Uses the running site over HTTP as a browser does: a cookie jar of its own, and postbacks that send the
' form's hidden fields back with the one radio of the grid that is checked.
Public Class Browser
    Private Const Site As String = "http://127.0.0.1:8080/"
    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer})
    Private Url As String
    Public Page As String

    Public Sub Open(ByVal path As String)
        Receive(Client.GetAsync(Site & path).Result)
    End Sub

    ' Clicks the radio of the grid's row, which posts the page back. The radio checked before stays checked, as
    ' radios of different rows do in a browser, unless the clicked one's onclick unchecks the others.
    Public Sub Choose(ByVal row As Integer)
        Dim clicked As Match = Radios(row)
        Dim checked As New List(Of String) From {clicked.Groups(1).Value}
        If Not clicked.Groups(3).Success Then checked.Add(Radios(CheckedRow).Groups(1).Value)
        PostBack(clicked.Groups(1).Value, "", checked)
    End Sub

    Public Sub PageTo(ByVal number As Integer)
        PostBack("uxaccountdetailsGV", "Page$" & number, {Radios(CheckedRow).Groups(1).Value})
    End Sub

    ' The account numbers that the grid lists.
    Public Function Accounts() As String()
        Return (From m As Match In Regex.Matches(Page, "<td>([A-Z]{2}-\d{4})</td>") Select m.Groups(1).Value).ToArray
    End Function

    Public Function CheckedRow() As Integer
        Return Radios().FindIndex(Function(m) m.Groups(2).Success)
    End Function

    Public Function Text(ByVal id As String) As String
        Return Regex.Match(Page, "id=""" & id & """>([^<]*)<").Groups(1).Value
    End Function

    Private Function Radios() As List(Of Match)
        Return Regex.Matches(Page, "type=""radio"" name=""([^""]+)"" value=""uxselectrdo""( checked=""checked"")? onclick=""(checkonly\(this\);)?").Cast(Of Match).ToList
    End Function

    Private Sub PostBack(ByVal target As String, ByVal argument As String, ByVal checkedRadios As IEnumerable(Of String))
        Dim fields As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(Page, "type=""hidden"" name=""([^""]+)"" id=""[^""]*"" value=""([^""]*)""")
            fields(WebUtility.HtmlDecode(m.Groups(1).Value)) = WebUtility.HtmlDecode(m.Groups(2).Value)
        Next
        fields("__EVENTTARGET") = target
        fields("__EVENTARGUMENT") = argument
        For Each radio As String In checkedRadios
            fields(radio) = "uxselectrdo"
        Next
        Receive(Client.PostAsync(Url, New FormUrlEncodedContent(fields)).Result)
    End Sub

    Private Sub Receive(ByVal response As HttpResponseMessage)
        Url = response.RequestMessage.RequestUri.ToString
        Page = response.Content.ReadAsStringAsync.Result
    End Sub
End Class
