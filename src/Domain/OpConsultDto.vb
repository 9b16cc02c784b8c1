Namespace Datamate.Mediware.CAS.Domain
    ''' <summary>An outpatient (here: ER) consultation, the visit of a patient to a doctor.</summary>
    Public Class OpConsultDto
        Public Property OpnKey As Integer
    End Class
End Namespace
