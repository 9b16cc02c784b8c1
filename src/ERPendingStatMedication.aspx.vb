Imports Datamate.Mediware.CAS.Core
Imports Datamate.Mediware.CAS.Domain
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Public Class CareDesk_ERPendingStatMedication
    Inherits System.Web.UI.Page

    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents hidOpnKey As HtmlInputHidden
    Protected WithEvents hdnMode As HtmlInputHidden
    ''' <summary>
    ''' Holds the pending ER medication rows. Each bound row carries hidItemSlno, HDOrderTime,
    ''' txtGivenTime and chkchecked, which btSave_Click reads back by those control IDs.
    ''' </summary>
    Protected WithEvents rptItemSelection As Repeater
    Protected WithEvents hidPending As HtmlInputHidden
    Protected WithEvents hidSave As HtmlInputHidden
    ''' <summary>
    ''' Holds the pending infusion rows. Each row carries hidItemSlno, HidOrderedTime, txtStartTime,
    ''' txtEndTime and chkchecked, which btSave_Click reads back by those control IDs.
    ''' </summary>
    Protected WithEvents rptPendingInf As Repeater
    Protected WithEvents rptGivenERMedicine As Repeater
    Protected WithEvents hdnModeInf As HtmlInputHidden
    Protected WithEvents hidPendingInf As HtmlInputHidden
    Protected WithEvents hidSaveInf As HtmlInputHidden
    Protected WithEvents rptGivenINF As Repeater
    Protected WithEvents btSave As Button
    Protected WithEvents updPanel1 As UpdatePanel
    Protected WithEvents ERGivenMedication As HtmlForm

    ''' <summary>
    ''' Set to 1 when the pending medication query returns no rows and 0 otherwise. A new page
    ''' instance is built for each request, so these flags start at 0 every time.
    ''' </summary>
    Dim msgPendingFlag As Integer = 0
    Dim msgGivenFlag As Integer = 0


    ''' <summary>
    ''' The infusion counterparts of the medication flags: 1 when the matching infusion query
    ''' returns no rows, 0 otherwise.
    ''' </summary>
    Dim msgPendingINFFlag As Integer = 0
    Dim msgGivenINFFlag As Integer = 0


    ''' <summary>
    ''' Both lists are loaded only on the first GET. On postback the repeaters are rebuilt from view
    ''' state, so btSave_Click can still read the rows the user edited.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            LoadMedication()
            LoadINFMedication()
        End If

    End Sub
    ''' <summary>
    ''' Fills the pending and the already given medication repeaters for the visit. It makes two
    ''' calls that differ only in the "Y"/"N" flag passed to LoadGivenERSTATMedication.
    ''' </summary>
    Sub LoadMedication()
        Dim DtResult As DataTable
        Dim objOpConsultDto As OpConsultDto
        Dim ObjPrescriptionBLL As PrescriptionBLL
        Dim opnKey As String = ""
        ObjPrescriptionBLL = New PrescriptionBLL
        Try
            Dim ObjOpconsultBLL = New OpConsultBLL
            ' The consultation is looked up from the VisitNo, pt_no and DoCode query-string
            ' values. Its OpnKey scopes both medication queries.
            objOpConsultDto = ObjOpconsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            ' IIf evaluates both branches and returns Object. An OpnKey of 0 or less is passed as
            ' an empty string, and a positive key is passed as the number. With "Y" the result is
            ' bound to the pending repeater.
            DtResult = ObjPrescriptionBLL.LoadGivenERSTATMedication(IIf(objOpConsultDto.OpnKey > 0, objOpConsultDto.OpnKey, ""), "Y", Request("pt_no"), Request("VisitNo"))
            ' The repeater is bound in both branches, even when the table is empty. Binding still
            ' raises the footer's ItemDataBound, which shows the empty-list label.
            If DtResult.Rows.Count > 0 Then
                Me.msgPendingFlag = 0
                Me.rptItemSelection.DataSource = DtResult
                Me.rptItemSelection.DataBind()
            Else
                Me.msgPendingFlag = 1
                Me.rptItemSelection.DataSource = DtResult
                Me.rptItemSelection.DataBind()
            End If


            ' The same query with "N" fills the given medication repeater. The same OpnKey rule
            ' applies.
            DtResult = ObjPrescriptionBLL.LoadGivenERSTATMedication(IIf(objOpConsultDto.OpnKey > 0, objOpConsultDto.OpnKey, ""), "N", Request("pt_no"), Request("VisitNo"))
            If DtResult.Rows.Count > 0 Then
                Me.msgGivenFlag = 0
                Me.rptGivenERMedicine.DataSource = DtResult
                Me.rptGivenERMedicine.DataBind()
            Else
                Me.rptGivenERMedicine.DataSource = DtResult
                Me.rptGivenERMedicine.DataBind()
                Me.msgGivenFlag = 1
            End If


        Catch ex As Exception
            ' Any failure in either query is logged with the method name and the raw URL. A
            ' client-side error popup is then queued, and whatever repeaters were already bound
            ' stay as they are.
            Dim cGeneral As GenFunction = New GenFunction
            cGeneral.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " & ex.Message & " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            cGeneral.RunScript(Me, "ShowError('Error','Failed to load ER given medication');", False)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors LoadMedication for infusions. LoadGivenERInfusion is called with "Y" for the pending
    ''' list and "N" for the given list, and the four infusion flags are set.
    ''' </summary>
    Sub LoadINFMedication()
        Dim DtResult As DataTable
        Dim objOpConsultDto As OpConsultDto
        Dim ObjPrescriptionBLL As PrescriptionBLL
        Dim opnKey As String = ""
        ObjPrescriptionBLL = New PrescriptionBLL
        Try
            Dim ObjOpconsultBLL = New OpConsultBLL
            objOpConsultDto = ObjOpconsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")

            ' The pending infusion rows go to rptPendingInf. Their start and end time inputs are
            ' prefilled later in rptPendingInf_ItemDataBound.
            DtResult = ObjPrescriptionBLL.LoadGivenERInfusion(IIf(objOpConsultDto.OpnKey > 0, objOpConsultDto.OpnKey, ""), "Y", Request("pt_no"), Request("VisitNo"))
            If DtResult.Rows.Count > 0 Then
                Me.msgPendingINFFlag = 0
                Me.rptPendingInf.DataSource = DtResult
                Me.rptPendingInf.DataBind()
            Else
                Me.msgPendingINFFlag = 1
                Me.rptPendingInf.DataSource = DtResult
                Me.rptPendingInf.DataBind()
            End If


            ' The "N" call fills rptGivenINF, whose ItemDataBound resolves user codes to names.
            DtResult = ObjPrescriptionBLL.LoadGivenERInfusion(IIf(objOpConsultDto.OpnKey > 0, objOpConsultDto.OpnKey, ""), "N", Request("pt_no"), Request("VisitNo"))
            If DtResult.Rows.Count > 0 Then
                Me.msgGivenINFFlag = 0
                Me.rptGivenINF.DataSource = DtResult
                Me.rptGivenINF.DataBind()
            Else
                Me.msgGivenINFFlag = 1
                Me.rptGivenINF.DataSource = DtResult
                Me.rptGivenINF.DataBind()
            End If

        Catch ex As Exception
            Dim cGeneral As GenFunction = New GenFunction
            cGeneral.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " & ex.Message & " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            cGeneral.RunScript(Me, "ShowError('Error','Failed to load ER given INF medication');", False)
        End Try

    End Sub

    ''' <summary>
    ''' Validates and saves the times the user entered on the pending medication rows, then on the
    ''' pending infusion rows, and finally reloads both pages of lists. The first invalid row stops
    ''' the whole handler with Exit Sub. Medications are saved before infusions are checked, so an
    ''' infusion error can follow a medication save that has already been made.
    ''' </summary>
    Protected Sub btSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSave.Click
        Dim objERMedicationDto As New ERMedicationDto
        Dim dt As New DataTable
        Dim objPres As New PrescriptionBLL
        Dim flag As Boolean = False
        Dim objOpconsultBLL = New OpConsultBLL
        Dim ObjOpConsultDto As OpConsultDto
        Dim ERMedicationList As New List(Of ERMedicationDto)
        Dim ERINFList As New List(Of ERInfusionDto)

        Dim cGeneral As New GenFunction

        Try
            ' The consultation is fetched again on postback so that every DTO gets the current
            ' OpnKey.
            ObjOpConsultDto = objOpconsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            ' Only when both pending repeaters are empty is there nothing to save. A warning is
            ' shown and the time picker script is re-queued.
            If Me.rptItemSelection.Items.Count = 0 AndAlso Me.rptPendingInf.Items.Count = 0 Then
                cGeneral.RunScript(Me, "ShowError('Warning','There is no data to save');", False)
                cGeneral.RunScript(Me, "SetTimePicker(); ", False)
                Exit Sub
            End If
            With Me.rptItemSelection

                ' Medication rows with an empty txtGivenTime are skipped entirely. Only rows with
                ' a time entered end up in ERMedicationList.
                For i = 0 To Me.rptItemSelection.Items.Count - 1
                    objERMedicationDto = New ERMedicationDto
                    objERMedicationDto.PatientNo = Request("pt_no")
                    objERMedicationDto.OpnKey = ObjOpConsultDto.OpnKey
                    objERMedicationDto.USCode = Session.Item("UserCode")
                    ' SlNo comes from the hidden field rendered in the row and identifies which
                    ' pending item is being marked.
                    objERMedicationDto.SlNo = CType(Me.rptItemSelection.Items(i).FindControl("hidItemSlno"), HtmlInputHidden).Value
                    ' Times use the day-first "dd/MM/yyyy HH:mm" pattern, so "03/04/… 14:05" is
                    ' the 3rd of the 4th month. When parsing fails, the row's input gets focus and
                    ' nothing further is saved.
                    If (CType(Me.rptItemSelection.Items(i).FindControl("txtGivenTime"), HtmlInputText).Value <> "") Then
                        If cGeneral.ConvertToDate(CType(Me.rptItemSelection.Items(i).FindControl("txtGivenTime"), HtmlInputText).Value, objERMedicationDto.GivenTime, "dd/MM/yyyy HH:mm") = False Then
                            cGeneral.RunScript(Me, "ShowError('Error','Invalid date&time');", False)
                            CType(Me.rptItemSelection.Items(i).FindControl("txtGivenTime"), HtmlInputText).Focus()
                            cGeneral.RunScript(Me, "SetTimePicker();", False)
                            Exit Sub
                        Else
                            cGeneral.ConvertToDate(CType(Me.rptItemSelection.Items(i).FindControl("txtGivenTime"), HtmlInputText).Value, objERMedicationDto.GivenTime, "dd/MM/yyyy HH:mm")

                            ' The row's order time comes from its hidden HDOrderTime field and is
                            ' parsed with the same pattern.
                            Dim HdOrderTime As String = CType(Me.rptItemSelection.Items(i).FindControl("HDOrderTime"), HtmlInputHidden).Value
                            Dim OrderTime As DateTime

                            cGeneral.ConvertToDate(HdOrderTime, OrderTime, "dd/MM/yyyy HH:mm")

                            ' Rejects giving before the order. For example, ordered at 09:30 and
                            ' given at 09:15 is refused and the given time is cleared. A given
                            ' time later than Date.Now is refused next, without clearing.
                            If OrderTime > objERMedicationDto.GivenTime Then
                                cGeneral.RunScript(Me, "ShowError('Error','Permission denied, marking done before scheduled time');", False)
                                CType(Me.rptItemSelection.Items(i).FindControl("txtGivenTime"), HtmlInputText).Value = ""
                                CType(Me.rptItemSelection.Items(i).FindControl("txtGivenTime"), HtmlInputText).Focus()
                                cGeneral.RunScript(Me, "SetTimePicker();", False)
                                Exit Sub

                            ElseIf objERMedicationDto.GivenTime > Date.Now Then
                                cGeneral.RunScript(Me, "ShowError('Error','You cannot enter future date');", False)
                                CType(Me.rptItemSelection.Items(i).FindControl("txtGivenTime"), HtmlInputText).Focus()
                                cGeneral.RunScript(Me, "SetTimePicker();", False)
                                Exit Sub
                            End If


                        End If
                        ' The current session user is recorded as the giver for every row saved in
                        ' this postback.
                        objERMedicationDto.GivenBY = Session.Item("UserCode")
                        flag = True
                        ' When the reviewed box is ticked, CheckedBy is the session user code.
                        ' Otherwise it is an empty string.
                        objERMedicationDto.CheckedBy = IIf(CType(Me.rptItemSelection.Items(i).FindControl("chkchecked"), HtmlInputCheckBox).Checked, Session.Item("UserCode"), "")
                        ERMedicationList.Add(objERMedicationDto)
                    End If

                Next
            End With

            ' All collected medication rows are saved in one call, keyed by the consultation's
            ' OpnKey. The success script is queued only when at least one row was saved.
            If ERMedicationList.Count > 0 Then
                objPres.SaveERGivenMedication(ERMedicationList, ObjOpConsultDto.OpnKey)
                cGeneral.RunScript(Me, "ShowSuccess().delay(8000);", True)
            End If

            With Me.rptPendingInf
                Dim objERInfusionDto As ERInfusionDto
                ' Each infusion row gets the patient, OpnKey and session user before its times are
                ' validated.
                For i = 0 To Me.rptPendingInf.Items.Count - 1
                    objERInfusionDto = New ERInfusionDto
                    objERInfusionDto.PT_NO = Request("pt_no")
                    objERInfusionDto.OpnKey = ObjOpConsultDto.OpnKey
                    objERInfusionDto.UserCode = Session.Item("UserCode")
                    objERInfusionDto.SlNo = CType(Me.rptPendingInf.Items(i).FindControl("hidItemSlno"), HtmlInputHidden).Value
                    ' When a start time is present, the checks run in this order: the start
                    ' parses, the start is not in the future, then the optional end time is
                    ' checked, then the start must not be before the order time.
                    If (CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Value <> "") Then
                        ' Invalid start text stops the save with focus on the start input. Nothing
                        ' from this or any later infusion row is saved.
                        If cGeneral.ConvertToDate(CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Value, objERInfusionDto.StartTime, "dd/MM/yyyy HH:mm") = False Then
                            cGeneral.RunScript(Me, "ShowError('Error','Invalid date&time');", False)
                            CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Focus()
                            cGeneral.RunScript(Me, "SetTimePicker();", False)
                            Exit Sub
                        Else
                            ''compare the current dates
                            If objERInfusionDto.StartTime > Date.Now Then
                                cGeneral.RunScript(Me, "ShowError('Error','You cannot enter future date&time');", False)
                                CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Focus()
                                cGeneral.RunScript(Me, "SetTimePicker();", False)
                                Exit Sub
                            End If


                            ' The order time comes from HidOrderedTime. It is used both for the
                            ' end-time check and for the start-time check further down.
                            Dim HidOrderedTime As String = CType(Me.rptPendingInf.Items(i).FindControl("HidOrderedTime"), HtmlInputHidden).Value
                            Dim OrderTime As DateTime
                            cGeneral.ConvertToDate(HidOrderedTime, OrderTime, "dd/MM/yyyy HH:mm")
                            ' An end time, if given, must parse and must not be in the future. It
                            ' must also be at or after the start, so a start of 10:00 with an end
                            ' of 09:45 fails. Finally it must not be before the order time, and in
                            ' that case both inputs are cleared.
                            If CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Value <> "" Then
                                If cGeneral.ConvertToDate(CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Value, objERInfusionDto.EndTime, "dd/MM/yyyy HH:mm") = False Then
                                    cGeneral.RunScript(Me, "ShowError('Error','Invalid date&time');", False)
                                    CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Focus()
                                    cGeneral.RunScript(Me, "SetTimePicker();", False)
                                    Exit Sub
                                ElseIf objERInfusionDto.EndTime > Date.Now Then
                                    cGeneral.RunScript(Me, "ShowError('Error','You cannot enter future date&time');", False)
                                    CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Focus()
                                    cGeneral.RunScript(Me, "SetTimePicker();", False)
                                    Exit Sub
                                ElseIf objERInfusionDto.StartTime > objERInfusionDto.EndTime Then
                                    cGeneral.RunScript(Me, "ShowError('Error','End date&time must be greater than start date&time');", False)
                                    CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Focus()
                                    cGeneral.RunScript(Me, "SetTimePicker();", False)
                                    Exit Sub
                                ElseIf OrderTime > objERInfusionDto.EndTime Then
                                    cGeneral.RunScript(Me, "ShowError('Error','Permission denied, marking done before scheduled time');", False)
                                    CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Value = ""
                                    CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Value = ""
                                    CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Focus()
                                    cGeneral.RunScript(Me, "SetTimePicker();", False)
                                    Exit Sub
                                End If
                            End If

                            ' A start time before the order time is refused with the same message
                            ' as the end-time case. Both time inputs are cleared and focus returns
                            ' to the start input.
                            If OrderTime > objERInfusionDto.StartTime Then
                                cGeneral.RunScript(Me, "ShowError('Error','Permission denied, marking done before scheduled time');", False)
                                CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Value = ""
                                CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Value = ""
                                CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Focus()
                                cGeneral.RunScript(Me, "SetTimePicker();", False)
                                Exit Sub
                            End If
                        End If
                    ElseIf CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Value <> "" Then
                        ' An end time with no start time is rejected outright, whatever the rest
                        ' of the row holds.
                        cGeneral.RunScript(Me, "ShowError('Error','You cannot enter end date&time without start date&time');", False)
                        CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Focus()
                        cGeneral.RunScript(Me, "SetTimePicker();", False)
                        Exit Sub
                    End If
                    ' GivenBY and CheckedBy are assigned even for rows with no times. Such rows
                    ' are dropped further down unless the reviewed check stops the save first.
                    objERInfusionDto.GivenBY = Session.Item("UserCode")
                    flag = True
                    objERInfusionDto.CheckedBy = IIf(CType(Me.rptPendingInf.Items(i).FindControl("chkchecked"), HtmlInputCheckBox).Checked, Session.Item("UserCode"), "")

                    ' A row can be marked reviewed only once it has an end time. A ticked box with
                    ' an empty end time, even on a row with no start time, stops the whole save.
                    If objERInfusionDto.CheckedBy <> "" Then
                        If CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Value = "" Then
                            cGeneral.RunScript(Me, "ShowError('Error','You should enter end date&time before mark as reviewed');", False)
                            CType(Me.rptPendingInf.Items(i).FindControl("txtEndTime"), HtmlInputText).Focus()
                            cGeneral.RunScript(Me, "SetTimePicker();", False)
                            Exit Sub
                        End If
                    End If

                    ' Only rows with a start time are sent to the save call. Untouched rows are
                    ' left out.
                    If CType(Me.rptPendingInf.Items(i).FindControl("txtStartTime"), HtmlInputText).Value <> "" Then ERINFList.Add(objERInfusionDto)
                Next
            End With
            ' Infusions are saved in one batch, in the same way as medications, and success is
            ' queued only when the list is not empty.
            If ERINFList.Count > 0 Then
                objPres.SaveERGivenInfusion(ERINFList, ObjOpConsultDto.OpnKey)
                cGeneral.RunScript(Me, "ShowSuccess().delay(8000);", True)
            End If

            ' Both lists are re-queried and rebound after a successful pass, so newly given items
            ' move from the pending repeaters to the given repeaters.
            LoadMedication()
            LoadINFMedication()
            cGeneral.RunScript(Me, "SetTimePicker(); ", False)
        Catch ex As Exception
            cGeneral.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " & ex.Message & " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            cGeneral.RunScript(Me, "ShowError('Error','Failed to save ER given medication.');", False)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Restores the state of each pending medication row from its hidden fields, and shows the
    ''' empty-list label in the footer.
    ''' </summary>
    Protected Sub rptItemSelection_ItemDataBound(ByVal sender As Object, ByVal e As RepeaterItemEventArgs) Handles rptItemSelection.ItemDataBound
        Try
            ' Only data rows are handled here. Header, footer and separator items lack these
            ' controls, and FindControl would return Nothing for them.
            If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
                ' A non-empty hidGivenBY means a time has already been recorded, so the stored
                ' hidGivenTime is copied into the editable input.
                If String.IsNullOrEmpty(CType(e.Item.FindControl("hidGivenBY"), HtmlInputHidden).Value) = False Then

                    CType(e.Item.FindControl("txtGivenTime"), HtmlInputText).Value = CType(e.Item.FindControl("hidGivenTime"), HtmlInputHidden).Value
                End If
                ' A reviewed row shows a ticked box and a disabled time input, so its given time
                ' cannot be edited on this page.
                If String.IsNullOrEmpty(CType(e.Item.FindControl("hidChecked"), HtmlInputHidden).Value) = False Then
                    CType(e.Item.FindControl("chkchecked"), HtmlInputCheckBox).Checked = True
                    CType(e.Item.FindControl("txtGivenTime"), HtmlInputText).Disabled = True

                ElseIf CType(e.Item.FindControl("hidGivenTime"), HtmlInputHidden).Value <> "" Then


                End If

            End If

            ' The footer is bound after every data item has been added, so Items.Count is the
            ' final row count at this point. Zero rows makes the empty message visible.
            If rptItemSelection.Items.Count < 1 AndAlso e.Item.ItemType = ListItemType.Footer Then

                Dim lblItemsEmptyMsg As Label = CType(e.Item.FindControl("lblPndMedEmptyMsg"), Label)

                lblItemsEmptyMsg.Visible = True

            End If
        Catch ex As Exception
            Dim cGeneral As GenFunction = New GenFunction
            cGeneral.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " & ex.Message & " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
    ''' <summary>
    ''' For each given medication row, the stored given-by and reviewed-by user codes are turned
    ''' into display names through UserProfileBLL.
    ''' </summary>
    Protected Sub rptGivenERMedicine_ItemDataBound(ByVal sender As Object, ByVal e As RepeaterItemEventArgs) Handles rptGivenERMedicine.ItemDataBound
        Try
            If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
                Dim UserProfileBLL As New UserProfileBLL
                Dim Result As New DataTable
                If String.IsNullOrEmpty(CType(e.Item.FindControl("hidGivenBY"), HtmlInputHidden).Value) = False Then
                    ' The user code is placed inside a quoted filter on A.US_CODE, with each
                    ' single quote doubled. The name is read from the first returned row's
                    ' UserName column.
                    Result = UserProfileBLL.GetDatatable("A.US_CODE ='" & CType(e.Item.FindControl("hidGivenBY"), HtmlInputHidden).Value.Replace("'", "''") & "'")
                    CType(e.Item.FindControl("lblGivenBy"), Label).Text = Result.Rows(0)("UserName").ToString
                End If

                If String.IsNullOrEmpty(CType(e.Item.FindControl("hidChecked"), HtmlInputHidden).Value) = False Then
                    Result = UserProfileBLL.GetDatatable("A.US_CODE ='" & CType(e.Item.FindControl("hidChecked"), HtmlInputHidden).Value.Replace("'", "''") & "'")
                    CType(e.Item.FindControl("lblReviwedby"), Label).Text = Result.Rows(0)("UserName").ToString
                End If

                If String.IsNullOrEmpty(CType(e.Item.FindControl("hidChecked"), HtmlInputHidden).Value) = False Then
                    CType(e.Item.FindControl("chkchecked"), HtmlInputCheckBox).Checked = True
                End If


            End If

            ' The same footer rule as the pending list applies: with no data rows bound,
            ' lblGvnMedEmptyMsg is shown.
            If rptGivenERMedicine.Items.Count < 1 AndAlso e.Item.ItemType = ListItemType.Footer Then

                Dim lblItemsEmptyMsg As Label = CType(e.Item.FindControl("lblGvnMedEmptyMsg"), Label)

                lblItemsEmptyMsg.Visible = True

            End If
        Catch ex As Exception
            Dim cGeneral As GenFunction = New GenFunction

            cGeneral.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " & ex.Message & " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try

    End Sub
    ''' <summary>
    ''' Prefills the start and end inputs of a pending infusion row once a giver is recorded. A
    ''' reviewed row is locked by ticking its box and disabling both time inputs.
    ''' </summary>
    Protected Sub rptPendingInf_ItemDataBound(ByVal sender As Object, ByVal e As RepeaterItemEventArgs) Handles rptPendingInf.ItemDataBound
        Try
            If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
                ' Both stored times are copied whenever hidGivenBY is set. An empty hidEndTime
                ' leaves the end input blank, ready for a later save.
                If String.IsNullOrEmpty(CType(e.Item.FindControl("hidGivenBY"), HtmlInputHidden).Value) = False Then
                    CType(e.Item.FindControl("txtStartTime"), HtmlInputText).Value = CType(e.Item.FindControl("hidStartTime"), HtmlInputHidden).Value
                    CType(e.Item.FindControl("txtEndTime"), HtmlInputText).Value = CType(e.Item.FindControl("hidEndTime"), HtmlInputHidden).Value
                End If
                ' A reviewed infusion cannot have its start or end time edited here. This matches
                ' the save rule that a row may be marked reviewed only once it has an end time.
                If String.IsNullOrEmpty(CType(e.Item.FindControl("hidChecked"), HtmlInputHidden).Value) = False Then
                    CType(e.Item.FindControl("chkchecked"), HtmlInputCheckBox).Checked = True
                    CType(e.Item.FindControl("txtStartTime"), HtmlInputText).Disabled = True
                    CType(e.Item.FindControl("txtEndTime"), HtmlInputText).Disabled = True
                ElseIf CType(e.Item.FindControl("txtStartTime"), HtmlInputText).Value <> "" Then
                End If
            End If
            ' When no pending infusion rows are bound, the footer's lblPndINfEmptyMsg becomes
            ' visible.
            If rptPendingInf.Items.Count < 1 AndAlso e.Item.ItemType = ListItemType.Footer Then
                Dim lblItemsEmptyMsg As Label = CType(e.Item.FindControl("lblPndINfEmptyMsg"), Label)
                lblItemsEmptyMsg.Visible = True
            End If
        Catch ex As Exception
            Dim cGeneral As GenFunction = New GenFunction
            cGeneral.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " & ex.Message & " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
    ''' <summary>
    ''' Resolves the giver and reviewer codes of each given infusion row to user names, in the same
    ''' way as the given medication list.
    ''' </summary>
    Protected Sub rptGivenINF_ItemDataBound(ByVal sender As Object, ByVal e As RepeaterItemEventArgs) Handles rptGivenINF.ItemDataBound
        Try
            If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
                Dim UserProfileBLL As New UserProfileBLL
                Dim Result As New DataTable
                ' Each lookup is made only when its hidden code is non-empty. A row with no
                ' reviewer keeps its label unchanged.
                If String.IsNullOrEmpty(CType(e.Item.FindControl("hidGivenBY"), HtmlInputHidden).Value) = False Then
                    Result = UserProfileBLL.GetDatatable("A.US_CODE ='" & CType(e.Item.FindControl("hidGivenBY"), HtmlInputHidden).Value.Replace("'", "''") & "'")
                    CType(e.Item.FindControl("lblInfGivenBy"), Label).Text = Result.Rows(0)("UserName").ToString
                End If
                If String.IsNullOrEmpty(CType(e.Item.FindControl("hidChecked"), HtmlInputHidden).Value) = False Then
                    Result = UserProfileBLL.GetDatatable("A.US_CODE ='" & CType(e.Item.FindControl("hidChecked"), HtmlInputHidden).Value.Replace("'", "''") & "'")
                    CType(e.Item.FindControl("lblReviewedBy"), Label).Text = Result.Rows(0)("UserName").ToString
                End If
            End If
            ' The empty-list label for given infusions is found by the ID lblEmptyMsg in the
            ' footer and shown when no rows were bound.
            If rptGivenINF.Items.Count < 1 AndAlso e.Item.ItemType = ListItemType.Footer Then
                Dim lblItemsEmptyMsg As Label = CType(e.Item.FindControl("lblEmptyMsg"), Label)
                lblItemsEmptyMsg.Visible = True
            End If
        Catch ex As Exception
            Dim cGeneral As GenFunction = New GenFunction
            cGeneral.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " & ex.Message & " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
