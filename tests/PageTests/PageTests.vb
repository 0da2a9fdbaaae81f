Public Class SessionTests
    <Fact>
    Public Sub SendsABrowserWithoutSessionToSignInAndBack()
        ' Built without SignedIn, so the first request carries no session. CheckSession redirects
        ' to /SignIn.ashx, and HttpClient follows the redirect.
        Dim page As New PageClient("P1007")
        page.Open()
        Assert.Equal("/SignIn.ashx", page.LastUri.AbsolutePath)
        Assert.Contains("name=""UserName""", page.Html)
        ' The handler stores the name and redirects to ReturnUrl. The cookie container keeps the
        ' session cookie, so the page itself now renders.
        page.SignIn("doctor")
        Assert.Equal("/EMR/OBBookingDetails.aspx", page.LastUri.AbsolutePath)
        Assert.NotNull(page.Field("lblMsg"))
    End Sub
End Class

Public Class StringResourceTests
    <Fact>
    Public Sub RendersTheMarkupFromTheResource()
        Dim page = PageClient.SignedIn("P1001")
        Assert.Contains("<td class=""td1 PR20"">Blood group : Husband", page.Html)
        Assert.Equal(5, Regex.Matches(page.Html, "<td class=""td1 PR20"">Wife").Count)
        ' D001 is the DoCode in PageClient's address.
        Assert.Contains("var viewStatus = 'D001';", page.Html)
    End Sub
End Class

Public Class ViewTests
    <Theory>
    <InlineData("P1001", "Room booking completed", True)>
    <InlineData("P1002", "Room booking cancelled due to patient health problem.", False)>
    <InlineData("P1003", "Room booking cancelled due to patient request", False)>
    <InlineData("P1004", "Patient is admitted", False)>
    Public Sub ShowsTheBookingStatus(ptNo As String, message As String, cancelShown As Boolean)
        ' Each row pairs a patient with the expected status and with whether the cancel section
        ' appears. Among these rows only P1001's completed booking shows it.
        Dim page = PageClient.SignedIn(ptNo)
        Assert.Equal(message, page.Field("lblMsg"))
        Assert.NotNull(page.Field("divPatDetail"))
        ' Field returns Nothing for an id not rendered, so this tests whether divCancel exists at
        ' all.
        Assert.Equal(cancelShown, page.Field("divCancel") IsNot Nothing)
        Assert.Null(page.Field("divRequest"))
    End Sub

    <Fact>
    Public Sub ShowsTheHusbandsAndWifesDetails()
        Dim page = PageClient.SignedIn("P1001")
        Assert.Equal("O+", page.Field("lblHBloodGroup"))
        Assert.Equal("B+", page.Field("lblWBloodGroup"))
        Assert.Equal("28", page.Field("lblHAge"))
        ' The label texts keep the page's leading colon and two spaces, so the expected values
        ' include them.
        Assert.Equal(":  9800000001,9810000001", page.Field("lblMobNo"))
        Assert.Equal(":  02/12/2026", page.Field("lblBookeddate"))
        Assert.Equal(":  Dr. Ravi Kumar", page.Field("lblReferedto"))
    End Sub

    <Fact>
    Public Sub ShowsABookingWhoseHusbandsDetailsAreNotRecorded()
        Dim page = PageClient.SignedIn("P1010")
        ' An empty string rather than Nothing: the label renders, but with no text when the
        ' husband's details are not recorded.
        Assert.Equal("", page.Field("lblHBloodGroup"))
        Assert.Equal("23", page.Field("lblWAge"))
        Assert.Equal(":  Dr. Asha Menon", page.Field("lblReferedto"))
    End Sub

    <Fact>
    Public Sub ShowsAPendingRequestWithItsDateAndDoctor()
        Dim page = PageClient.SignedIn("P1005")
        Assert.Equal("Request is sent, but registration is pending", page.Field("lblMsg"))
        ' The pending request's date, not the visit date 15/12/2026 from the address.
        Assert.Equal("28/12/2026", page.Field("txtReqdate"))
        Assert.Equal("Dr. Ravi Kumar", page.Field("txtDoctor"))
        Assert.Null(page.Field("divPatDetail"))
    End Sub

    <Fact>
    Public Sub OffersTheVisitDateWhenNoRequestIsSent()
        Dim page = PageClient.SignedIn("P1007")
        Assert.Equal("Request is not sent yet", page.Field("lblMsg"))
        ' With no request, the date box falls back to the address's VisitDate.
        Assert.Equal("15/12/2026", page.Field("txtReqdate"))
        Assert.Null(page.Field("divCancelled"))
    End Sub

    <Fact>
    Public Sub ListsCancelledRequestsAndBookings()
        ' Each pattern ties the date cell to the text of the next cell. P1001 has a cancelled
        ' request, and P1002 a booking cancelled with status H.
        Assert.Matches("20/11/2026</td>\s*<td[^>]*>Room booking request is cancelled<", PageClient.SignedIn("P1001").Html)
        Assert.Matches("10/12/2026</td>\s*<td[^>]*>Room booking is cancelled<", PageClient.SignedIn("P1002").Html)
    End Sub
