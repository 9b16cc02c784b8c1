Imports Xunit

''' <summary>The page's jobs, through the started host.</summary>
Public Class PageTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test has its own visit.
    ''' </summary>
    Private ReadOnly visit As New TestVisit
    ''' <summary>
    ''' This is the text format the page's time boxes take and show.
    ''' </summary>
    Private Shared ReadOnly Format As String = "dd/MM/yyyy HH:mm"

    <Fact>
    Public Sub ListsPendingAndGivenOrdersWithTheNurses()
        visit.AddMedication("Med-pending")
        visit.AddMedication("Med-given", "TNU1", "TNU2")
        visit.AddInfusion("Inf-pending")
        visit.AddInfusion("Inf-given", "TNU1", "TNU2")
        ' Markup in a name must come back HTML-encoded in the pending list, as the first assertion
        ' checks.
        visit.AddMedication("Med-<b>marked</b>")
        Dim html As String = New PageSession(visit, "TNU1").Html
        Assert.Contains("Med-&lt;b&gt;marked&lt;/b&gt;", PageSession.List(html, "Pending STAT Medication"))
        Assert.Contains("Med-pending", PageSession.List(html, "Pending STAT Medication"))
        Assert.Contains("Inf-pending", PageSession.List(html, "Pending Infusion"))
        Dim givenMedication As String = PageSession.List(html, "Given ER Medication")
        Assert.DoesNotContain("Med-pending", givenMedication)
        ' (.|\n)* lets the pattern span lines. The giver's name must come before the reviewer's.
        Assert.Matches("Med-given(.|\n)*>Nurse One<(.|\n)*>Nurse Two<", givenMedication)
        Assert.Matches("Inf-given(.|\n)*>Nurse One<(.|\n)*>Nurse Two<", PageSession.List(html, "Given Infusion"))
    End Sub

    <Fact>
    Public Sub SavedTimesShowInTheGivenListsOfTheAnswer()
        visit.AddMedication("Med-1")
        visit.AddInfusion("Inf-1")
        Dim given As String = TestVisit.OrderTime.AddMinutes(15).ToString(Format)
        Dim ended As String = TestVisit.OrderTime.AddMinutes(75).ToString(Format)
        ' ctl01 is the first row of each repeater. The session is signed in as TNU2, with TNU1
        ' posted in the hidden given-by and checked fields. The infusion's reviewed box is also
        ' ticked.
        Dim answer As String = New PageSession(visit, "TNU2").Save("rptItemSelection$ctl01$txtGivenTime", given,
            "rptPendingInf$ctl01$txtStartTime", given, "rptPendingInf$ctl01$txtEndTime", ended, "rptPendingInf$ctl01$chkchecked", "on",
            "rptItemSelection$ctl01$hidGivenBY", "TNU1", "rptPendingInf$ctl01$hidChecked", "TNU1")
        Assert.Contains("ShowSuccess().delay(8000);", answer)
        ' The medication must show its given time followed by Nurse Two. The infusion must show
        ' its start and end times followed by Nurse Two twice.
        Assert.Matches("Med-1(.|\n)*" & given & "(.|\n)*>Nurse Two<", PageSession.List(answer, "Given ER Medication"))
        Assert.Matches("Inf-1(.|\n)*" & given & "(.|\n)*" & ended & "(.|\n)*>Nurse Two<(.|\n)*>Nurse Two<", PageSession.List(answer, "Given Infusion"))
        ' The ticked, reviewed infusion must leave the pending list.
        Assert.DoesNotContain("Inf-1", PageSession.List(answer, "Pending Infusion"))
    End Sub

    ''' <param name="given">the medication's given time: minutes from now, or text as typed</param>
    <Theory>
    <InlineData("Invalid date&time", "31/02/2026 10:00", "", "", False)>
    <InlineData("Permission denied, marking done before scheduled time", "-180", "", "", False)>
    <InlineData("You cannot enter future date", "60", "", "", False)>
    <InlineData("End date&time must be greater than start date&time", "", "-30", "-60", False)>
    <InlineData("You cannot enter end date&time without start date&time", "", "", "-30", False)>
    <InlineData("You should enter end date&time before mark as reviewed", "", "-30", "", True)>
    Public Sub EachWrongEntryAnswersItsErrorAndSavesNothing(ByVal message As String, ByVal given As String, ByVal started As String, ByVal ended As String, ByVal reviewed As Boolean)
        visit.AddMedication("Med-1")
        visit.AddInfusion("Inf-1")
        Dim answer As String = New PageSession(visit, "TNU1").Save("rptItemSelection$ctl01$txtGivenTime", Typed(given),
            "rptPendingInf$ctl01$txtStartTime", Typed(started), "rptPendingInf$ctl01$txtEndTime", Typed(ended),
            If(reviewed, "rptPendingInf$ctl01$chkchecked", "unused"), "on")
        Assert.Contains("ShowError('Error','" & message & "');", answer)
        ' Zero recorded orders means nothing was saved, not even the entry that was valid.
        Assert.Equal(0L, visit.RecordedCount())
    End Sub

    ''' <summary>
    ''' A number becomes now plus that many minutes: "-180" is three hours ago, earlier than the
    ''' orders placed two hours ago. Any other text, including "", is posted as is.
    ''' </summary>
    Private Shared Function Typed(ByVal value As String) As String
        Dim minutes As Integer
        Return If(Integer.TryParse(value, minutes), Date.Now.AddMinutes(minutes).ToString(Format), value)
    End Function

    <Fact>
    Public Sub AVisitWithoutOrdersShowsEmptyListsAndNothingEnteredIsNotSaved()
        Dim session As New PageSession(visit, "TNU1")
        ' All four lists show the empty-list text.
        Assert.Equal(4, session.Html.Split({">Sorry, no item is there to show.<"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("ShowError('Warning','There is no data to save');", session.Save())
        visit.AddInfusion("Inf-1")
        ' An order with nothing entered must not produce a success answer.
        Assert.DoesNotContain("ShowSuccess", New PageSession(visit, "TNU1").Save())
    End Sub
End Class
