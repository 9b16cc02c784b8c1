Namespace Datamate.Mediware.CAS.Domain
    ''' <summary>What a nurse records for one ER STAT medication order.</summary>
    Public Class ERMedicationDto
        Public Property PatientNo As String
        Public Property OpnKey As Integer
        Public Property USCode As String
        Public Property SlNo As Integer
        Public Property GivenTime As Date
        Public Property GivenBY As String
        Public Property CheckedBy As String
    End Class
End Namespace