End Class

Public Class SendRequestTests
    <Theory>
    <InlineData("P1007", "20/12/2026", "D002", "Antenatal data must be saved, Before request is sent")>
    <InlineData("P1006", "01/12/2026", "D002", "Request cannot be sent to old date.")>
    <InlineData("P1006", "20/12/2026", "", "Referred to cannot be blank.")>
    Public Sub RefusesARequest(ptNo As String, requestDate As String, docCode As String, warning As String)
        Dim page = PageClient.SignedIn(ptNo)
        ' The changes override the inputs scraped from the last response. The cases are: P1007
        ' without saved antenatal data, a date of 01/12/2026, and an empty doctor code.
        page.PostBack("btnSendRequest", New Dictionary(Of String, String) From {{"txtReqdate", requestDate}, {"hidDocCode", docCode}})
        Assert.Contains("ShowError('Warning','" & warning & "')", page.Html)
    End Sub

    <Fact>
    Public Sub SavesANewRequest()
        Dim page = PageClient.SignedIn("P1006")
        page.PostBack("btnSendRequest", New Dictionary(Of String, String) From {{"txtReqdate", "20/12/2026"}, {"hidDocCode", "D003"}})
        Assert.Contains("ShowError('Info','Request sent successfully')", page.Html)
        ' Reopening shows the request as pending, with D003's name as the doctor lookup lists it.
        page.Open()
        Assert.Equal("Request is sent, but registration is pending", page.Field("lblMsg"))
        Assert.Equal("20/12/2026", page.Field("txtReqdate"))
        Assert.Equal("Dr. Leela Thomas", page.Field("txtDoctor"))
    End Sub

    <Fact>
    Public Sub AsksThenUpdatesAPendingRequest()
        Dim page = PageClient.SignedIn("P1009")
        ' P1009 already has a request on 28/12/2026, so the first post only asks to confirm.
        page.PostBack("btnSendRequest", New Dictionary(Of String, String) From {{"txtReqdate", "30/12/2026"}, {"hidDocCode", "D002"}})
        Assert.Contains("Request is already sent on 28/12/2026, Do you want to update?", page.Html)
        Assert.Contains("ShowDialog();", page.Html)
        ' The confirmation page's inputs still hold 30/12/2026 and D002. Setting hidSaveFlag to E
        ' updates the existing request instead of adding one.
        page.PostBack("btnSendRequest", New Dictionary(Of String, String) From {{"hidSaveFlag", "E"}})
        Assert.Contains("ShowError('Info','Data updated successfully')", page.Html)
        page.Open()
        Assert.Equal("30/12/2026", page.Field("txtReqdate"))
    End Sub
End Class

Public Class CancelTests
    <Fact>
    Public Sub RefusesAnEmptyReason()
        Dim page = PageClient.SignedIn("P1008")
        ' An empty reason only warns, and no cancellation is stored.
        page.PostBack("btncancelRequest", New Dictionary(Of String, String) From {{"txtCancelReason", ""}})
        Assert.Contains("ShowError('Warning','Reason cannot be empty.')", page.Html)
    End Sub

    <Fact>
    Public Sub CancelsTheBookingForThePatientsHealth()
        Dim page = PageClient.SignedIn("P1008")
        page.PostBack("btncancelRequest", New Dictionary(Of String, String) From {{"txtCancelReason", "Unwell"}})
        ' The Info text must match the page's script exactly, letter for letter, and it differs
        ' from the lblMsg wording.
        Assert.Contains("ShowError('Info','Room booking cancelled due to patinet health problem.')", page.Html)
        Assert.Equal("Room booking cancelled due to patient health problem.", page.Field("lblMsg"))
        ' After CancelRegistration sets status H, the cancel section is gone and the booking is
        ' listed among the cancelled ones.
        Assert.Null(page.Field("divCancel"))
        Assert.Contains("Room booking is cancelled", page.Html)
    End Sub
End Class

Public Class DoctorLookupTests
    <Fact>
    Public Sub ListsTheDoctorsWithTheirCodes()
        Dim page As New PageClient("P1006")
        ' Calls the GetDoctors page method directly as JSON, without signing in. ASP.NET wraps the
        ' result in "d", and the doctors come sorted by name.
        Dim json = page.Client.PostAsync("/EMR/OBBookingDetails.aspx/GetDoctors", New StringContent("{}", Text.Encoding.UTF8, "application/json")).Result.Content.ReadAsStringAsync().Result
        Assert.Equal("{""d"":[{""label"":""Dr. Asha Menon"",""code"":""D001""},{""label"":""Dr. Leela Thomas"",""code"":""D003""},{""label"":""Dr. Ravi Kumar"",""code"":""D002""}]}", json)
    End Sub
End Class
