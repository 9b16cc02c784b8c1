Namespace Datamate.Mediware.CAS.Domain
    ''' <summary>What a nurse records for one ER infusion order.</summary>
    Public Class ERInfusionDto
        Public Property PT_NO As String
        Public Property OpnKey As Integer
        Public Property UserCode As String
        Public Property SlNo As Integer
        ''' <summary>
        ''' StartTime and EndTime are Dates, so unset means the Date default. SaveERGivenInfusion
        ''' skips an unset StartTime and stores an unset EndTime as NULL.
        ''' </summary>
        Public Property StartTime As Date
        Public Property EndTime As Date
        Public Property GivenBY As String
        Public Property CheckedBy As String
    End Class
End Namespace
