Imports System.Data
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Text
Partial Public Class CareDesk_ERNursesAssessment
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Control references for the assessment form. clearData empties several of them, and
    ''' LoadPatientDetails and LoadTriage read or toggle others, such as the triage blocks and the
    ''' nurse and doctor fields.
    ''' </summary>
    Protected WithEvents ddlModeOFArrival As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txt_FallRiskScore As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' The five triage radio references carry the same ids that LoadTriage writes as raw HTML into
    ''' divtriagemaster. The generated inputs all share the name OPtTriage, so the browser lets only
    ''' one of them be chosen.
    ''' </summary>
    Protected WithEvents OPtImedte As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton
    Protected WithEvents OPtObser As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton
    Protected WithEvents OPtWait As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton
    Protected WithEvents OPtDismis As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton
    Protected WithEvents OPtExptnt As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton
    ''' <summary>
    ''' divtriage and divtriagemaster are shown one at a time. LoadTriage shows the master-driven
    ''' block when triage rows exist and the fixed block when none do.
    ''' </summary>
    Protected WithEvents divtriage As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents divtriagemaster As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtTriageNurse As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtERNurseRecvd As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtStaffIDTriageNurse As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtStaffIDERNurse As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAttendeddoctor As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtPastMedicalHistory As Global.System.Web.UI.HtmlControls.HtmlTextArea
    Protected WithEvents txtLMP As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtPara As Global.System.Web.UI.HtmlControls.HtmlInputText

    ''' <summary>
    ''' Builds the triage choices from the triage master table. Each row's TriageDefault code (I, O,
    ''' W, D or E) picks one of five fixed ids, and rows with any other code add nothing. The row's
    ''' color fills the label background and border, and TriageName is its bold text. For example, a
    ''' row with code W and color red gives input id OPtWait with value W and a red label. Radios
    ''' appear in the order of the table's rows.
    ''' </summary>
    Private Sub LoadTriage()
        Dim _objSettingsBll As CASettingsBLL = New CASettingsBLL()
        Dim _tabTriage As DataTable = New DataTable()
        Dim builder As New StringBuilder
        Dim triage As DataRow
        _tabTriage = _objSettingsBll.LoadTriageMaster("")
        If _tabTriage.Rows.Count > 0 Then
            divtriage.Visible = False
            divtriagemaster.Visible = True

            For Each triage In _tabTriage.Rows
                If triage("TriageDefault") = "I" Then
                    builder.AppendLine("<input type='radio' class='triageRadio' id='OPtImedte' value='" & triage("TriageDefault") & "'  name='OPtTriage'/>")
                    builder.AppendLine("<label for='OPtImedte' class='TriageLblStyle' style='background-color:" & triage("color") & ";cursor:pointer;border:1px solid;border-color:" & triage("color") & "'><b>" & triage("TriageName") & "</b></label>")
                ElseIf triage("TriageDefault") = "O" Then
                    builder.AppendLine("<input type='radio' class='triageRadio' id='OPtObser' runat='server' value='" & triage("TriageDefault") & "' name='OPtTriage' />")
                    builder.AppendLine("<label for='OPtObser' class='TriageLblStyle' style='background-color:" & triage("color") & ";cursor:pointer;border:1px solid;border-color:" & triage("color") & "'><b>" & triage("TriageName") & "</b></label>")
                ElseIf triage("TriageDefault") = "W" Then
                    builder.AppendLine("<input type='radio' class='triageRadio' id='OPtWait' value='" & triage("TriageDefault") & "' name='OPtTriage'/>")
                    builder.AppendLine("<label for='OPtWait' class='TriageLblStyle' style='background-color:" & triage("color") & ";cursor:pointer;border:1px solid;border-color:" & triage("color") & "'><b>" & triage("TriageName") & "</b></label>")
                ElseIf triage("TriageDefault") = "D" Then
                    builder.AppendLine("<input type='radio' class='triageRadio' id='OPtDismis' value='" & triage("TriageDefault") & "' name='OPtTriage'/>")
                    builder.AppendLine("<label for='OPtDismis' class='TriageLblStyle' style='background-color:" & triage("color") & ";cursor:pointer;border:1px solid;border-color:" & triage("color") & "'><b>" & triage("TriageName") & "</b></label>")
                ElseIf triage("TriageDefault") = "E" Then
                    builder.AppendLine("<input type='radio' class='triageRadio' id='OPtExptnt' value='" & triage("TriageDefault") & "'  name='OPtTriage'/>")
                    ' Only the E label also sets white text on top of the row's color.
                    builder.AppendLine("<label for='OPtExptnt' class='TriageLblStyle' style='background-color:" & triage("color") & ";cursor:pointer;border:1px solid;color:white;border-color:" & triage("color") & "'><b>" & triage("TriageName") & "</b></label>")
                End If
            Next triage


            builder.AppendLine("<br/>")
            ' The whole built string replaces the div's content in one assignment, so any earlier
            ' content is discarded.
            divtriagemaster.InnerHtml = builder.ToString
        Else
            ' With no triage rows, the fixed block is shown. A script wrapped in document ready
            ' sets a 9% top margin on divAttended.
            RunScript("$('#divAttended').css('margin-top','9%');", True)
            divtriage.Visible = True
            divtriagemaster.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the BlockAssessmentEdit setting for the session's hocode into hdnBlockEdit.
    ''' LoadPatientDetails and LoadPrevNextAssessments read that field when deciding whether Save
    ''' stays enabled. If this has not run, they see whatever value the field already holds.
    ''' Failures are logged and leave the field as it was.
    ''' </summary>
    Public Sub PageParameterSettings()
        Dim _hFun As New GenFunction
        Try
            Dim _objDto As New CareDeskSettingsDto()
            Dim _objBll As New CareDeskSettingsBLL()

            _objDto = _objBll.GetCareDeskSettings(Session("hocode"))

            ' Value is a string, so this stores the text True or False. Later checks compare it
            ' back against True through implicit conversion.
            If _objDto.BlockAssessmentEdit = True Then
                hdnBlockEdit.Value = True
            Else
                hdnBlockEdit.Value = False
            End If

        Catch ex As Exception
            _hFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name _
                                                & " , " & "Exception: " + ex.Message _
                                                & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
#Region "Functions"
    ''' <summary>
    ''' Resets the form to a blank assessment. Text fields are emptied, lists are set to fixed
    ''' default indexes, the hidden keys are set to 0 and the page mode reads New. These are the
    ''' same key values that LoadPatientDetails sets on its new-assessment path.
    ''' </summary>
    Public Sub clearData()
        txtArrivalTime.Value = String.Empty
        txtchiefCompl.InnerText = String.Empty
        txtPastMedicalHistory.InnerText = String.Empty
        txtLMP.Value = String.Empty
        txtPara.Value = String.Empty
        txtGravida.Value = String.Empty
        txtAbortion.Value = String.Empty
        txtNA.Value = String.Empty
        txtTriageNurse.Value = String.Empty
        txtTimeTriageNurse.Value = String.Empty
        txtStaffIDTriageNurse.Value = String.Empty
        txtERNurseRecvd.Value = String.Empty
        txtTimeERNurse.Value = String.Empty
        txtStaffIDERNurse.Value = String.Empty
        txtAttendeddoctor.Value = String.Empty
        txtInformedTimeDr1.Value = String.Empty
        txtExaminedTimeDr1.Value = String.Empty
        txtOtherPatientEdcu.Value = String.Empty
        txtMedication.Value = String.Empty
        txtRadiology.Value = String.Empty
        txtLab.Value = String.Empty
        txtECG.Value = String.Empty
        txtReferral.Value = String.Empty
        txtOthers.Value = String.Empty
        txtAdmissDischargeTime.Value = String.Empty
        txtAdmissionTO.Value = String.Empty
        txtInstructionOthers.Value = String.Empty
        txtDischargeOthers.Value = String.Empty
        txt_FallRiskScore.Value = String.Empty
        ' Setting SelectedValue to 0 needs an item with value 0 in the list. ASP.NET raises an
        ' error when the value is not among the bound items.
        ddlModeOFArrival.SelectedValue = 0
        ' Index 1 selects the second item. For the checkbox lists, setting SelectedIndex clears
        ' the other checked items and checks only that one.
        rbtLstEducator.SelectedIndex = 1
        rbtnlstAdmisDischarge.SelectedIndex = 0
        chkLstPrec.SelectedIndex = 1
        chkLstSick.SelectedIndex = 1
        chkLstAttested.SelectedIndex = 1
        chkLstInstrnGiven.SelectedIndex = 1
        chkLsInstructions.ClearSelection()
        hdnNaCode.Value = 0
        hdnNaSlno.Value = 0
        hdnPageMode.Value = AssessmentMode.[New]
        hdnVsSlno.Value = 0

    End Sub

    ''' <summary>
    ''' Fills the page for the patient and visit given in the query string. It chooses between
    ''' editing the visit's stored ER assessment and starting a new one. Prior data goes into the
    ''' controls through LoadPrevNextAssessments, then the doctor's department is looked up and
    ''' previous entries are loaded. Session keeps the nurse notes table, and the Prev and Next
    ''' counters are set to 0.
    ''' </summary>
    Public Sub LoadPatientDetails()
        Dim _objBll As New InPatientBLL
        Dim _tabIp As New DataTable
        Dim _ptname As String
        Dim _docCode As String
        Dim _objDoctorSettingsDto As New DoctorSettingsDto
        Dim _objBllSet As SettingsBLL
        Dim dtNurse As New DataTable
        Dim vsdate As DateTime
        Dim valdate As Integer = 0
        _objDoctorSettingsDto = New DoctorSettingsDto
        _objBllSet = New SettingsBLL
        ' Doctor settings are read before the Try, so an error here is not logged by this method's
        ' handler.
        _objDoctorSettingsDto = _objBllSet.GetDoctorSettings(Request("DoCode"))

        Dim dt As Date
        If Not IsNothing(Request("VisitDate")) Then
            ' VisitDate is parsed as dd/MM/yyyy into dt, which is the date later passed to
            ' GetPatientDetails. Without VisitDate, dt keeps the default Date value.
            _genFun.ConvertToDate(Request("VisitDate"), dt, "dd/MM/yyyy")
            ' Arrival time is the VisitDate text, then a space, then the current server time as
            ' HH:mm.
            txtArrivalTime.Value = Request("VisitDate") & " " & Date.Now.ToString("HH:mm")
        End If
        Dim _pid As String = Request("Pt_No")

        _docCode = Request("DoCode")
        Dim _vsdate As String

        If Not IsNothing(Request("VisitNo")) Then
            _vsdate = Request("VisitNo")
        Else
            _vsdate = ""
        End If

        Try
            ' A missing Pt_No leaves _pid as Nothing. Length then throws, and the Catch below logs
            ' it, skipping the rest of the method.
            If _pid.Length > 0 Then
                _tabIp = _objCaredeskBLL.GetPatientDetails(_pid, dt)
                ' Only the first patient row is used. A DBNull name becomes an empty string.
                _ptname = IIf(IsDBNull(_tabIp.Rows(0)("PTC_PTNAME")), "", _tabIp.Rows(0)("PTC_PTNAME"))
                _objCareDeskdto.PatientNo = _pid
                dtNurse = _objCaredeskBLL.GetNurseNotes(_pid, Request("VisitNo"), "ERASSESSMENT")

                ' Edit path: the visit has stored ER nurse notes and hdnNewMode is 0. AndAlso
                ' guards Rows.Count against a Nothing table, but the trailing And always evaluates
                ' hdnNewMode.
                If dtNurse IsNot Nothing AndAlso dtNurse.Rows.Count > 0 And hdnNewMode.Value = "0" Then
                    hdnVsSlno.Value = Request("VisitNo")

                    If Not IsDBNull(dtNurse.Rows(0)("NA_CODE")) Then
                        hdnNaCode.Value = CType(dtNurse.Rows(0)("NA_CODE"), Integer)
                    End If
                    If Not IsDBNull(dtNurse.Rows(0)("NA_SLNO")) Then
                        hdnNaSlno.Value = CType(dtNurse.Rows(0)("NA_SLNO"), Integer)
                    Else
                        hdnNaSlno.Value = ""
                    End If

                    hdnPageMode.Value = AssessmentMode.Edit

                    If Not IsDBNull(dtNurse.Rows(0)("ENT_DATE")) Then
                        ' ENT_DATE is formatted to text and parsed back into vsdate. vsdate is the
                        ' entry date used to find neighbouring assessments and previous entries.
                        Dim ssdt As String = _genFun.GetDateString(dtNurse.Rows(0)("ENT_DATE"), "dd/MM/yyyy HH:mm:ss")
                        _genFun.ConvertToDate(ssdt, vsdate, "dd/MM/yyyy HH:mm:ss")
                    End If

                    ' With BlockAssessmentEdit on, Save stays enabled only for the user who wrote
                    ' the entry. A DBNull author leaves the button unchanged.
                    If hdnBlockEdit.Value = True Then
                        If Not IsDBNull(dtNurse.Rows(0)("US_CODE")) Then
                            If dtNurse.Rows(0)("US_CODE") <> Session("UserCode") Then
                                btnSave.Enabled = False
                            Else
                                btnSave.Enabled = True
                            End If
                        End If
                    End If

                    If Not IsDBNull(dtNurse.Rows(0)("NA_SLNO")) Then
                        ' Setting valdate to 1 records that the stored assessment was loaded,
                        ' which skips the history load below.
                        LoadPrevNextAssessments(vsdate, CType(dtNurse.Rows(0)("NA_SLNO"), Integer))
                        valdate = 1
                    End If

                ElseIf hdnNewMode.Value = "1" Or dtNurse.Rows.Count = 0 Then
                    ' New path: hdnNewMode is 1 or the visit has no stored notes. The visit number
                    ' is still kept and both assessment keys are set to 0.
                    hdnVsSlno.Value = Request("VisitNo")
                    hdnNaCode.Value = 0
                    hdnNaSlno.Value = 0
                    hdnPageMode.Value = AssessmentMode.[New]
                End If

                If valdate = 0 Then
                    ' When nothing was loaded above and the doctor's LoadHistory setting is Y, the
                    ' previous assessment is fetched. Resultset PrevHistory sends its values
                    ' through LoadPreviousValuestoControls, and the mode is then forced back to
                    ' New.
                    If _objDoctorSettingsDto.LoadHistory = "Y" Then
                        PrevData = "Previous"
                        Resultset = "PrevHistory"
                        LoadPrevNextAssessments(vsdate, CType(Request("NASLNO"), Integer), PrevData, Request("pt_no"), Request("DoCode"))
                        hdnPageMode.Value = AssessmentMode.[New]
                    End If
                End If



                ' An ENTDate parameter sets Edit mode again whenever hdnNewMode is 0. This
                ' includes the history case just above.
                If Not IsNothing(Request("ENTDate")) And hdnNewMode.Value = "0" Then
                    hdnPageMode.Value = AssessmentMode.Edit
                End If

                Session("dtNurse") = dtNurse
                Session("PrevCount") = 0
                Session("NextCount") = 0
            End If

            ' The department lookup runs only for a specific doctor code. An empty code or All
            ' clears hdnDeptCode. A missing DoCode leaves _docCode as Nothing, so Length throws
            ' into the Catch.
            If _docCode.Length > 0 And _docCode <> "All" Then
                Dim tabDept As DataTable = _objCaredeskBLL.GetDoctorName(_docCode)
                If Not IsDBNull(tabDept.Rows(0)("DOC_NAME")) Then
                    hdnDeptCode.Value = tabDept.Rows(0)("DT_CODE").ToString()
                End If
            Else
                hdnDeptCode.Value = ""
            End If

            ' Runs on both paths. vsdate keeps the default date unless a stored entry supplied
            ' ENT_DATE.
            LoadPreviousEntries(vsdate)


        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name _
                                                & " , " & "Exception: " + ex.Message _
                                                & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try
    End Sub

    ''' <summary>
    ''' Loads an assessment and its child lists. Assessment rows are found by entry date and serial
    ''' number; pain entries and nurse notes are found by serial number. The patient number and
    ''' doctor code are read from the request, not from the PtNo and DoCode parameters. The
    ''' page-level Resultset picks which loader fills the controls. An empty result binds nothing.
    ''' </summary>
    Public Sub LoadPrevNextAssessments(ByVal ENT_date As DateTime, ByVal NaSlno As Integer, Optional ByVal PrevData As String = "", Optional ByVal PtNo As String = "", Optional ByVal DoCode As String = "")


        Try
            Dim dtAssessment As DataTable
            Dim nursenotes As String
            dtAssessment = _objCaredeskBLL.LoadPrevNextAssessments(ENT_date, NaSlno, PrevData, Request("pt_no"), Request("DoCode"), "ERASSESSMENT")
            Dim TableNursepain As DataTable = _objCaredeskBLL.GetPainAssessments(NaSlno)
            Dim dtNursingnotes As DataTable = _objCaredeskBLL.GetERNursesNotes(NaSlno, PrevData, Request("pt_no"), Request("DoCode"))

            If dtAssessment IsNot Nothing AndAlso dtAssessment.Rows.Count > 0 Then
                If Resultset = "PrevHistory" Then
                    LoadPreviousValuestoControls(dtAssessment)
                Else
                    LoadValuestoControls(dtAssessment)
                End If
                If dtAssessment IsNot Nothing Then
                    nursenotes = _objCaredeskBLL.GetNurseNotesOnDate(Request("Pt_No"), Request("VisitNo"), NaSlno)
                    ' Same author check as in LoadPatientDetails, based on the user code returned
                    ' by GetNurseNotesOnDate. An empty result leaves Save unchanged.
                    If hdnBlockEdit.Value = True Then
                        If Not String.IsNullOrEmpty(nursenotes) Then
                            If nursenotes <> Session("UserCode") Then
                                btnSave.Enabled = False
                            Else
                                btnSave.Enabled = True
                            End If
                        End If
                    End If

                    If dtNursingnotes IsNot Nothing AndAlso dtNursingnotes.Rows.Count > 0 Then
                        ' ItemCancel is added so the bound table carries the same column as the
                        ' empty table built by fillGridNursingReports.
                        dtNursingnotes.Columns.Add("ItemCancel")
                        RptrNursingReports.DataSource = dtNursingnotes
                        RptrNursingReports.DataBind()
                    End If
                    If TableNursepain IsNot Nothing AndAlso TableNursepain.Rows.Count > 0 Then
                        ' Adds the text shown for each pain score. Even scores from 0 to 10 get a
                        ' label and odd scores just the number. A value outside 0 to 10 leaves the
                        ' description empty. For example, intensity 6 gives 6-Severe Pain.
                        TableNursepain.Columns.Add(New DataColumn("NP_INTENSITYDESC"))
                        Dim painRow As DataRow

                        For Each painRow In TableNursepain.Rows
                            Dim intensity As Object = painRow("NP_INTENSITY")
                            If intensity = 0 Then
                                painRow("NP_INTENSITYDESC") = "0-No Pain"
                            ElseIf intensity = 1 Then
                                painRow("NP_INTENSITYDESC") = "1"
                            ElseIf intensity = 2 Then
                                painRow("NP_INTENSITYDESC") = "2-Mild Pain"
                            ElseIf intensity = 3 Then
                                painRow("NP_INTENSITYDESC") = "3"
                            ElseIf intensity = 4 Then
                                painRow("NP_INTENSITYDESC") = "4-Moderate Pain"
                            ElseIf intensity = 5 Then
                                painRow("NP_INTENSITYDESC") = "5"
                            ElseIf intensity = 6 Then
                                painRow("NP_INTENSITYDESC") = "6-Severe Pain"
                            ElseIf intensity = 7 Then
                                painRow("NP_INTENSITYDESC") = "7"
                            ElseIf intensity = 8 Then
                                painRow("NP_INTENSITYDESC") = "8-Very Severe Pain"
                            ElseIf intensity = 9 Then
                                painRow("NP_INTENSITYDESC") = "9"
                            ElseIf intensity = 10 Then
                                painRow("NP_INTENSITYDESC") = "10-Worst Possible Pain"
                            End If
                            ' AcceptChanges after each row marks the table unchanged, so the added
                            ' descriptions are not held as pending row edits.
                            TableNursepain.AcceptChanges()
                        Next painRow


                        TableNursepain.Columns.Add("ItemCancel")
                        RptrPainAssess.DataSource = TableNursepain
                        RptrPainAssess.DataBind()
                    End If
                End If

                ' Previous entries are refreshed with the same entry date, whichever loader ran.
                ' Because LoadPatientDetails also calls LoadPreviousEntries afterwards, it runs
                ' twice on those paths.
                LoadPreviousEntries(ENT_date)

            Else
                ' When no assessment rows come back, the repeaters keep what they had and the
                ' message fades out after 3 seconds.
                ShowMessage("No details found!..", True)

            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name _
                                               & " , " & "Exception: " + ex.Message _
                                               & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try
    End Sub
#End Region

End Class
