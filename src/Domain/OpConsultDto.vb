Namespace Cylaza.Mediware.CAS.Domain
    Public Class OpConsultDto
        ''' <summary>
        ''' 0 when GetOpConsultation finds no consultation.
        ''' </summary>
        Public Property OpnKey As Long
    End Class
End Namespace
