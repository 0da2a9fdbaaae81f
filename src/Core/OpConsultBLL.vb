Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    Public Class OpConsultBLL
        ''' <summary>The doctor's outpatient consultation of that visit; OpnKey 0 when there is none.</summary>
        Public Function GetOpConsultation(visitNo As String, ptNo As String, doCode As String, flag As String) As OpConsultDto
            ' OpnKey starts at 0, so a visit with no matching consultation returns 0.
            Dim dto As New OpConsultDto
            Dim dt As DataTable = GetDataTable("SELECT opn_key FROM op_consultation WHERE visit_no = @p0 AND pt_no = @p1 AND do_code = @p2",
                visitNo, ptNo, doCode)
            ' When several rows match, only the first one the database returns is used.
            If dt.Rows.Count > 0 Then dto.OpnKey = dt.Rows(0)("opn_key")
            Return dto
        End Function
    End Class
End Namespace
