Namespace Datamate.Mediware.CAS.Core
    Public Class UserProfileBLL
        ''' <summary>The user profiles (aliased A) that fit the caller's condition, with their UserName.</summary>
        Public Function GetDatatable(ByVal whereClause As String) As DataTable
            Return DataAccess.GetDataTable("SELECT A.us_code AS ""US_CODE"", A.us_name AS ""UserName"" FROM user_profile A WHERE " & whereClause)
        End Function
    End Class
End Namespace
