Imports Datamate.Mediware.CAS.Domain

Namespace Datamate.Mediware.CAS.Core
    ''' <summary>
    ''' Reads and updates one consultation's ER STAT medication and infusion orders. The two load
    ''' methods return the rows for the page's pending and given lists. The two save methods record
    ''' what nurses entered and commit each list's updates together.
    ''' </summary>
    Public Class PrescriptionBLL
        ''' <summary>The consultation's ER STAT medication orders: pendingFlag "Y" those not yet reviewed, "N" those given.</summary>
        ''' <param name="opnKey">the consultation's key; "" lists nothing</param>
        Public Function LoadGivenERSTATMedication(ByVal opnKey As String, ByVal pendingFlag As String, ByVal patientNo As String, ByVal visitNo As String) As DataTable
            ' Slno is renumbered from 1 in the same order as ORDER BY, so the earliest order gets
            ' 1 whatever its item_slno. NULLIF turns "" into NULL, and opn_key = NULL is never
            ' true, so "" returns an empty table that still has every column. With "Y", a row
            ' qualifies when checked_by is NULL or ''. Any other flag lists rows that have a
            ' given_time. So a given but unreviewed order appears in both lists: for orders new,
            ' given and reviewed, "Y" gives new,given and "N" gives given,reviewed.
            Return GetDataTable("SELECT ROW_NUMBER() OVER (ORDER BY M.order_time, M.item_slno) AS ""Slno"", M.item_slno AS ""ItemSlno"", " &
                "to_char(M.order_time, 'DD/MM/YYYY') AS ""OrderDate"", to_char(M.order_time, 'HH24:MI') AS ""OrderTime"", " &
                "COALESCE(D.us_name, '') AS ""OrderedDRName"", M.medicine_name AS ""FullMedicineName"", M.dosage AS ""Dosage"", M.uom AS ""UOM"", " &
                "M.route AS ""Route"", M.route_code AS ""RouteCode"", M.remarks AS ""Remarks"", " &
                "COALESCE(to_char(M.given_time, 'DD/MM/YYYY HH24:MI'), '') AS ""GivenTime"", COALESCE(M.given_by, '') AS ""GivenBy"", " &
                "COALESCE(M.checked_by, '') AS ""CheckedBy"", CASE WHEN M.given_time IS NULL THEN 'N' ELSE 'Y' END AS ""Saved"", M.removed AS ""Removed"" " &
                "FROM er_stat_medication M LEFT JOIN user_profile D ON D.us_code = M.ordered_dr " &
                "WHERE M.opn_key = NULLIF(@OpnKey, '')::integer " &
                "AND CASE WHEN @Pending = 'Y' THEN COALESCE(M.checked_by, '') = '' ELSE M.given_time IS NOT NULL END " &
                "ORDER BY M.order_time, M.item_slno", "OpnKey", opnKey, "Pending", pendingFlag)
        End Function

        ''' <summary>The consultation's ER infusion orders: pendingFlag "Y" those not yet reviewed, "N" those started.</summary>
        ''' <param name="opnKey">the consultation's key; "" lists nothing</param>
        Public Function LoadGivenERInfusion(ByVal opnKey As String, ByVal pendingFlag As String, ByVal patientNo As String, ByVal visitNo As String) As DataTable
            ' This follows the same filter as the medication list, with start_time as the given
            ' mark. Slno here is the stored slno, not a renumbering. The given-by column comes
            ' back as "GIVENBY" in capitals, so readers must use that exact key. StartTime and
            ' EndTime are '' when unset.
            Return GetDataTable("SELECT I.slno AS ""Slno"", to_char(I.order_time, 'DD/MM/YYYY') AS ""OrderDate"", to_char(I.order_time, 'HH24:MI') AS ""OrderTime"", " &
                "I.ordered_dr AS ""OrderedDR"", COALESCE(D.us_name, '') AS ""OrderedDRName"", I.fluid_code AS ""FluidCode"", I.fluid_name AS ""FluidName"", " &
                "I.qty AS ""Qty"", I.inf_time AS ""InfTime"", I.additives AS ""Additives"", I.remarks AS ""Remarks"", " &
                "COALESCE(to_char(I.start_time, 'DD/MM/YYYY HH24:MI'), '') AS ""StartTime"", COALESCE(to_char(I.end_time, 'DD/MM/YYYY HH24:MI'), '') AS ""EndTime"", " &
                "COALESCE(I.given_by, '') AS ""GIVENBY"", COALESCE(I.checked_by, '') AS ""CheckedBy"", " &
                "CASE WHEN I.start_time IS NULL THEN 'N' ELSE 'Y' END AS ""Saved"", I.removed AS ""Removed"" " &
                "FROM er_infusion I LEFT JOIN user_profile D ON D.us_code = I.ordered_dr " &
                "WHERE I.opn_key = NULLIF(@OpnKey, '')::integer " &
                "AND CASE WHEN @Pending = 'Y' THEN COALESCE(I.checked_by, '') = '' ELSE I.start_time IS NOT NULL END " &
                "ORDER BY I.order_time, I.slno", "OpnKey", opnKey, "Pending", pendingFlag)
        End Function

        ''' <summary>Records the given time, given-by (unless one is stored), checked-by and saving user of each listed order, by its ItemSlno.</summary>
        Public Sub SaveERGivenMedication(ByVal ERMedicationList As List(Of ERMedicationDto), ByVal opnKey As Integer)
            ' Commit comes only after the loop, so an exception in any update leaves the Using
            ' block before the transaction is committed.
            Using con = OpenConnection(), tran = con.BeginTransaction()
                For Each objERMedicationDto In ERMedicationList
                    ' A stored non-empty given_by is kept, and only NULL or '' takes the new
                    ' value. So a first save by TNU1 and a later one by TNU2 leave TNU1, while
                    ' checked_by, given_time and us_code are overwritten. A CheckedBy of "" is
                    ' stored as '', which still counts as pending. GivenTime is a Date, so an
                    ' unset one is stored as the Date default rather than NULL. An SlNo with no
                    ' matching row updates nothing without error.
                    NewCommand(con, "UPDATE er_stat_medication SET given_time = @GivenTime, given_by = COALESCE(NULLIF(given_by, ''), @GivenBy), checked_by = @CheckedBy, us_code = @USCode " &
                               "WHERE opn_key = @OpnKey AND item_slno = @SlNo",
                               "GivenTime", objERMedicationDto.GivenTime, "GivenBy", objERMedicationDto.GivenBY, "CheckedBy", objERMedicationDto.CheckedBy,
                               "USCode", objERMedicationDto.USCode, "OpnKey", opnKey, "SlNo", objERMedicationDto.SlNo).ExecuteNonQuery()
                Next
                tran.Commit()
            End Using
        End Sub

        ''' <summary>Records the start and end time, given-by (unless one is stored), checked-by and saving user of each listed infusion that has a start time, by its Slno.</summary>
        Public Sub SaveERGivenInfusion(ByVal ERINFList As List(Of ERInfusionDto), ByVal opnKey As Integer)
            Using con = OpenConnection(), tran = con.BeginTransaction()
                For Each objERInfusionDto In ERINFList
                    ' Comparing a Date with Nothing tests for the Date default. Items with no
                    ' start time are skipped, and their rows keep every earlier value, including
                    ' given_by and checked_by.
                    If objERInfusionDto.StartTime = Nothing Then Continue For
                    ' The Object cast makes both branches of If typed Object. Without it, Nothing
                    ' would become the Date default instead of reaching NewCommand as Nothing. As
                    ' Nothing, it is stored as NULL, and the load shows EndTime as ''.
                    NewCommand(con, "UPDATE er_infusion SET start_time = @StartTime, end_time = @EndTime, given_by = COALESCE(NULLIF(given_by, ''), @GivenBy), checked_by = @CheckedBy, us_code = @UserCode " &
                               "WHERE opn_key = @OpnKey AND slno = @SlNo",
                               "StartTime", objERInfusionDto.StartTime, "EndTime", If(objERInfusionDto.EndTime = Nothing, Nothing, CType(objERInfusionDto.EndTime, Object)),
                               "GivenBy", objERInfusionDto.GivenBY, "CheckedBy", objERInfusionDto.CheckedBy,
                               "UserCode", objERInfusionDto.UserCode, "OpnKey", opnKey, "SlNo", objERInfusionDto.SlNo).ExecuteNonQuery()
                Next
                ' This commits only after every started infusion in the list has been updated.
                tran.Commit()
            End Using
        End Sub
    End Class
End Namespace
