' Fills the emergency nurse assessment page from one saved assessment record so that it can be
' edited. LoadValuestoControls reads only the first row of the given table and sets each input
' column by column, leaving a field blank when its column is DBNull. Stored single-letter codes
' are mapped to list values, and a nurse or doctor code is resolved to a display name through
' NurseStationBLL or CANewRegistrationBLL. Where a client section must be shown, hidden, enabled
' or disabled to match the data, the method also queues jQuery snippets through RunScript. Any
' exception is logged, and controls filled before the failure keep their values.
Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Domain.DataObjects
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports PER = Cylaza
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.HttpServerUtility
Imports System.IO

Partial Class CareDesk_ERNursesAssessment
    Inherits System.Web.UI.Page
#Region "LoadValusToControls"
    ''' <summary>
    ''' Expects a table whose first row carries every column named below. A missing column or an
    ''' empty table throws inside the Try, so the error is only logged and the remaining controls
    ''' stay as they were. The method writes its results straight into the page's controls and
    ''' hidden fields and returns nothing.
    ''' </summary>
    Public Sub LoadValuestoControls(ByVal dtAssessment As DataTable)

        ' The registration and nurse-station helpers are created once here and reused for every
        ' doctor and nurse lookup below.
        Dim objcanewregBLL As New CANewRegistrationBLL
        Dim dtAttendedDoctor As DataTable
        Dim objNurseStationBLL As New NurseStationBLL
        Dim objnurse As DataTable

        ' Both tables start empty so each lookup branch has a defined table to replace.
        dtAttendedDoctor = New DataTable
        objnurse = New DataTable
        Try
            With dtAssessment
                ' Only row 0 is read; any extra rows in the table are ignored.
                Dim drNurseAssessment As DataRow = dtAssessment.Rows(0)
                ''Triage

                If Not IsDBNull(drNurseAssessment("NAD_ARRIVALTIME")) Then
                    ' Arrival time is shown day-first with a 24-hour clock, the same format as the
                    ' other timestamp fields below; the date-only LMP field uses "dd/MM/yyyy".
                    txtArrivalTime.Value = _genFun.GetDateString(drNurseAssessment("NAD_ARRIVALTIME"), "dd/MM/yyyy HH:mm")


                Else
                    txtArrivalTime.Value = ""
                End If
                ' A null mode leaves the drop-down selection unchanged, and so does any code other
                ' than N, A, S, W or C.
                If Not IsDBNull(drNurseAssessment("MODE_ARRIVAL")) Then
                    If drNurseAssessment("MODE_ARRIVAL") = "N" Then
                        ' Code "N" is the one case that does not reuse the letter: it selects the
                        ' list item whose value is 0.
                        ddlModeOFArrival.SelectedValue = 0
                    ElseIf (drNurseAssessment("MODE_ARRIVAL")) = "A" Then
                        ddlModeOFArrival.SelectedValue = "A"

                    ElseIf (drNurseAssessment("MODE_ARRIVAL")) = "S" Then
                        ddlModeOFArrival.SelectedValue = "S"
                    ElseIf (drNurseAssessment("MODE_ARRIVAL")) = "W" Then
                        ddlModeOFArrival.SelectedValue = "W"
                    ElseIf (drNurseAssessment("MODE_ARRIVAL")) = "C" Then
                        ddlModeOFArrival.SelectedValue = "C"
                    End If

                End If
                ''Fall risk score

                txt_FallRiskScore.Value = IIf(Not IsDBNull(drNurseAssessment("NAC_FALLRISKSCORE")), drNurseAssessment("NAC_FALLRISKSCORE"), "")
                ''Chief COmplaint
                txtchiefCompl.InnerText = IIf(Not IsDBNull(drNurseAssessment("NAC_COMPLAINT")), drNurseAssessment("NAC_COMPLAINT"), "")
                ''Past Medical history

                txtPastMedicalHistory.InnerText = IIf(Not IsDBNull(drNurseAssessment("PastHistory")), drNurseAssessment("PastHistory"), "")
                ''NAC_PASTMEDHISTORY
                If Not IsDBNull(drNurseAssessment("NAC_PASTMEDHISTORY")) Then
                    ' The column holds a comma-separated list of condition names. Each entry is
                    ' trimmed, so "Asthma, HTN" selects items 0 and 3.
                    Dim strArr = drNurseAssessment("NAC_PASTMEDHISTORY").ToString().Split(",")

                    For Each strItem As String In strArr

                        ' Matching is exact and case-sensitive after trimming. It selects
                        ' checkboxes by position, so the list items must stay in this order:
                        ' Asthma, COPD, DM, HTN, Heart Disease, Epilepsy, Psychological Disorders,
                        ' None. Unknown names are skipped, and a repeated name just selects the
                        ' same item again.
                        If strItem.Trim() = "Asthma" Then
                            chkpastmedicalItems.Items(0).Selected = True
                        ElseIf strItem.Trim() = "COPD" Then
                            chkpastmedicalItems.Items(1).Selected = True
                        ElseIf strItem.Trim() = "DM" Then
                            chkpastmedicalItems.Items(2).Selected = True
                        ElseIf strItem.Trim() = "HTN" Then
                            chkpastmedicalItems.Items(3).Selected = True
                        ElseIf strItem.Trim() = "Heart Disease" Then
                            chkpastmedicalItems.Items(4).Selected = True
                        ElseIf strItem.Trim() = "Epilepsy" Then
                            chkpastmedicalItems.Items(5).Selected = True
                        ElseIf strItem.Trim() = "Psychological Disorders" Then
                            chkpastmedicalItems.Items(6).Selected = True
                        ElseIf strItem.Trim() = "None" Then
                            chkpastmedicalItems.Items(7).Selected = True
                        End If


                    Next

                End If

                ' The record keys go into hidden fields and default to "0" when null, so they are
                ' posted back with the form.
                hdnNaCode.Value = IIf(Not IsDBNull(drNurseAssessment("NA_CODE")), drNurseAssessment("NA_CODE"), "0")
                hdnNaSlno.Value = IIf(Not IsDBNull(drNurseAssessment("NA_SLNO")), drNurseAssessment("NA_SLNO"), "0")
                ' Marks the page as editing an existing assessment, because values were just
                ' loaded from a stored record.
                hdnPageMode.Value = AssessmentMode.Edit

                If Not IsDBNull(drNurseAssessment("LMP_DATE")) Then
                    txtLMP.Value = _genFun.GetDateString(drNurseAssessment("LMP_DATE"), "dd/MM/yyyy")
                Else
                    txtLMP.Value = ""
                End If

                txtPara.Value = IIf(Not IsDBNull(drNurseAssessment("NAN_PARA")), drNurseAssessment("NAN_PARA"), "")

                txtGravida.Value = IIf(Not IsDBNull(drNurseAssessment("NAN_GRAVIDA")), drNurseAssessment("NAN_GRAVIDA"), "")
                txtAbortion.Value = IIf(Not IsDBNull(drNurseAssessment("NAN_ABORTION")), drNurseAssessment("NAN_ABORTION"), "")

                txtNA.Value = IIf(Not IsDBNull(drNurseAssessment("NAC_ALIVE")), drNurseAssessment("NAC_ALIVE"), "")


                ' Triage is restored only while the triage section is visible. For each code (I,
                ' O, W, D or E), the matching radio button is checked on the server and by client
                ' script, and the code is kept in hdnTriage. Any other code changes nothing.
                If Not IsDBNull(drNurseAssessment("TRIAGE")) Then
                    If divtriage.Visible = True Then
                        If drNurseAssessment("TRIAGE").ToString = "I" Then

                            RunScript("$('#OPtImedte').attr('checked', 'checked');", True)
                            OPtImedte.Checked = True
                            hdnTriage.Value = "I"
                        ElseIf drNurseAssessment("TRIAGE").ToString = "O" Then
                            RunScript("$('#OPtObser').attr('checked', 'checked');", True)
                            OPtObser.Checked = True
                            hdnTriage.Value = "O"
                        ElseIf drNurseAssessment("TRIAGE").ToString = "W" Then
                            RunScript("$('#OPtWait').attr('checked', 'checked');", True)
                            OPtWait.Checked = True
                            hdnTriage.Value = "W"
                        ElseIf drNurseAssessment("TRIAGE").ToString = "D" Then
                            RunScript("$('#OPtDismis').attr('checked', 'checked');", True)
                            OPtDismis.Checked = True
                            hdnTriage.Value = "D"
                        ElseIf drNurseAssessment("TRIAGE").ToString = "E" Then
                            RunScript("$('#OPtExptnt').attr('checked', 'checked');", True)
                            OPtExptnt.Checked = True
                            hdnTriage.Value = "E"
                        End If
                    End If
                End If

                If Not IsDBNull(drNurseAssessment("NAC_TRIAGENURSE")) Then

                    ' The nurse filter is passed as a raw condition fragment, so single quotes in
                    ' the stored code are doubled to keep it inside the quoted literal.
                    objnurse = objNurseStationBLL.GetNurses(" AND nr_slno='" & drNurseAssessment("NAC_TRIAGENURSE").ToString().Replace("'", "''") & "'")

                    If objnurse.Rows.Count > 0 Then
                        ' A found nurse with a blank name is treated like no match: both the name
                        ' box and the hidden code are cleared.
                        If objnurse.Rows(0).Item("nr_name") <> "" Then
                            txtTriageNurse.Value = objnurse.Rows(0).Item("nr_name")
                            hidTriageNurseCode.Value = objnurse.Rows(0).Item("nr_Slno")


                        Else
                            txtTriageNurse.Value = String.Empty
                            hidTriageNurseCode.Value = String.Empty


                        End If
                    Else
                        txtTriageNurse.Value = String.Empty
                        hidTriageNurseCode.Value = String.Empty
                    End If
                Else
                    txtTriageNurse.Value = String.Empty
                    hidTriageNurseCode.Value = String.Empty
                End If

                If Not IsDBNull(drNurseAssessment("NAD_TRIAGENURSEDATE")) Then
                    ''Triage Nurse & Date
                    txtTimeTriageNurse.Value = _genFun.GetDateString(drNurseAssessment("NAD_TRIAGENURSEDATE"), "dd/MM/yyyy HH:mm")
                Else
                    txtTimeTriageNurse.Value = ""
                End If
                ' The staff ID box always shows the raw stored code, even when the name lookup
                ' above found nothing.
                txtStaffIDTriageNurse.Value = IIf(Not IsDBNull(drNurseAssessment("NAC_TRIAGENURSE")), drNurseAssessment("NAC_TRIAGENURSE"), "")

                ''ER nurse Received
                If Not IsDBNull(drNurseAssessment("NAC_ERNURSERECEIVED")) Then

                    ' Same lookup and clearing rules as the triage nurse, applied to the receiving
                    ' ER nurse.
                    objnurse = objNurseStationBLL.GetNurses(" AND nr_slno='" & drNurseAssessment("NAC_ERNURSERECEIVED").ToString().Replace("'", "''") & "'")

                    If objnurse.Rows.Count > 0 Then
                        If objnurse.Rows(0).Item("nr_name") <> "" Then

                            txtERNurseRecvd.Value = objnurse.Rows(0).Item("nr_name")
                            hidERNurseCode.Value = objnurse.Rows(0).Item("nr_Slno")


                        Else
                            txtERNurseRecvd.Value = String.Empty
                            hidERNurseCode.Value = String.Empty


                        End If
                    Else
                        txtERNurseRecvd.Value = String.Empty
                        hidERNurseCode.Value = String.Empty
                    End If
                Else
                    txtERNurseRecvd.Value = String.Empty
                    hidERNurseCode.Value = String.Empty
                End If
                If Not IsDBNull(drNurseAssessment("NAD_ERNURSEDATE")) Then
                    txtTimeERNurse.Value = _genFun.GetDateString(drNurseAssessment("NAD_ERNURSEDATE"), "dd/MM/yyyy HH:mm")
                Else
                    txtTimeERNurse.Value = ""
                End If
                ' Like the triage staff ID, this shows the stored code regardless of whether the
                ' name lookup succeeded.
                txtStaffIDERNurse.Value = IIf(Not IsDBNull(drNurseAssessment("NAC_ERNURSERECEIVED")), drNurseAssessment("NAC_ERNURSERECEIVED"), "")
                ''Attended doctor


                If Not IsDBNull(drNurseAssessment("NAC_AttendDocode")) Then
                    ' The whole doctor list for the "CA" context is loaded and then filtered in
                    ' memory by DO_CODE.
                    dtAttendedDoctor = objcanewregBLL.GetDoctors("", "CA")
                    Dim drAttendedRows As DataRow() = dtAttendedDoctor.Select("DO_CODE='" & drNurseAssessment("NAC_AttendDocode") & "'")
                    ' CopyToDataTable throws when given no rows, so an unmatched code falls back
                    ' to an empty clone with the same columns, and the Count check below then
                    ' clears the fields.
                    dtAttendedDoctor = If(drAttendedRows.Length > 0, drAttendedRows.CopyToDataTable, dtAttendedDoctor.Clone)


                    If dtAttendedDoctor.Rows.Count > 0 Then
                        If dtAttendedDoctor.Rows(0).Item("DOC_NAME") <> "" Then
                            txtAttendeddoctor.Value = dtAttendedDoctor.Rows(0).Item("DOC_NAME")
                            hidattendeddoctor.Value = dtAttendedDoctor.Rows(0).Item("DO_CODE")


                        Else
                            txtAttendeddoctor.Value = String.Empty
                            hidattendeddoctor.Value = String.Empty

                        End If
                    Else
                        txtAttendeddoctor.Value = String.Empty
                        hidattendeddoctor.Value = String.Empty
                    End If
                Else
                    txtAttendeddoctor.Value = String.Empty
                    hidattendeddoctor.Value = String.Empty
                End If
                If Not IsDBNull(drNurseAssessment("NAD_INFORMDATE")) Then
                    txtInformedTimeDr1.Value = _genFun.GetDateString(drNurseAssessment("NAD_INFORMDATE"), "dd/MM/yyyy HH:mm")
                Else
                    txtInformedTimeDr1.Value = ""
                End If
                If Not IsDBNull(drNurseAssessment("NAD_AttendDateTime")) Then
                    txtExaminedTimeDr1.Value = _genFun.GetDateString(drNurseAssessment("NAD_AttendDateTime"), "dd/MM/yyyy HH:mm")
                Else
                    txtExaminedTimeDr1.Value = ""
                End If
                'Education of patient/Son/responsible/family
                If Not IsDBNull(drNurseAssessment("NAC_EDUCATIONRECORD")) AndAlso drNurseAssessment("NAC_EDUCATIONRECORD") = "Y" Then
                    rbtLstEducator.SelectedValue = "0"
                    RunScript("$('#divPatientRecord').css('display', 'block');", True)
                    txtPatientEducationRecord.InnerText = If(Not IsDBNull(drNurseAssessment("NAC_EDUCATIONREMARKS")), drNurseAssessment("NAC_EDUCATIONREMARKS"), "")
                Else
                    rbtLstEducator.SelectedValue = "1"
                    RunScript("$('#divPatientRecord').css('display', 'none');", True)
                End If

                ' These free-text fields are filled whatever the education or investigation
                ' choices are, so hidden or disabled boxes can still hold stored text.
                txtOtherPatientEdcu.Value = If(Not IsDBNull(drNurseAssessment("NAC_EDUCATIONOTHER")), drNurseAssessment("NAC_EDUCATIONOTHER"), "")
                txtMedication.InnerText = If(Not IsDBNull(drNurseAssessment("MEDICATION")), drNurseAssessment("MEDICATION"), "")
                txtLab.InnerText = If(Not IsDBNull(drNurseAssessment("NAC_LAB")), drNurseAssessment("NAC_LAB"), "")
                txtECG.InnerText = If(Not IsDBNull(drNurseAssessment("NAC_ECG")), drNurseAssessment("NAC_ECG"), "")
                txtRadiology.InnerText = If(Not IsDBNull(drNurseAssessment("NAC_XRAY")), drNurseAssessment("NAC_XRAY"), "")
                txtReferral.InnerText = If(Not IsDBNull(drNurseAssessment("NAC_REFERAL")), drNurseAssessment("NAC_REFERAL"), "")
                txtOthers.InnerText = If(Not IsDBNull(drNurseAssessment("NAC_OTHERS")), drNurseAssessment("NAC_OTHERS"), "")

                ' For each investigation flag, "Y" selects "1" and enables its textbox, while any
                ' other non-null value selects "0" and disables it. A null flag leaves both the
                ' selection and the box untouched. This is the reverse of the education list,
                ' where "Y" maps to "0".
                If Not IsDBNull(drNurseAssessment("NAC_LABINVGST")) Then
                    If drNurseAssessment("NAC_LABINVGST") = "Y" Then
                        rbtnLab.SelectedValue = "1"
                        RunScript(" $('#txtLab').removeAttr('disabled');", True)
                    Else
                        rbtnLab.SelectedValue = "0"
                        RunScript(" $('#txtLab').attr('disabled', 'disabled');", True)
                    End If
                End If

                If Not IsDBNull(drNurseAssessment("NAC_XRAYINVGST")) Then
                    If drNurseAssessment("NAC_XRAYINVGST") = "Y" Then
                        rbtnRad.SelectedValue = "1"
                        RunScript(" $('#txtRadiology').removeAttr('disabled');", True)
                    Else
                        rbtnRad.SelectedValue = "0"
                        RunScript(" $('#txtRadiology').attr('disabled', 'disabled');", True)
                    End If
                End If

                If Not IsDBNull(drNurseAssessment("NAC_ECGINVGST")) Then
                    If drNurseAssessment("NAC_ECGINVGST") = "Y" Then
                        rbtnECG.SelectedValue = "1"
                        RunScript(" $('#txtECG').removeAttr('disabled');", True)
                    Else
                        rbtnECG.SelectedValue = "0"
                        RunScript(" $('#txtECG').attr('disabled', 'disabled');", True)
                    End If
                End If

                If Not IsDBNull(drNurseAssessment("NAC_REFERALINVGST")) Then
                    If drNurseAssessment("NAC_REFERALINVGST") = "Y" Then
                        rbtnReferral.SelectedValue = "1"
                        RunScript(" $('#txtReferral').removeAttr('disabled');", True)
                    Else
                        rbtnReferral.SelectedValue = "0"
                        RunScript(" $('#txtReferral').attr('disabled', 'disabled');", True)
                    End If
                End If

                If Not IsDBNull(drNurseAssessment("NAC_OTHERSINVGST")) Then
                    If drNurseAssessment("NAC_OTHERSINVGST") = "Y" Then
                        rbtnOthers.SelectedValue = "1"
                        RunScript(" $('#txtOthers').removeAttr('disabled');", True)
                    Else
                        rbtnOthers.SelectedValue = "0"
                        RunScript(" $('#txtOthers').attr('disabled', 'disabled');", True)
                    End If
                End If

                'Admission
                If Not IsDBNull(drNurseAssessment("NAC_ADMISSIONTO")) AndAlso drNurseAssessment("NAC_ADMISSIONTO") <> "" Then

                    txtAdmissionTO.Value = If(Not IsDBNull(drNurseAssessment("NAC_ADMISSIONTO")), drNurseAssessment("NAC_ADMISSIONTO"), "")
                    rbtnlstAdmisDischarge.SelectedValue = 2

                ElseIf Not IsDBNull(drNurseAssessment("NAC_DISCHARGETO")) Or Not IsDBNull(drNurseAssessment("NAC_ERDISCHARGEBY")) Then
                    rbtnlstAdmisDischarge.SelectedValue = 1


                    If Not IsDBNull(drNurseAssessment("NAC_DISCHARGETO")) Then
                        ' "H" maps to "0" and "O" to "1"; other codes leave the list unchanged.
                        If drNurseAssessment("NAC_DISCHARGETO") = "H" Then
                            chkLstDischrgTo.SelectedValue = "0"
                        ElseIf drNurseAssessment("NAC_DISCHARGETO") = "O" Then
                            chkLstDischrgTo.SelectedValue = "1"
                        End If
                    End If
                    If Not IsDBNull(drNurseAssessment("NAC_ERDISCHARGEBY")) Then
                        ' "S", "R" and "A" map to options 0, 1 and 2 in that order; any other code
                        ' leaves the selection as it was.
                        If drNurseAssessment("NAC_ERDISCHARGEBY") = "S" Then
                            rbtnDischargeWith.SelectedValue = "0"
                        ElseIf drNurseAssessment("NAC_ERDISCHARGEBY") = "R" Then
                            rbtnDischargeWith.SelectedValue = "1"
                        ElseIf drNurseAssessment("NAC_ERDISCHARGEBY") = "A" Then
                            rbtnDischargeWith.SelectedValue = "2"
                        End If
                    End If
                    'Case:28240 
                    If Not IsDBNull(drNurseAssessment("NAC_LWBS")) Then
                        ' Any non-null value other than "Y" explicitly clears the checkbox; null
                        ' leaves it unchanged.
                        If drNurseAssessment("NAC_LWBS") = "Y" Then
                            chkLWBS.Checked = True
                        Else
                            chkLWBS.Checked = False
                        End If
                    End If

                    If Not IsDBNull(drNurseAssessment("NAC_DISCHARGEDBYDR")) Then

                        ' The discharging doctor is looked up the same way as the attending
                        ' doctor. The empty-clone fallback likewise prevents CopyToDataTable from
                        ' throwing when nothing matches.
                        dtAttendedDoctor = objcanewregBLL.GetDoctors("", "CA")
                        Dim drDischargeRows As DataRow() = dtAttendedDoctor.Select("DO_CODE='" & drNurseAssessment("NAC_DISCHARGEDBYDR") & "'")
                        dtAttendedDoctor = If(drDischargeRows.Length > 0, drDischargeRows.CopyToDataTable, dtAttendedDoctor.Clone)
                        If dtAttendedDoctor.Rows.Count > 0 Then
                            If dtAttendedDoctor.Rows(0).Item("DOC_NAME") <> "" Then
                                txtDischargedBy.Value = dtAttendedDoctor.Rows(0).Item("DOC_NAME")
                                hdnDischrgeDR.Value = dtAttendedDoctor.Rows(0).Item("DO_CODE")


                            Else
                                txtDischargedBy.Value = String.Empty
                                hdnDischrgeDR.Value = String.Empty
                            End If
                        Else
                            txtDischargedBy.Value = String.Empty
                            hdnDischrgeDR.Value = String.Empty
                        End If
                    Else

                        txtDischargedBy.Value = String.Empty
                        hdnDischrgeDR.Value = String.Empty
                    End If

                End If
                ' Runs after both branches, even when neither matched. It triggers the list's
                ' client click handlers so they can react to whichever option was set above.
                _genFun.RunScript(Me, "$('#rbtnlstAdmisDischarge').click()", True)
                If Not IsDBNull(drNurseAssessment("NAD_ADMDISTIME")) Then
                    txtAdmissDischargeTime.Value = _genFun.GetDateString(drNurseAssessment("NAD_ADMDISTIME"), "dd/MM/yyyy HH:mm")
                Else
                    txtAdmissDischargeTime.Value = ""
                End If

                ' Prescription, sick leave and attestation share one mapping: "Y" selects "0", any
                ' other non-empty value selects "1", and null or empty leaves the list unchanged.
                If Not IsDBNull(drNurseAssessment("NAC_PRESCRIPTION")) Then
                    If drNurseAssessment("NAC_PRESCRIPTION") <> "" Then
                        If drNurseAssessment("NAC_PRESCRIPTION") = "Y" Then
                            chkLstPrec.SelectedValue = "0"
                        Else
                            chkLstPrec.SelectedValue = "1"
                        End If

                    End If


                End If
                If Not IsDBNull(drNurseAssessment("NAC_SICKLEAVE")) Then
                    If drNurseAssessment("NAC_SICKLEAVE") <> "" Then
                        If drNurseAssessment("NAC_SICKLEAVE") = "Y" Then
                            chkLstSick.SelectedValue = "0"
                        Else
                            chkLstSick.SelectedValue = "1"
                        End If

                    End If
                End If

                If Not IsDBNull(drNurseAssessment("NAC_ATTESTED")) Then
                    If drNurseAssessment("NAC_ATTESTED") <> "" Then
                        If drNurseAssessment("NAC_ATTESTED") = "Y" Then
                            chkLstAttested.SelectedValue = "0"
                        Else
                            chkLstAttested.SelectedValue = "1"
                        End If


                    End If

                End If

                If Not IsDBNull(drNurseAssessment("NAC_INSTRUCTIONGIVEN")) Then
                    If drNurseAssessment("NAC_INSTRUCTIONGIVEN") <> "" Then
                        ' When instructions were given, the instruction type is also restored.
                        ' Codes H, C, D and W map to options 0 to 3, and the literal "Others" maps
                        ' to 4.
                        If drNurseAssessment("NAC_INSTRUCTIONGIVEN") = "Y" Then
                            chkLstInstrnGiven.SelectedValue = "0"
                            If drNurseAssessment("NAC_INSTRUCTIONS").ToString = "H" Then
                                chkLsInstructions.SelectedValue = "0"
                            ElseIf drNurseAssessment("NAC_INSTRUCTIONS").ToString = "C" Then
                                chkLsInstructions.SelectedValue = "1"
                            ElseIf drNurseAssessment("NAC_INSTRUCTIONS").ToString = "D" Then
                                chkLsInstructions.SelectedValue = "2"
                            ElseIf drNurseAssessment("NAC_INSTRUCTIONS").ToString = "W" Then
                                chkLsInstructions.SelectedValue = "3"
                            ElseIf drNurseAssessment("NAC_INSTRUCTIONS").ToString = "Others" Then
                                chkLsInstructions.SelectedValue = "4"
                            ElseIf drNurseAssessment("NAC_INSTRUCTIONS").ToString <> "" Then
                                chkLsInstructions.SelectedValue = "4"
                                txtInstructionOthers.Value = drNurseAssessment("NAC_INSTRUCTIONS").ToString
                            End If
                        Else

                            chkLstInstrnGiven.SelectedValue = "1"
                        End If

                        ' Queued whenever the flag is non-empty, both for "Y" and for other
                        ' values, so the client handlers update to match.
                        _genFun.RunScript(Me, "$('#chkLstInstrnGiven').click()", True)

                    End If
                End If


                If Not IsDBNull(drNurseAssessment("PAIN_SCORE")) Then
                    ' A recorded score first enables the pain inputs. The presence check below
                    ' runs afterwards, so its enable or disable script is issued later in the same
                    ' call.
                    _genFun.RunScript(Me, "$('#div_PainAssess :input').prop('disabled', false);$('#div_painscore :input').prop('disabled', false);", True)

                    ' The value is converted to a string and matched exactly against "0" to "10".
                    ' A score of 7 checks chkpain7, while a value outside that set, such as "7.5",
                    ' checks no box.
                    Dim PainScore As String = drNurseAssessment("PAIN_SCORE")
                    Select Case (PainScore)
                        Case "0"
                            chkpain0.Checked = True
                        Case "1"
                            chkpain1.Checked = True
                        Case "2"
                            chkpain2.Checked = True
                        Case "3"
                            chkpain3.Checked = True
                        Case "4"
                            chkpain4.Checked = True
                        Case "5"
                            chkpain5.Checked = True
                        Case "6"
                            chkpain6.Checked = True
                        Case "7"
                            chkpain7.Checked = True
                        Case "8"
                            chkpain8.Checked = True
                        Case "9"
                            chkpain9.Checked = True
                        Case "10"
                            chkpain10.Checked = True
                    End Select


                End If

                If Not IsDBNull(drNurseAssessment("PAIN")) Then
                    ' "Y" selects "0" and enables the pain inputs. "N" selects "1" and disables
                    ' them, and is the only call here that passes False as RunScript's last
                    ' argument. Any other non-null value selects "2" and also disables them.
                    If drNurseAssessment("PAIN") = "Y" Then
                        rbtnlPresenceofPain.SelectedValue = "0"
                        _genFun.RunScript(Me, "$('#div_PainAssess :input').prop('disabled', false);$('#div_painscore :input').prop('disabled', false);", True)
                    ElseIf drNurseAssessment("PAIN") = "N" Then
                        rbtnlPresenceofPain.SelectedValue = "1"
                        _genFun.RunScript(Me, "$('#div_PainAssess :input').prop('disabled', true);$('#div_painscore :input').prop('disabled', true);", False)
                    Else
                        rbtnlPresenceofPain.SelectedValue = "2"
                        _genFun.RunScript(Me, "$('#div_PainAssess :input').prop('disabled', true);$('#div_painscore :input').prop('disabled', true);", True)
                    End If
                Else

                    ' With no presence flag stored, the pain inputs are disabled even if a score
                    ' was loaded above.
                    _genFun.RunScript(Me, "$('#div_PainAssess :input').prop('disabled', true);$('#div_painscore :input').prop('disabled', true);", True)

                End If

            End With

        Catch ex As Exception
            ' The log entry records the method name, the exception message and the raw request
            ' URL. The exception is not rethrown, so the page still renders with whatever was
            ' filled before the failure.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl(), ex, "", "")

        End Try
    End Sub

#End Region

End Class
