Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    Public Class AntenatalBLL
        ''' <summary>The patient's latest room booking with the husband's and her own details; no row when she has none.</summary>
        Public Function LoadOBStatus(ptNo As String) As DataTable
            Return GetDataTable("SELECT b.obc_slno, b.status, to_char(b.obd_bookeddt, 'DD/MM/YYYY') AS obd_bookeddt, d.doc_name, p.* " &
                "FROM ob_booking b JOIN patient p ON p.pt_no = b.pt_no JOIN doctor d ON d.do_code = b.do_code " &
                "WHERE b.pt_no = @p0 ORDER BY b.obc_slno DESC LIMIT 1", ptNo)
        End Function

        ''' <summary>Her request that is sent, not cancelled and not yet registered as a booking.</summary>
        Public Function GetVisitStatus(ptNo As String) As DataTable
            Return GetDataTable("SELECT r.vrq_slno, r.vrd_visitdate, r.do_code FROM visit_request r " &
                "WHERE r.pt_no = @p0 AND r.cancelled = 'N' AND NOT EXISTS (SELECT 1 FROM ob_booking b WHERE b.vrq_slno = r.vrq_slno) " &
                "ORDER BY r.vrq_slno DESC", ptNo)
        End Function

        ''' <summary>Her cancelled requests (RegCancel N) and cancelled bookings (RegCancel Y).</summary>
        Public Function GetCancelledRequests(ptNo As String) As DataTable
            Return GetDataTable("SELECT r.vrd_visitdate, CASE WHEN b.status IN ('H', 'R') THEN 'Y' ELSE 'N' END AS regcancel " &
                "FROM visit_request r LEFT JOIN ob_booking b ON b.vrq_slno = r.vrq_slno " &
                "WHERE r.pt_no = @p0 AND (r.cancelled = 'Y' OR b.status IN ('H', 'R')) ORDER BY r.vrd_visitdate", ptNo)
        End Function

        Public Function LoadAntenatalNotes(opnKey As Integer, a As String, b As String, fromDate As DateTime, toDate As DateTime, c As String) As DataTable
            Return GetDataTable("SELECT * FROM antenatal_notes WHERE opn_key = @p0", opnKey)
        End Function

        ''' <summary>Mode N stores a new request; E moves request dto.vrqSlno to the DTO's date and doctor.</summary>
        Public Function SaveOBBookingRequest(dto As OBBookingDTO, mode As String) As Boolean
            If mode = "E" Then
                Return Execute("UPDATE visit_request SET vrd_visitdate = @p0, do_code = @p1 WHERE vrq_slno = @p2",
                    dto.Reqtodate, dto.DoCode, CInt(dto.vrqSlno)) > 0
            End If
            Return Execute("INSERT INTO visit_request (pt_no, do_code, req_by_docode, remarks, vrd_visitdate, req_by_date, vsc_type, visit_no) " &
                "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                dto.PatientNo, dto.DoCode, dto.ReqBydocode, dto.Remarks, dto.Reqtodate, dto.ReqByDate, dto.VSCType, dto.VisitNo) > 0
        End Function

        ''' <summary>Cancels the booking for the patient's health (status H) with the reason.</summary>
        Public Function CancelRegistration(obcSlno As String, reason As String) As Boolean
            Return Execute("UPDATE ob_booking SET status = 'H', cancel_reason = @p1 WHERE obc_slno = @p0", CInt(obcSlno), reason) > 0
        End Function
    End Class
End Namespace
