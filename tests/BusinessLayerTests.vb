Imports Datamate.Mediware.CAS.Core
Imports Datamate.Mediware.CAS.Domain
Imports Xunit

''' <summary>The business layer's rules, against the real database.</summary>
Public Class BusinessLayerTests
    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test gets its own consultation and
    ''' never sees another test's orders.
    ''' </summary>
    Private ReadOnly visit As New TestVisit
    Private ReadOnly prescription As New PrescriptionBLL

    ''' <summary>
    ''' This joins the column's values in row order with commas: two rows give "M-new,M-given", and
    ''' an empty table gives "".
    ''' </summary>
    Private Function Names(ByVal dt As DataTable, ByVal column As String) As String
        Return String.Join(",", dt.Rows.Cast(Of DataRow).Select(Function(r) r(column).ToString()))
    End Function

    <Fact>
    Public Sub PendingListsTheUnreviewedOrdersAndGivenTheGivenOnes()
        ' Each kind gets three states: not given, given without a reviewer, and given and
        ' reviewed.
        visit.AddMedication("M-new")
        visit.AddMedication("M-given", "TNU1")
        visit.AddMedication("M-reviewed", "TNU1", "TNU2")
        visit.AddInfusion("I-new")
        visit.AddInfusion("I-started", "TNU1")
        visit.AddInfusion("I-reviewed", "TNU1", "TNU2")
        Dim key As String = visit.OpnKey
        ' "Y" selects unreviewed orders whether given or not, so M-given is in both lists. "N"
        ' selects given orders whether reviewed or not.
        Assert.Equal("M-new,M-given", Names(prescription.LoadGivenERSTATMedication(key, "Y", TestVisit.PatientNo, visit.VisitNo), "FullMedicineName"))
        Assert.Equal("M-given,M-reviewed", Names(prescription.LoadGivenERSTATMedication(key, "N", TestVisit.PatientNo, visit.VisitNo), "FullMedicineName"))
        Assert.Equal("I-new,I-started", Names(prescription.LoadGivenERInfusion(key, "Y", TestVisit.PatientNo, visit.VisitNo), "FluidName"))
        Assert.Equal("I-started,I-reviewed", Names(prescription.LoadGivenERInfusion(key, "N", TestVisit.PatientNo, visit.VisitNo), "FluidName"))
    End Sub

    <Fact>
    Public Sub ASaveIsReadBackByTheNextLoadInThePagesFormats()
        Dim itemSlno = visit.AddMedication("M1")
        Dim slno = visit.AddInfusion("I1")
        Dim given As Date = TestVisit.OrderTime.AddMinutes(10)
        prescription.SaveERGivenMedication(New List(Of ERMedicationDto) From {
            New ERMedicationDto With {.SlNo = itemSlno, .GivenTime = given, .GivenBY = "TNU1", .CheckedBy = "", .USCode = "TNU1"}}, visit.OpnKey)
        prescription.SaveERGivenInfusion(New List(Of ERInfusionDto) From {
            New ERInfusionDto With {.SlNo = slno, .StartTime = given, .EndTime = given.AddMinutes(50), .GivenBY = "TNU1", .CheckedBy = "TNU2", .UserCode = "TNU1"}}, visit.OpnKey)

        Dim med As DataRow = prescription.LoadGivenERSTATMedication(visit.OpnKey, "N", TestVisit.PatientNo, visit.VisitNo).Rows(0)
        ' OrderTime is whole minutes, so date and time joined by a space reproduce it exactly in
        ' dd/MM/yyyy HH:mm.
        Assert.Equal(TestVisit.OrderTime.ToString("dd/MM/yyyy HH:mm"), med("OrderDate") & " " & med("OrderTime"))
        Assert.Equal(given.ToString("dd/MM/yyyy HH:mm"), med("GivenTime"))
        Assert.Equal("TNU1", med("GivenBy"))
        Assert.Equal("", med("CheckedBy"))
        Dim inf As DataRow = prescription.LoadGivenERInfusion(visit.OpnKey, "N", TestVisit.PatientNo, visit.VisitNo).Rows(0)
        Assert.Equal(given.ToString("dd/MM/yyyy HH:mm"), inf("StartTime"))
        Assert.Equal(given.AddMinutes(50).ToString("dd/MM/yyyy HH:mm"), inf("EndTime"))
        Assert.Equal("TNU1", inf("GIVENBY"))
        Assert.Equal("TNU2", inf("CheckedBy"))
        ' A CheckedBy of "TNU2" marks the infusion as reviewed, so no pending row is left.
        Assert.Equal(0, prescription.LoadGivenERInfusion(visit.OpnKey, "Y", TestVisit.PatientNo, visit.VisitNo).Rows.Count)
        ' The second save names a different giver. given_by keeps the stored TNU1, while
        ' checked_by takes TNU2.
        prescription.SaveERGivenMedication(New List(Of ERMedicationDto) From {
            New ERMedicationDto With {.SlNo = itemSlno, .GivenTime = given, .GivenBY = "TNU2", .CheckedBy = "TNU2", .USCode = "TNU2"}}, visit.OpnKey)
        med = prescription.LoadGivenERSTATMedication(visit.OpnKey, "N", TestVisit.PatientNo, visit.VisitNo).Rows(0)
        Assert.Equal("TNU1", med("GivenBy"))
        Assert.Equal("TNU2", med("CheckedBy"))
    End Sub

    <Fact>
    Public Sub AnInfusionWithoutStartTimeStaysAsItWasAndAnUnsetEndTimeStoresNoTime()
        Dim notStarted = visit.AddInfusion("I-not-started")
        Dim started = visit.AddInfusion("I-started")
        ' The first item has no StartTime, so its row stays untouched even though its GivenBY and
        ' CheckedBy are set. The second has CheckedBy "", so it stays pending.
        prescription.SaveERGivenInfusion(New List(Of ERInfusionDto) From {
            New ERInfusionDto With {.SlNo = notStarted, .GivenBY = "TNU1", .CheckedBy = "TNU1", .UserCode = "TNU1"},
            New ERInfusionDto With {.SlNo = started, .StartTime = TestVisit.OrderTime.AddMinutes(5), .GivenBY = "TNU1", .CheckedBy = "", .UserCode = "TNU1"}}, visit.OpnKey)
        Dim pending As DataTable = prescription.LoadGivenERInfusion(visit.OpnKey, "Y", TestVisit.PatientNo, visit.VisitNo)
        Assert.Equal("I-not-started,I-started", Names(pending, "FluidName"))
        ' The skipped infusion has an empty GIVENBY, which yields the leading comma. The saved one
        ' shows TNU1.
        Assert.Equal(",TNU1", Names(pending, "GIVENBY"))
        Assert.Equal("", pending.Rows(0)("StartTime"))
        ' An unset EndTime was stored as NULL, which the load returns as "".
        Assert.Equal("", pending.Rows(1)("EndTime"))
    End Sub

    <Fact>
    Public Sub NoConsultationGivesOpnKeyZeroAndEmptyLists()
        visit.AddMedication("M1")
        ' There is no row for this doctor code, so OpnKey keeps the Integer default of 0.
        Dim consult As OpConsultDto = New OpConsultBLL().GetOpConsultation(visit.VisitNo, TestVisit.PatientNo, "OTHER", "N")
        Assert.Equal(0, consult.OpnKey)
        Assert.Equal(visit.OpnKey, New OpConsultBLL().GetOpConsultation(visit.VisitNo, TestVisit.PatientNo, TestVisit.DoctorCode, "N").OpnKey)
        ' A "" key lists nothing but keeps the columns, so the page can still bind the table.
        Dim empty As DataTable = prescription.LoadGivenERSTATMedication("", "Y", TestVisit.PatientNo, visit.VisitNo)
        Assert.Equal(0, empty.Rows.Count)
        Assert.True(empty.Columns.Contains("FullMedicineName"))
        Assert.Equal(0, prescription.LoadGivenERInfusion("", "N", TestVisit.PatientNo, visit.VisitNo).Rows.Count)
    End Sub

    <Fact>
    Public Sub ConvertToDateTakesExactlyTheFormat()
        Dim result As Date
        Assert.True(New GenFunction().ConvertToDate("05/03/2026 14:07", result, "dd/MM/yyyy HH:mm"))
        Assert.Equal(New Date(2026, 3, 5, 14, 7, 0), result)
        ' Each candidate breaks the exact format in a different way: wrong field order, missing
        ' leading zeros, an impossible day, no time, not a date, or empty.
        For Each candidate As String In {"2026-03-05 14:07", "5/3/2026 14:07", "31/02/2026 10:00", "05/03/2026", "abc", ""}
            Assert.False(New GenFunction().ConvertToDate(candidate, result, "dd/MM/yyyy HH:mm"), candidate)
        Next
    End Sub

    <Fact>
    Public Sub UserNameIsLookedUpByThePagesCondition()
        ' The condition is inserted after WHERE as typed. The doubled quote keeps the apostrophe
        ' inside one literal, which matches no user.
        Dim result As DataTable = New UserProfileBLL().GetDatatable("A.US_CODE ='TNU2'")
        Assert.Equal("Nurse Two", result.Rows(0)("UserName"))
        Assert.Equal(0, New UserProfileBLL().GetDatatable("A.US_CODE ='O''Brien'").Rows.Count)
    End Sub
End Class
