Imports System.Configuration
Imports Npgsql

''' <summary>A visit of its own for each test, written straight into the page's database.</summary>
Public Class TestVisit
    ''' <summary>
    ''' "TV" plus 16 hex digits of a new Guid keeps each instance's visit apart.
    ''' </summary>
    Public ReadOnly VisitNo As String = "TV" & Guid.NewGuid().ToString("N").Substring(0, 16)
    Public Const PatientNo As String = "TP1", DoctorCode As String = "TDR"
    Public ReadOnly OpnKey As Integer
    ''' <summary>The orders' time: two hours ago, to the minute.</summary>
    Public Shared ReadOnly OrderTime As Date = Date.Now.Date.AddMinutes(Math.Floor((Date.Now - Date.Now.Date).TotalMinutes) - 120)

    ''' <summary>
    ''' ON CONFLICT DO NOTHING lets every instance insert the same users. RETURNING opn_key makes
    ''' Execute return the new consultation's key.
    ''' </summary>
    Public Sub New()
        Execute("INSERT INTO user_profile VALUES ('TDR', 'Dr. Test'), ('TNU1', 'Nurse One'), ('TNU2', 'Nurse Two') ON CONFLICT DO NOTHING")
        OpnKey = Execute("INSERT INTO op_consultation (visit_no, pt_no, do_code) VALUES (@v, 'TP1', 'TDR') RETURNING opn_key", "v", VisitNo)
    End Sub

    ''' <returns>the order's ItemSlno</returns>
    Public Function AddMedication(ByVal name As String, Optional ByVal givenBy As String = Nothing, Optional ByVal checkedBy As String = Nothing) As Integer
        ' Without givenBy, given_time and given_by stay NULL, so the order is pending. With it,
        ' the order is given 30 minutes after OrderTime. checkedBy is set independently.
        Return Execute("INSERT INTO er_stat_medication (opn_key, order_time, ordered_dr, medicine_name, dosage, uom, route, given_time, given_by, checked_by) " &
                       "VALUES (@o, @t, 'TDR', @n, '1', 'g', 'IV', @g, @by, @c) RETURNING item_slno",
                       "o", OpnKey, "t", OrderTime, "n", name, "g", If(givenBy Is Nothing, DBNull.Value, CObj(OrderTime.AddMinutes(30))),
                       "by", If(givenBy, DBNull.Value), "c", If(checkedBy, DBNull.Value))
    End Function

    ''' <returns>the order's Slno</returns>
    Public Function AddInfusion(ByVal name As String, Optional ByVal givenBy As String = Nothing, Optional ByVal checkedBy As String = Nothing) As Integer
        ' Given infusions start 30 minutes and end 90 minutes after OrderTime, so end is always
        ' after start.
        Return Execute("INSERT INTO er_infusion (opn_key, order_time, ordered_dr, fluid_name, qty, start_time, end_time, given_by, checked_by) " &
                       "VALUES (@o, @t, 'TDR', @n, '500 ml', @s, @e, @by, @c) RETURNING slno",
                       "o", OpnKey, "t", OrderTime, "n", name, "s", If(givenBy Is Nothing, DBNull.Value, CObj(OrderTime.AddMinutes(30))),
                       "e", If(givenBy Is Nothing, DBNull.Value, CObj(OrderTime.AddMinutes(90))),
                       "by", If(givenBy, DBNull.Value), "c", If(checkedBy, DBNull.Value))
    End Function

    ''' <summary>How many of the visit's orders have a nurse's record (a given or start time, or a reviewer).</summary>
    Public Function RecordedCount() As Long
        ' This counts a checked_by of '' as recorded, whereas the pending lists treat '' as
        ' unreviewed.
        Return Execute("SELECT (SELECT count(*) FROM er_stat_medication WHERE opn_key = @o AND (given_time IS NOT NULL OR checked_by IS NOT NULL)) + " &
                       "(SELECT count(*) FROM er_infusion WHERE opn_key = @o AND (start_time IS NOT NULL OR checked_by IS NOT NULL))", "o", OpnKey)
    End Function

    ''' <summary>
    ''' Values go in unchanged, with no Nothing-to-NULL step, so callers pass DBNull.Value for NULL.
    ''' The first column of the first row is returned.
    ''' </summary>
    Public Shared Function Execute(ByVal sql As String, ByVal ParamArray nameValues() As Object) As Object
        Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            con.Open()
            Using cmd As New NpgsqlCommand(sql, con)
                For i = 0 To nameValues.Length - 1 Step 2
                    cmd.Parameters.AddWithValue(nameValues(i), nameValues(i + 1))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Class
