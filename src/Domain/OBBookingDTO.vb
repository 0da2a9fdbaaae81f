Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Filled for SaveOBBookingRequest. Mode E reads only Reqtodate, DoCode and vrqSlno, and
    ''' vrqSlno goes through CInt, so it must hold a number then.
    ''' </summary>
    Public Class OBBookingDTO
        Public Property PatientNo As String
        Public Property DoCode As String
        Public Property ReqBydocode As String
        Public Property Remarks As String
        Public Property Reqtodate As DateTime
        Public Property ReqByDate As DateTime
        Public Property VSCType As String
        Public Property vrqSlno As String
        Public Property VisitNo As String
    End Class
End Namespace
