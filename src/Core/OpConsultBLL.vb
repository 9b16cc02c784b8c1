Imports Datamate.Mediware.CAS.Domain

Namespace Datamate.Mediware.CAS.Core
    Public Class OpConsultBLL
        ''' <summary>The consultation of the visit, patient and doctor; OpnKey 0 when there is none.</summary>
        ''' <param name="flag">the caller's flag ("N"); no rule of this page depends on it</param>
        Public Function GetOpConsultation(ByVal visitNo As String, ByVal patientNo As String, ByVal doctorCode As String, ByVal flag As String) As OpConsultDto
            Dim objOpConsultDto As New OpConsultDto
            Dim dt As DataTable = GetDataTable("SELECT opn_key FROM op_consultation WHERE visit_no = @VisitNo AND pt_no = @PatientNo AND do_code = @DoCode",
                                               "VisitNo", visitNo, "PatientNo", patientNo, "DoCode", doctorCode)
            If dt.Rows.Count > 0 Then
                objOpConsultDto.OpnKey = dt.Rows(0)("opn_key")
            End If
            Return objOpConsultDto
        End Function
    End Class
End Namespace
