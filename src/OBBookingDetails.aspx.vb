Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Web
Imports System.Web.UI

Partial Class EMR_OBBookingDetails
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Session check and status loading run only on the first GET, while the date picker script is
    ''' registered on every request, postbacks included, so the picker is set up again after each
    ''' round trip.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            Dim genSession As New GenFunction
            genSession.CheckSession()
            LoadOBStatus()
        End If
        RunScript("setDatePicker();")
    End Sub
    ''' <summary>
    ''' Chooses between two views for the patient given by the PT_No query value. If an OB booking
    ''' row exists, it fills the details panel and shows a status message; otherwise it looks for a
    ''' pending visit request and fills the request panel. In both cases it then loads the
    ''' cancelled-booking history.
    ''' </summary>
    Public Sub LoadOBStatus()
        Dim _AntenatalBLL As New AntenatalBLL
        Dim gfunction As New GenFunction
        Dim dt As New DataTable
        Dim dtRequest As New DataTable
        Dim _DoctorBLL As New DoctorBLL
        Try
            dt = _AntenatalBLL.LoadOBStatus(Request("PT_No"))
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                Dim dr As DataRow

                ' Only the first row is used. Status codes H, R and A get their own messages, and
                ' a null or any other code falls through to "completed".
                dr = dt.Rows(0)
                ' Holds the booking serial number across postbacks so that
                ' btncancelRequest_ServerClick can pass it to CancelRegistration.
                hidOBCSlno.Value = dt.Rows(0)("OBC_SLNO")
                If (Not IsDBNull(dr("status"))) AndAlso dr("status") = "H" Then
                    lblMsg.InnerText = "Room booking cancelled due to patient health problem."
                    ' Only the H branch and the fallback branch set divCancel; for R and A it
                    ' keeps whatever visibility it already had.
                    divCancel.Visible = False
                ElseIf (Not IsDBNull(dr("status"))) AndAlso dr("status") = "R" Then
                    lblMsg.InnerText = "Room booking cancelled due to patient request"
                ElseIf (Not IsDBNull(dr("status"))) AndAlso dr("status") = "A" Then
                    lblMsg.InnerText = "Patient is admitted"
                Else
                    lblMsg.InnerText = "Room booking completed"
                    divCancel.Visible = True
                End If
                ' SP-prefixed columns fill the husband's labels and PAT-prefixed columns fill the
                ' wife's labels.
                lblHBloodGroup.InnerText = dr("SPBG").ToString
                lblWBloodGroup.InnerText = dr("PATBG").ToString
                lblHRHStatus.InnerText = dr("SPRH").ToString
                lblWRHStatus.InnerText = dr("PATRH").ToString
                lblHAge.InnerText = dr("SPMAGE").ToString
                lblWAge.InnerText = dr("PATMAGE").ToString
                lblReligion.InnerText = ":  " & dr("RLC_DESC")
                lblHusEducation.InnerText = ":  " & dr("SPQUALI")
                lblWifeeducation.InnerText = ":  " & dr("PATQUALI")
                lblHOccupation.InnerText = ":  " & dr("SPOCCU")
                lblWOccupation.InnerText = ":  " & dr("PATOCCU")
                lblMobNo.InnerText = ":  " & dr("MOB") & "," & dr("SPMOB") & ""
                lbltelNo.InnerText = ":  " & dr("LPHONE")
                lblBookeddate.InnerText = ":  " & dr("OBD_BOOKEDDT")
                lblReferedto.InnerText = ":  " & dr("DOC_NAME")
                divPatDetail.Visible = True
                divRequest.Visible = False
            Else
                ' No booking exists, so check whether a visit request has already been sent for
                ' this patient.
                dtRequest = _AntenatalBLL.GetVisitStatus(Request("PT_No"))
                If dtRequest IsNot Nothing AndAlso dtRequest.Rows.Count > 0 Then
                    lblMsg.InnerText = "Request is sent, but registration is pending"
                    ' The date is written as dd/MM/yyyy, which is the same format
                    ' btnSendRequest_ServerClick and SaveORUpdate parse back from txtReqdate.
                    txtReqdate.Value = gfunction.GetDateString(dtRequest.Rows(0)("vrd_visitdate"), "dd/MM/yyyy")
                    ' This doctor code survives the postback: btnSendRequest_ServerClick refuses
                    ' to send while it is blank, and SaveORUpdate stores it as DoCode.
                    hidDocCode.Value = dtRequest.Rows(0)("do_code")
                    ' Single quotes are doubled before the code is embedded in the criteria text,
                    ' so a code like O'N becomes O''N.
                    Dim CRITERIA As String = "A.do_code= '" & dtRequest.Rows(0)("do_code").ToString().Replace("'", "''") & "'"
                    Dim dtDoc As DataTable = _DoctorBLL.GetDatatable(CRITERIA, "", "", "")

                    If dtDoc IsNot Nothing AndAlso dtDoc.Rows.Count > 0 Then
                        txtDoctor.Value = dtDoc.Rows(0)("DocName").ToString
                    End If
                Else
                    ' With no request on file, the request date defaults to the visit date passed
                    ' in the query string.
                    txtReqdate.Value = Request("VisitDate")
                    lblMsg.InnerText = "Request is not sent yet"
                End If

                divPatDetail.Visible = False
                divCancel.Visible = False
                divRequest.Visible = True
            End If
            'CANCELLED HISTORY
            dt.Clear()
            ' The history is loaded whichever branch ran above. divCancelled is only ever made
            ' visible here, never hidden.
            dt = _AntenatalBLL.GetCancelledRequests(Request("pt_no"))
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                rptrcancelled.DataSource = dt
                rptrcancelled.DataBind()
                divCancelled.Visible = True
            End If
        Catch ex As Exception
            ' Failures are logged with the method name and raw URL but not shown to the user, so
            ' the page renders with whatever was set before the exception.
            gfunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>The doctor lookup's list: every doctor's name (label) and code.</summary>
    <System.Web.Services.WebMethod()>
    Public Shared Function GetDoctors() As Object
        ' As a shared WebMethod, this can be called from page script without a postback or any
        ' page state; it returns one anonymous label/code object per doctor row.
        Dim doctors As New List(Of Object)
        For Each dr As DataRow In New DoctorBLL().GetDatatable("", "", "", "").Rows
            doctors.Add(New With {.label = dr("DocName").ToString, .code = dr("do_code").ToString})
        Next
        Return doctors
    End Function
    ''' <summary>
    ''' Registers a client script block through ScriptManager. The key combines a second-resolution
    ''' timestamp with an Rnd fraction, so several calls within one request get distinct keys
    ''' instead of being dropped as duplicates. addScriptTag wraps the script in a jQuery
    ''' document-ready handler, and the final True makes ScriptManager add the script tags.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)

        If addScriptTag Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), System.DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub
    ''' <summary>
    ''' When hidSaveFlag is "N", the request must pass these checks in order: saved antenatal notes
    ''' exist, the request date is not before the visit date, and a doctor is chosen. If a request
    ''' already exists, the user is asked to confirm instead of saving. Any other flag value saves
    ''' in edit mode "E".
    ''' </summary>
    Protected Sub btnSendRequest_ServerClick(sender As Object, e As System.EventArgs) Handles btnSendRequest.ServerClick
        Dim _AntenatalBLL As New AntenatalBLL
        Dim dtRequest As New DataTable
        Dim gFunction As New GenFunction
        Dim _OpconsultBLL As New OpConsultBLL
        Dim opConsultDTO As New OpConsultDto
        Try
            If hidSaveFlag.Value = "N" Then

                ' The consultation is found from the VisitNo, pt_no and DoCode query values; an
                ' OpnKey of zero or less means no consultation was saved.
                opConsultDTO = _OpconsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                If opConsultDTO.OpnKey > 0 Then
                    dtRequest = _AntenatalBLL.LoadAntenatalNotes(CInt(opConsultDTO.OpnKey), "", "", DateTime.MinValue, DateTime.MinValue, "")
                    ' The empty Then branch means rows are present and processing continues; no
                    ' rows means the notes were never saved.
                    If dtRequest IsNot Nothing AndAlso dtRequest.Rows.Count > 0 Then
                    Else
                        RunScript("ShowError('Warning','Antenatal data must be saved, Before request is sent');", False)
                        RunScript("setDatePicker();", False)
                        Exit Sub
                    End If
                Else
                    RunScript("ShowError('Warning','Antenatal data must be saved, Before request is sent');", False)
                    RunScript("setDatePicker();", False)
                    Exit Sub
                End If

                Dim vdate As String = Request("VisitDate")
                Dim tDate As DateTime
                Dim rqDate As DateTime
                ' Both dates are parsed as dd/MM/yyyy. Only a strictly earlier request date is
                ' rejected; the same day passes.
                gFunction.ConvertToDate(vdate, tDate, "dd/MM/yyyy")
                gFunction.ConvertToDate(txtReqdate.Value, rqDate, "dd/MM/yyyy")
                If rqDate < tDate Then
                    RunScript("ShowError('Warning','Request cannot be sent to old date.');", False)
                    RunScript("setDatePicker();", False)
                    txtReqdate.Focus()
                    Exit Sub
                End If
                If hidDocCode.Value = "" Then
                    RunScript("ShowError('Warning','Referred to cannot be blank.');", False)
                    RunScript("setDatePicker();", False)
                    txtDoctor.Focus()
                    Exit Sub
                End If

                dtRequest = _AntenatalBLL.GetVisitStatus(Request("PT_No"))
                If dtRequest IsNot Nothing AndAlso dtRequest.Rows.Count > 0 Then
                    ' Keeps the existing request's serial number so that a later edit-mode save
                    ' targets that request.
                    hidVRQSlno.Value = dtRequest.Rows(0)("VRQ_SLNO")
                    Dim strMsg = "Request is already sent on " & gFunction.GetDateString(dtRequest.Rows(0)("VRD_VISITDATE"), "dd/MM/yyyy") & ", Do you want to update?"
                    ' The message is placed into the confirmation element and the dialog is
                    ' opened; nothing is saved on this path.
                    RunScript("$('#divconfirmation').text('" & strMsg & "');", False)
                    RunScript("ShowDialog();", False)
                    Exit Sub
                Else
                    SaveORUpdate("N")
                End If
            Else
                SaveORUpdate("E")
            End If
            ' Paths that exit early register setDatePicker themselves, so this line covers only
            ' the paths that reach the end.
            RunScript("setDatePicker();", False)
        Catch ex As Exception
            gFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the booking request from query values and form fields, then saves it. Mode "N"
    ''' creates a new request and reloads the page status; "E" updates the request identified by
    ''' hidVRQSlno.
    ''' </summary>
    Public Sub SaveORUpdate(Mode As String)
        Dim gFunction As New GenFunction
        Dim _AntenatalBLL As New AntenatalBLL
        Dim objOBBookingDTO As New OBBookingDTO
        Try
            objOBBookingDTO.PatientNo = Request("pt_no")
            objOBBookingDTO.DoCode = hidDocCode.Value.Trim
            ' A missing Docode or VisitNo query value makes ToString throw; the Catch then logs it
            ' and shows the failure message.
            objOBBookingDTO.ReqBydocode = Request("Docode").ToString.Trim
            objOBBookingDTO.Remarks = "Direct Request From Antenatal Screen"
            ' The request date comes from the form, while the requested-by date comes from the
            ' VisitDate query value; both use dd/MM/yyyy.
            gFunction.ConvertToDate(txtReqdate.Value, objOBBookingDTO.Reqtodate, "dd/MM/yyyy")
            gFunction.ConvertToDate(Request("VisitDate"), objOBBookingDTO.ReqByDate, "dd/MM/yyyy")
            objOBBookingDTO.VSCType = "P"
            objOBBookingDTO.vrqSlno = hidVRQSlno.Value
            objOBBookingDTO.VisitNo = Request("VisitNo").ToString.Trim
            If _AntenatalBLL.SaveOBBookingRequest(objOBBookingDTO, Mode) = True Then
                If Mode = "E" Then
                    RunScript("ShowError('Info','Data updated successfully');", False)
                Else
                    RunScript("ShowError('Info','Request sent successfully');", False)
                    lblMsg.InnerText = "Request is sent, but room booking is pending "
                    LoadOBStatus()
                End If
            Else
                RunScript("ShowError('Error','Failed to Save/Update  room booking');", False)
            End If
        Catch ex As Exception
            gFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Save/Update  room booking');", False)
        End Try
    End Sub

    ''' <summary>
    ''' A non-empty reason is required. The booking cancelled is the one whose serial number
    ''' LoadOBStatus last stored in hidOBCSlno.
    ''' </summary>
    Protected Sub btncancelRequest_ServerClick(sender As Object, e As System.EventArgs) Handles btncancelRequest.ServerClick
        Dim gFunction As New GenFunction
        Dim _AntenatalBLL As New AntenatalBLL
        Try
            If txtCancelReason.Value = "" Then
                RunScript("ShowError('Warning','Reason cannot be empty.')", False)
                Exit Sub

            End If
            If _AntenatalBLL.CancelRegistration(hidOBCSlno.Value, txtCancelReason.Value) = True Then
                RunScript("ShowError('Info','Room booking cancelled due to patinet health problem.');", False)
                ' The reload refreshes the message and the history. divCancel is hidden afterwards
                ' because the reload's fallback branch can make it visible again.
                LoadOBStatus()
                divCancel.Visible = False
            Else
                RunScript("ShowError('Error','Failed to cancel room booking');", False)
            End If
        Catch ex As Exception
            gFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
