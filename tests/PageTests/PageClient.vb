''' <summary>A browser's session on the running site: opens the page, signs in through the stand-in and posts the form back.</summary>
Public Class PageClient
    Public Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("BASE_URL"), "http://127.0.0.1:8080")
    Public ReadOnly Client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()}) With {.BaseAddress = New Uri(BaseUrl)}
    Public Html As String
    Public LastUri As Uri
    Private ReadOnly address As String

    ''' <summary>The page for the sample patient ptNo at her visit V…, opened by doctor D001 on 15/12/2026.</summary>
    Public Sub New(ptNo As String)
        address = "/EMR/OBBookingDetails.aspx?PT_No=" & ptNo & "&VisitNo=V" & ptNo.Substring(1) & "&DoCode=D001&VisitDate=15/12/2026"
    End Sub

    Public Shared Function SignedIn(ptNo As String) As PageClient
        Dim page As New PageClient(ptNo)
        page.Open()
        page.SignIn("doctor")
        Return page
    End Function

    Private Function Send(request As Task(Of HttpResponseMessage)) As String
        Dim response = request.Result
        LastUri = response.RequestMessage.RequestUri
        Html = response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    Public Function Open() As String
        Return Send(Client.GetAsync(address))
    End Function

    ''' <summary>Answers the sign-in form that the last response showed.</summary>
    Public Function SignIn(userName As String) As String
        Return Send(Client.PostAsync(LastUri.PathAndQuery, New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserName", userName}})))
    End Function

    ''' <summary>Posts the form back as the button named by target, with the page's inputs and the changed values.</summary>
    Public Function PostBack(target As String, changes As Dictionary(Of String, String)) As String
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input [^>]*>")
            Dim name = Regex.Match(input.Value, "name=""([^""]+)""")
            If name.Success AndAlso Not input.Value.Contains("type=""button""") Then fields(name.Groups(1).Value) = Value(input.Value)
        Next
        For Each change In changes
            fields(change.Key) = change.Value
        Next
        fields("__EVENTTARGET") = target
        Return Send(Client.PostAsync(address, New FormUrlEncodedContent(fields)))
    End Function

    Private Shared Function Value(tag As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(tag, "value=""([^""]*)""").Groups(1).Value)
    End Function

    ''' <summary>The value of the input, or the text of the element, with that id; Nothing when it is not rendered.</summary>
    Public Function Field(id As String) As String
        Dim input = Regex.Match(Html, "<input [^>]*id=""" & id & """[^>]*>")
        If input.Success Then Return Value(input.Value)
        Dim element = Regex.Match(Html, "id=""" & id & """[^>]*>([^<]*)")
        Return If(element.Success, WebUtility.HtmlDecode(element.Groups(1).Value).Trim(), Nothing)
    End Function
End Class
