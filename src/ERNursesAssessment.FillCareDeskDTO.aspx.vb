Imports Cylaza.Mediware.CAS.Domain.Interface
Imports Cylaza.Mediware.CAS.Domain

Imports System.Web
Imports System.Web.UI

Imports Cylaza.Mediware.CAS.Domain.Repositories
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS.Core
Imports System.Web.UI.HtmlControls

Partial Public Class CareDesk_ERNursesAssessment

    Inherits System.Web.UI.Page


    ''' <summary>
    ''' Copies the page's fields into _objCareDeskdto for SaveERCareDeskNote. Text fields have their
    ''' quotes doubled, blank dates become Date.MinValue (stored as NULL), and radio and check lists
    ''' become single-letter codes. Answers False after an invalid informed time or any exception,
    ''' which is logged; otherwise True.
    ''' </summary>
    Public Function FillCareDeskDTO() As Boolean
        Dim objGen As New GenFunction
        Try
            ' An empty Pt_No skips all filling and still answers True. A missing one makes Length
            ' throw, which the Catch logs before answering False.
            If Request("Pt_No").Length > 0 Then

                _objCareDeskdto.MultiHospitalCode = Session("HoCode")
                ' The parse result is ignored here: a VisitDate that fits none of the day-first
                ' formats leaves Date.MinValue, which is stored as NULL.
                objGen.ConvertToDate(Request("VisitDate"), _objCareDeskdto.VisitDate, "dd/MM/yyyy")
                _objCareDeskdto.PatientNo = Request("Pt_No")
                _objCareDeskdto.DocCode = Request("DoCode")
                _objCareDeskdto.UserCode = Session("UserCode").ToString()

                ' These hidden-field strings are converted to Integer on assignment, so text that
                ' isn't a whole number, "" included, throws into the Catch. hdnPageMode 1 with a
                ' positive hdnNaSlno updates that entry; the save inserts in every other case.
                _objCareDeskdto.PageMode = hdnPageMode.Value
                _objCareDeskdto.VisitStatus = Request("VisitStatus")
                _objCareDeskdto.VisitSlNo = hdnVsSlno.Value
                _objCareDeskdto.NACode = hdnNaCode.Value
                _objCareDeskdto.NASlno = hdnNaSlno.Value

                ' Date.Now.ToString() follows the thread's culture, and it reads back only where
                ' that text fits one of ConvertToDate's day-first formats, such as dd/MM/yyyy
                ' HH:mm:ss. Otherwise ENT_DATE stays Date.MinValue, which an insert replaces with
                ' the current time, and EditDate is stored as NULL.
                objGen.ConvertToDate(Date.Now.ToString(), _objCareDeskdto.ENT_DATE, "dd/MM/yyyy")
                objGen.ConvertToDate(Date.Now.ToString(), _objCareDeskdto.EditDate, "dd/MM/yyyy")


                ' Nothing for a Date is Date.MinValue, the value the save binds as NULL; the other
                ' blank dates below are handled alike.
                If txtArrivalTime.Value <> "" Then
                    objGen.ConvertToDate(txtArrivalTime.Value, _objCareDeskdto.ARRIVALTIME, "dd/MM/yyyy HH:mm")
                Else
                    _objCareDeskdto.ARRIVALTIME = Nothing
                End If

                ' The value "0" is stored as no mode, because "" becomes NULL on save.
                If ddlModeOFArrival.SelectedValue = "0" Then
                    _objCareDeskdto.ModeofArrival = ""
                Else
                    _objCareDeskdto.ModeofArrival = ddlModeOFArrival.SelectedValue
                End If


                _objCareDeskdto.FALLRISKSCORE = txt_FallRiskScore.Value

                ' Quotes are doubled here and undone by CareDeskBLL's Text before binding:
                ' patient's becomes patient''s here and is stored as patient's.
                _objCareDeskdto.Complaints = txtchiefCompl.InnerText.Replace("'", "''")

                _objCareDeskdto.PastHistory = txtPastMedicalHistory.InnerText.Replace("'", "''")

                ' Joins the texts of the ticked items with ", ": ticking A and C of A, B, C gives
                ' "A, C". Ticking none gives "", which is stored as NULL.
                _objCareDeskdto.PASTMEDHISTORY = String.Join(", ", (From item As ListItem In chkpastmedicalItems.Items
                                                                    Where item.Selected
                                                                Select item.Text).ToArray())


                If txtLMP.Value <> "" Then
                    objGen.ConvertToDate(txtLMP.Value, _objCareDeskdto.LMP_DATE, "dd/MM/yyyy")
                Else _objCareDeskdto.LMP_DATE = Nothing
                End If


                ' CInt throws into the Catch on non-numeric text; a blank box leaves the property
                ' unset here, as for gravida and abortion.
                If txtPara.Value <> "" Then
                    _objCareDeskdto.PARA = CInt(txtPara.Value)
                End If

                If txtGravida.Value <> "" Then
                    _objCareDeskdto.GRAVIDA = CInt(txtGravida.Value)
                End If

                If txtAbortion.Value <> "" Then
                    _objCareDeskdto.ABORTION = CInt(txtAbortion.Value)
                End If

                _objCareDeskdto.ALIVE = txtNA.Value.Replace("'", "''")


                ' Triage is kept only when hdnTriage holds a code, and TRIAGE_DATE is then read
                ' from the VisitDate request value; without a code the triage fields aren't
                ' touched here.
                If hdnTriage.Value <> "" Then
                    objGen.ConvertToDate(Request("VisitDate"), _objCareDeskdto.TRIAGE_DATE, "dd/MM/yyyy HH:mm:ss")
                    _objCareDeskdto.CATriageExist = True
                    _objCareDeskdto.CATriage = hdnTriage.Value
                End If


                ' A blank doctor code becomes "", which is stored as NULL.
                If hidattendeddoctor.Value.Trim <> "" Then
                    _objCareDeskdto.AttendedDDocode = hidattendeddoctor.Value.Trim
                Else
                    _objCareDeskdto.AttendedDDocode = ""

                End If

                ' Only the informed time is checked. Unreadable text shows a warning, focuses the
                ' box and redraws the date picker through startup scripts, then answers False so
                ' nothing is saved. The other times below leave Date.MinValue, and so NULL, on bad
                ' text.
                If Not txtInformedTimeDr1.Value = "" Then
                    If objGen.ConvertToDate(txtInformedTimeDr1.Value, _objCareDeskdto.INFORMDATE, "dd/MM/yyyy HH:mm") Then

                    Else
                        objGen.RunScript(Me, "ShowError('Warning','Invalid informed datetime'); $('#txtInformedTimeDr1').focus(); ", False)
                        objGen.RunScript(Me, "DrawDatePicker();", False)
                        Return False
                    End If

                Else _objCareDeskdto.INFORMDATE = Nothing
                End If
                If Not txtExaminedTimeDr1.Value = "" Then
                    objGen.ConvertToDate(txtExaminedTimeDr1.Value, _objCareDeskdto.AttendedDateTime, "dd/MM/yyyy HH:mm")

                Else _objCareDeskdto.AttendedDateTime = Nothing
                End If


                If hidTriageNurseCode.Value.Trim <> "" Then
                    _objCareDeskdto.TRIAGENURSE = hidTriageNurseCode.Value.Trim
                Else
                    _objCareDeskdto.TRIAGENURSE = ""

                End If
                If Not txtTimeTriageNurse.Value = "" Then
                    objGen.ConvertToDate(txtTimeTriageNurse.Value, _objCareDeskdto.TRIAGENURSEDATE, "dd/MM/yyyy HH:mm")

                Else _objCareDeskdto.TRIAGENURSEDATE = Nothing
                End If


                If hidERNurseCode.Value.Trim <> "" Then
                    _objCareDeskdto.ERNURSERECEIVED = hidERNurseCode.Value.Trim
                Else
                    _objCareDeskdto.ERNURSERECEIVED = ""

                End If
                If Not txtTimeERNurse.Value = "" Then
                    objGen.ConvertToDate(txtTimeERNurse.Value, _objCareDeskdto.ERNURSEDATE, "dd/MM/yyyy HH:mm")

                Else _objCareDeskdto.ERNURSEDATE = Nothing
                End If

                ' Selection "0" gives Y and "1" gives N for both education fields; no selection
                ' gives "".
                If rbtLstEducator.SelectedValue = "0" Then
                    _objCareDeskdto.EDUCATION = "Y"
                    _objCareDeskdto.EDUCATIONRECORD = "Y"
                ElseIf rbtLstEducator.SelectedValue = "1" Then
                    _objCareDeskdto.EDUCATION = "N"
                    _objCareDeskdto.EDUCATIONRECORD = "N"
                Else
                    _objCareDeskdto.EDUCATION = ""
                    _objCareDeskdto.EDUCATIONRECORD = ""

                End If

                If txtOtherPatientEdcu.Value <> "" Then
                    _objCareDeskdto.EDUCATIONOTHER = txtOtherPatientEdcu.Value.Replace("'", "''")

                Else
                    _objCareDeskdto.EDUCATIONOTHER = ""
                End If

                If txtPatientEducationRecord.Value <> "" Then
                    _objCareDeskdto.EDUCATIONREMARKS = txtPatientEducationRecord.Value.Replace("'", "''")

                Else
                    _objCareDeskdto.EDUCATIONREMARKS = ""
                End If

                If txtMedication.Value <> "" Then
                    _objCareDeskdto.Medication = txtMedication.InnerText.Replace("'", "''")
                Else
                    _objCareDeskdto.Medication = ""

                End If

                ' "0" means pain is present (Y) and "1" absent (N); any other value, none
                ' included, gives "".
                If rbtnlPresenceofPain.SelectedValue = "0" Then
                    _objCareDeskdto.Pain = "Y"
                ElseIf rbtnlPresenceofPain.SelectedValue = "1" Then
                    _objCareDeskdto.Pain = "N"
                ElseIf rbtnlPresenceofPain.SelectedValue <> "" Or rbtnlPresenceofPain.SelectedValue <> "2" Then
                    _objCareDeskdto.Pain = ""
                End If

                ' Pain Score
                _objCareDeskdto.PAIN_SCORE = getPainScore()


                ' The list is made new on every call, so a save without pain replaces the entry's
                ' stored pain rows with none.
                _objCareDeskdto.lstNursePain = New List(Of NurseAssesPain)
                Dim RowNo As Integer = 1
                ' AndAlso stops at "" and "2" before the numeric compare with 0 runs, so rows are
                ' read only when "0", pain present, is chosen.
                If rbtnlPresenceofPain.SelectedValue <> "2" AndAlso rbtnlPresenceofPain.SelectedValue <> "" AndAlso rbtnlPresenceofPain.SelectedValue = 0 Then
                    With RptrPainAssess
                        Dim i As Integer
                        For i = 0 To (RptrPainAssess.Items.Count - 1)
                            ' Rows marked "C" in hdnItemCancel are skipped, and RowNo numbers the
                            ' kept rows without gaps: with the first of three rows cancelled, the
                            ' other two get NpSlno 1 and 2.
                            If CType(.Items(i).FindControl("hdnItemCancel"), HtmlInputHidden).Value <> "C" Then
                                Dim objNrsePain As New NurseAssesPain
                                objNrsePain.NpLocation = CType(.Items(i).FindControl("hdnPainLocation"), HtmlInputHidden).Value
                                objNrsePain.NpIntensity = CType(.Items(i).FindControl("hdnPainIntensity"), HtmlInputHidden).Value
                                objNrsePain.NpFrequency = CType(.Items(i).FindControl("hdnPainFrequency"), HtmlInputHidden).Value
                                objNrsePain.NpDuration = CType(.Items(i).FindControl("hdnPainDuration"), HtmlInputHidden).Value

                                ' A blank character leaves NCHCode Nothing, which is stored as
                                ' NULL. Other text is converted to Integer and throws into the
                                ' Catch if it isn't numeric.
                                If CType(.Items(i).FindControl("hidPainCharacter"), HtmlInputHidden).Value <> "" Then
                                    objNrsePain.NCHCode = CType(.Items(i).FindControl("hidPainCharacter"), HtmlInputHidden).Value
                                End If

                                objNrsePain.NPRadiation = CType(.Items(i).FindControl("hdnRadiation"), HtmlInputHidden).Value
                                objNrsePain.NpSlno = RowNo
                                _objCareDeskdto.lstNursePain.Add(objNrsePain)
                                RowNo = RowNo + 1
                            End If

                        Next
                    End With
                End If

                ' Selection 1 marks the investigation as done (Y) and keeps its text with quotes
                ' doubled; a different selection stores N with an empty text. The ECG, radiology,
                ' referral and other blocks below follow the same rule.
                If rbtnLab.SelectedValue = 1 Then

                    If txtLab.Value <> "" Then
                        _objCareDeskdto.LAB = txtLab.InnerText.Replace("'", "''")
                    Else
                        _objCareDeskdto.LAB = ""
                    End If
                    _objCareDeskdto.LABINVGST = "Y"
                Else
                    _objCareDeskdto.LABINVGST = "N"
                    _objCareDeskdto.LAB = ""
                End If

                If rbtnECG.SelectedValue = 1 Then
                    If txtECG.Value <> "" Then
                        _objCareDeskdto.ECG = txtECG.InnerText.Replace("'", "''")
                    Else
                        _objCareDeskdto.ECG = ""
                    End If
                    _objCareDeskdto.ECGINVGST = "Y"
                Else
                    _objCareDeskdto.ECGINVGST = "N"
                    _objCareDeskdto.ECG = ""
                End If

                If rbtnRad.SelectedValue = 1 Then
                    If txtRadiology.Value <> "" Then
                        _objCareDeskdto.XRAY = txtRadiology.InnerText.Replace("'", "''")
                    Else
                        _objCareDeskdto.XRAY = ""
                    End If
                    _objCareDeskdto.XRAYINVGST = "Y"
                Else
                    _objCareDeskdto.XRAYINVGST = "N"
                    _objCareDeskdto.XRAY = ""
                End If

                If rbtnReferral.SelectedValue = 1 Then
                    If txtReferral.Value <> "" Then
                        _objCareDeskdto.REFERAL = txtReferral.InnerText.Replace("'", "''")
                    Else
                        _objCareDeskdto.REFERAL = ""
                    End If
                    _objCareDeskdto.REFERALINVGST = "Y"
                Else
                    _objCareDeskdto.REFERALINVGST = "N"
                    _objCareDeskdto.REFERAL = ""
                End If

                If rbtnOthers.SelectedValue = 1 Then
                    If txtOthers.Value <> "" Then
                        _objCareDeskdto.OTHERS = txtOthers.InnerText.Replace("'", "''")
                    Else
                        _objCareDeskdto.OTHERS = ""
                    End If
                    _objCareDeskdto.OTHERSINVGST = "Y"
                Else
                    _objCareDeskdto.OTHERSINVGST = "N"
                    _objCareDeskdto.OTHERS = ""
                End If


                ' Unlike pain rows, notes keep the page's own NRN_SLNO, and rows marked "C" are
                ' left out. The save deletes and rewrites all of the entry's notes from this list.
                _objCareDeskdto.lstNurseReports = New List(Of NursingReportsDto)
                With RptrNursingReports
                    Dim i As Integer
                    For i = 0 To (RptrNursingReports.Items.Count - 1)
                        If CType(.Items(i).FindControl("hdnItemCancel"), HtmlInputHidden).Value <> "C" Then
                            Dim objNrseRptDto As New NursingReportsDto
                            objNrseRptDto.FromER = CType(.Items(i).FindControl("hdnERValue"), HtmlInputHidden).Value
                            objNrseRptDto.NACode = hdnNaCode.Value
                            objNrseRptDto.NASlno = hdnNaSlno.Value
                            objNrseRptDto.NRC_DESC = CType(.Items(i).FindControl("hdnNRDesc"), HtmlInputHidden).Value.Replace("'", "''")
                            objNrseRptDto.NRC_MHCODE = Session("hocode")
                            ' A note time that fits none of ConvertToDate's formats for dd/MM/yyyy
                            ' HH:mm leaves NRD_DATE at Date.MinValue, which is stored as NULL.
                            objGen.ConvertToDate(CType(.Items(i).FindControl("hdnNRTime"), HtmlInputHidden).Value, objNrseRptDto.NRD_DATE, "dd/MM/yyyy HH:mm")
                            ' hdnNRSlno must hold a whole number; other text throws into the
                            ' Catch.
                            objNrseRptDto.NRN_SLNO = CType(.Items(i).FindControl("hdnNRSlno"), HtmlInputHidden).Value
                            objNrseRptDto.us_code = CType(.Items(i).FindControl("hdnUsCode"), HtmlInputHidden).Value

                            _objCareDeskdto.lstNurseReports.Add(objNrseRptDto)
                        End If
                    Next
                End With

                ' "1" is a discharge and "2" an admission; any other value clears all four fields
                ' and the time. In the discharge branch, a DISCHARGETO or ERDISCHARGEBY choice
                ' outside the listed values leaves that property unset here.
                If rbtnlstAdmisDischarge.SelectedValue = "1" Then
                    _objCareDeskdto.DISCHARGEDBY = hdnDischrgeDR.Value.Trim

                    If txtAdmissDischargeTime.Value <> "" Then
                        objGen.ConvertToDate(txtAdmissDischargeTime.Value, _objCareDeskdto.DMDISTIME, "dd/MM/yyyy HH:mm")
                    Else _objCareDeskdto.DMDISTIME = Nothing
                    End If

                    If chkLstDischrgTo.SelectedValue = "0" Then
                        _objCareDeskdto.DISCHARGETO = "H"
                    ElseIf chkLstDischrgTo.SelectedValue = "1" Then
                        _objCareDeskdto.DISCHARGETO = "O"
                    End If

                    If rbtnDischargeWith.SelectedValue = "0" Then
                        _objCareDeskdto.ERDISCHARGEBY = "S"
                    ElseIf rbtnDischargeWith.SelectedValue = "1" Then
                        _objCareDeskdto.ERDISCHARGEBY = "R"
                    ElseIf rbtnDischargeWith.SelectedValue = "2" Then
                        _objCareDeskdto.ERDISCHARGEBY = "A"
                    End If
                    _objCareDeskdto.ADMISSIONTO = ""

                ElseIf rbtnlstAdmisDischarge.SelectedValue = "2" Then

                    _objCareDeskdto.DISCHARGEDBY = ""
                    _objCareDeskdto.DISCHARGETO = ""

                    If txtAdmissionTO.Value <> "" Then
                        _objCareDeskdto.ADMISSIONTO = txtAdmissionTO.Value.Replace("'", "''")
                    Else
                        _objCareDeskdto.ADMISSIONTO = ""
                    End If
                    If txtAdmissDischargeTime.Value <> "" Then
                        objGen.ConvertToDate(txtAdmissDischargeTime.Value, _objCareDeskdto.DMDISTIME, "dd/MM/yyyy HH:mm")
                    Else _objCareDeskdto.DMDISTIME = Nothing
                    End If

                Else
                    _objCareDeskdto.DISCHARGEDBY = ""
                    _objCareDeskdto.DISCHARGETO = ""
                    _objCareDeskdto.ADMISSIONTO = ""
                    _objCareDeskdto.ERDISCHARGEBY = ""
                    _objCareDeskdto.DMDISTIME = Nothing
                End If

                _objCareDeskdto.LWBS = IIf(chkLWBS.Checked = True, "Y", "N")

                ' Only "0" gives Y; "1" and no selection both give N, for prescription, sick leave
                ' and attestation alike.
                If chkLstPrec.SelectedValue = "0" Then
                    _objCareDeskdto.PRESCRIPTION = "Y"
                ElseIf chkLstPrec.SelectedValue = "1" Then
                    _objCareDeskdto.PRESCRIPTION = "N"
                Else
                    _objCareDeskdto.PRESCRIPTION = "N"
                End If

                If chkLstSick.SelectedValue = "0" Then
                    _objCareDeskdto.SICKLEAVE = "Y"
                ElseIf chkLstSick.SelectedValue = "1" Then
                    _objCareDeskdto.SICKLEAVE = "N"
                Else
                    _objCareDeskdto.SICKLEAVE = "N"
                End If

                If chkLstAttested.SelectedValue = "0" Then
                    _objCareDeskdto.ATTESTED = "Y"
                ElseIf chkLstAttested.SelectedValue = "1" Then
                    _objCareDeskdto.ATTESTED = "N"
                Else
                    _objCareDeskdto.ATTESTED = "N"
                End If

                ' Only "0" marks instructions as given; "1" and no selection store N with no
                ' instructions.
                If chkLstInstrnGiven.SelectedValue = "0" Then
                    _objCareDeskdto.INSTRUCTIONGIVEN = "Y"
                    ' Choices "0" to "3" store the codes H, C, D and W. Choice "4" stores the
                    ' typed text with quotes doubled, or the word Others when the box is empty.
                    If chkLsInstructions.SelectedValue = "0" Then
                        _objCareDeskdto.INSTRUCTIONS = "H"

                    ElseIf chkLsInstructions.SelectedValue = "1" Then
                        _objCareDeskdto.INSTRUCTIONS = "C"
                    ElseIf chkLsInstructions.SelectedValue = "2" Then
                        _objCareDeskdto.INSTRUCTIONS = "D"
                    ElseIf chkLsInstructions.SelectedValue = "3" Then
                        _objCareDeskdto.INSTRUCTIONS = "W"
                    ElseIf chkLsInstructions.SelectedValue = "4" Then
                        _objCareDeskdto.INSTRUCTIONS = "O"
                        If txtInstructionOthers.Value <> "" Then
                            _objCareDeskdto.INSTRUCTIONS = txtInstructionOthers.Value.Replace("'", "''")
                        Else
                            _objCareDeskdto.INSTRUCTIONS = "Others"
                        End If
                    End If

                ElseIf chkLstInstrnGiven.SelectedValue = "1" Then
                    _objCareDeskdto.INSTRUCTIONGIVEN = "N"

                    _objCareDeskdto.INSTRUCTIONS = ""
                Else
                    _objCareDeskdto.INSTRUCTIONGIVEN = "N"
                    _objCareDeskdto.INSTRUCTIONS = ""
                End If


            End If
            ' Also reached when Pt_No is empty, with the dto left untouched.
            Return True
        Catch ex As Exception
            ' The log line names this method and the request's raw URL, and leaves source and user
            ' empty.
            objGen.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function


End Class
