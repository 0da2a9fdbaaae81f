Namespace Cylaza.Mediware.CAS.Core
    Public Class DoctorBLL
        ''' <summary>The doctors (table alias A), filtered by the caller's SQL criteria when given: do_code, DocName.</summary>
        Public Function GetDatatable(criteria As String, a As String, b As String, c As String) As DataTable
            Return DataAccess.GetDataTable("SELECT A.do_code, A.doc_name AS DocName FROM doctor A" &
                If(criteria = "", "", " WHERE " & criteria) & " ORDER BY A.doc_name")
        End Function
    End Class
End Namespace
