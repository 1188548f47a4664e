Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core


Partial Class CareDesk_ERNursesAssessment
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' The save handler only checks this box for being non-empty. Unlike the other time boxes it is
    ''' never parsed, so any non-blank text passes.
    ''' </summary>
    Protected WithEvents txtArrivalTime As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' This box and the three below it are optional. When filled, each must parse as dd/MM/yyyy
    ''' HH:mm into its own date field on _objCareDeskdto. When blank, that field is set to
    ''' Date.MinValue.
    ''' </summary>
    Protected WithEvents txtTimeTriageNurse As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtTimeERNurse As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtInformedTimeDr1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtExaminedTimeDr1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' The save handler requires this text area to have non-empty InnerText.
    ''' LoadPreviousValuestoControls fills it from the NAC_COMPLAINT column.
    ''' </summary>
    Protected WithEvents txtchiefCompl As Global.System.Web.UI.HtmlControls.HtmlTextArea

    ''' <summary>
    ''' Validates the header fields in a fixed order and stops at the first failure, showing a
    ''' warning and focusing that box. It then fills the care-desk object, saves it, fires the save
    ''' buttons inside the Allergies and Vitals frames, and on success reopens this page for the
    ''' saved entry.
    ''' </summary>
    Protected Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        'Save nurse assessment

        If txtArrivalTime.Value = "" Then
            ' Each early exit calls DrawDatePicker itself, because Exit Sub skips the call at the
            ' end of the method.
            _genFun.RunScript(Me, "ShowError('Warning','Please add arrival time'); $('#txtArrivalTime').focus(); ", False)
            _genFun.RunScript(Me, "DrawDatePicker();", False)
            Exit Sub
        End If
        If txtchiefCompl.InnerText = "" Then
            _genFun.RunScript(Me, "ShowError('Warning','Please add chief complaints'); $('#txtchiefCompl').focus(); ", False)
            _genFun.RunScript(Me, "DrawDatePicker();", False)
            Exit Sub
        End If

        ' ConvertToDate writes the parsed value straight into the object's field. A parse failure
        ' aborts the save before FillCareDeskDTO or the BLL save run.
        If txtTimeTriageNurse.Value <> "" Then
            If _genFun.ConvertToDate(txtTimeTriageNurse.Value, _objCareDeskdto.TRIAGENURSEDATE, "dd/MM/yyyy HH:mm") = False Then
                _genFun.RunScript(Me, "ShowError('Warning','Invalid triage nurse datetime'); $('#txtTimeTriageNurse').focus(); ", False)
                _genFun.RunScript(Me, "DrawDatePicker();", False)
                Exit Sub
            End If
        Else
            ' A blank box stores Date.MinValue rather than leaving the field untouched. This gives
            ' the field a fixed value for "no time entered" on every save.
            _objCareDeskdto.TRIAGENURSEDATE = Date.MinValue
        End If

        If txtTimeERNurse.Value <> "" Then
            If _genFun.ConvertToDate(txtTimeERNurse.Value, _objCareDeskdto.ERNURSEDATE, "dd/MM/yyyy HH:mm") = False Then
                _genFun.RunScript(Me, "ShowError('Warning','Invalid ER nurse received datetime'); $('#txtTimeERNurse').focus(); ", False)
                _genFun.RunScript(Me, "DrawDatePicker();", False)
                Exit Sub
            End If
        Else
            _objCareDeskdto.ERNURSEDATE = Date.MinValue
        End If

        If txtInformedTimeDr1.Value <> "" Then
            If _genFun.ConvertToDate(txtInformedTimeDr1.Value, _objCareDeskdto.INFORMDATE, "dd/MM/yyyy HH:mm") = False Then
                _genFun.RunScript(Me, "ShowError('Warning','Invalid informed datetime'); $('#txtInformedTimeDr1').focus(); ", False)
                _genFun.RunScript(Me, "DrawDatePicker();", False)
                Exit Sub
            End If
        Else
            _objCareDeskdto.INFORMDATE = Date.MinValue
        End If


        If txtExaminedTimeDr1.Value <> "" Then
            If _genFun.ConvertToDate(txtExaminedTimeDr1.Value, _objCareDeskdto.AttendedDateTime, "dd/MM/yyyy HH:mm") = False Then
                _genFun.RunScript(Me, "ShowError('Warning','Invalid examined datetime'); $('#txtExaminedTimeDr1').focus(); ", False)
                _genFun.RunScript(Me, "DrawDatePicker();", False)
                Exit Sub
            End If
        Else
            _objCareDeskdto.AttendedDateTime = Date.MinValue
        End If

        ' This box is the admission or discharge time and is stored in DMDISTIME. Its warning
        ' message mentions only admission.
        If txtAdmissDischargeTime.Value <> "" Then
            If _genFun.ConvertToDate(txtAdmissDischargeTime.Value, _objCareDeskdto.DMDISTIME, "dd/MM/yyyy HH:mm") = False Then
                _genFun.RunScript(Me, "ShowError('Warning','Invalid admission datetime'); $('#txtAdmissDischargeTime').focus(); ", False)
                _genFun.RunScript(Me, "DrawDatePicker();", False)
                Exit Sub
            End If
        Else
            _objCareDeskdto.DMDISTIME = Date.MinValue
        End If

        ' FillCareDeskDTO runs after the date fields are set. The save needs both its result and a
        ' non-empty Pt_No query value. If either is missing, the user sees the same generic error
        ' as a failed save.
        Dim Filled As Boolean = FillCareDeskDTO()
        Dim RtnVal As Boolean
        If Filled AndAlso Request("Pt_No") <> "" Then
            ' The save call is passed Nothing and an empty string. Its Boolean result alone
            ' decides which message is shown.
            RtnVal = _objCaredeskBLL.SaveERCareDeskNote(_objCareDeskdto, Nothing, "")

            ' These two scripts click the save buttons inside the Allergies and Vitals frames
            ' whether or not the note save returned True. The frames are saved independently of
            ' the result.
            _genFun.RunScript(Me, "$('#Allergies').contents().find('#btSave').trigger('click');", False)
            _genFun.RunScript(Me, "$('#Vitals').contents().find('#btSave').trigger('click');", False)

            If RtnVal Then
                With _objCareDeskdto
                    ' Builds the reload URL from the saved object. NASlno, visit date as
                    ' dd/MM/yyyy, patient number, visit number and doctor code go into the query
                    ' string, so the page reopens on the entry just saved. This script is the only
                    ' one registered with True.
                    _genFun.RunScript(Me, "window.open('ERNursesAssessment.aspx?NASLNO=" & _objCareDeskdto.NASlno & "&VisitDate=" & _objCareDeskdto.VisitDate.ToString("dd/MM/yyyy") & "&Pt_No=" & _objCareDeskdto.PatientNo & "&VisitNo=" & _objCareDeskdto.VisitSlNo & "&DoCode=" & _objCareDeskdto.DocCode & "','_self')", True)
                    _genFun.RunScript(Me, "ShowError('Info','Data Saved');", False)
                    _genFun.RunScript(Me, "document.location.reload();", False)
                End With
            Else
                _genFun.RunScript(Me, "ShowError('Error','Unable to save nurse assessments');", False)
            End If
        Else
            _genFun.RunScript(Me, "ShowError('Error','Unable to save nurse assessments');", False)
        End If
        ' Runs on every path that reaches the end, whether the save succeeded, failed or was
        ' skipped.
        _genFun.RunScript(Me, "DrawDatePicker();", False)
    End Sub

    ''' <summary>
    ''' Handles the footer's add, edit and delete commands for nursing notes. The repeater keeps no
    ''' bound data across postbacks, so each command first rebuilds a DataTable from every item's
    ''' hidden fields. It then changes that table and binds it again. EditRow only copies values
    ''' into the footer.
    ''' </summary>
    Protected Sub RptrNursingReports_ItemCommand(source As Object, e As RepeaterCommandEventArgs) Handles RptrNursingReports.ItemCommand
        Dim msgDateTime As DateTime
        Dim dtItemsN As New DataTable
        Dim objGenfun As GenFunction
        Dim drN As DataRow
        Dim CounterN As Integer = 0
        Dim j As Integer
        objGenfun = New GenFunction


        ' Columns added by name alone are String columns. Because of this, slno and every other
        ' value is compared as text in the Select filters below.
        dtItemsN.Columns.Add("slno")
        dtItemsN.Columns.Add("NRN_SLNO")
        dtItemsN.Columns.Add("NRC_DESC")
        dtItemsN.Columns.Add("nrdDate")
        dtItemsN.Columns.Add("NA_SLNO")
        dtItemsN.Columns.Add("NA_CODE")
        dtItemsN.Columns.Add("opn_key")
        dtItemsN.Columns.Add("NRC_ER")
        dtItemsN.Columns.Add("ItemCancel")
        dtItemsN.Columns.Add("us_code")
        dtItemsN.Columns.Add("username")

        Select Case e.CommandName
            Case "AddRow"
                ' The repeater's last child control is taken as the footer item, and FindControl
                ' runs on that item's first child.
                With RptrNursingReports.Controls(RptrNursingReports.Controls.Count - 1).Controls(0)
                    ' A time or note that is empty or only whitespace stops the command before the
                    ' table is rebuilt.
                    If CType(.FindControl("txtTimeNursingNote"), HtmlControls.HtmlInputText).Value = "" Or CType(.FindControl("txtTimeNursingNote"), HtmlControls.HtmlInputText).Value.Trim.Length <= 0 Then
                        objGenfun.RunScript(Me, "ShowError('Warning','Time cannot be blank');", False)
                        Exit Sub
                    ElseIf CType(.FindControl("txtNursingNote"), HtmlControls.HtmlTextArea).Value = "" Or CType(.FindControl("txtNursingNote"), HtmlControls.HtmlTextArea).Value.Trim.Length <= 0 Then
                        objGenfun.RunScript(Me, "ShowError('Warning','Notes cannot be blank');", False)
                        Exit Sub
                    Else
                    End If
                End With
                With RptrNursingReports

                    dtItemsN.Clear()

                    ' slno is renumbered 1..n in item order, so it is a position, not a stored
                    ' key; NRN_SLNO keeps the hidden value. Cancelled items are carried too, so
                    ' they keep their place in the numbering. For example, the third item is
                    ' always slno 3.
                    For j = 0 To RptrNursingReports.Items.Count - 1 Step 1
                        drN = dtItemsN.NewRow
                        CounterN = CounterN + 1
                        drN.Item("slno") = CounterN
                        drN.Item("NRN_SLNO") = CType(.Items(j).FindControl("hdnNRSlno"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("NRC_DESC") = CType(.Items(j).FindControl("hdnNRDesc"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("nrdDate") = CType(.Items(j).FindControl("hdnNRTime"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("NA_SLNO") = CType(.Items(j).FindControl("hdnNASlno"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("NA_CODE") = CType(.Items(j).FindControl("hdnNACode"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("opn_key") = CType(.Items(j).FindControl("hdnOpnKey"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("NRC_ER") = CType(.Items(j).FindControl("hdnERValue"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("ItemCancel") = CType(.Items(j).FindControl("hdnItemCancel"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("us_code") = CType(.Items(j).FindControl("hdnUsCode"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("username") = CType(.Items(j).FindControl("hdnUsrName"), HtmlControls.HtmlInputHidden).Value

                        dtItemsN.Rows.Add(drN)

                    Next

                End With
                'Footer
                With RptrNursingReports.Controls(RptrNursingReports.Controls.Count - 1).Controls(0)
                    ' A footer item slno that matches a rebuilt row means EditRow loaded that row,
                    ' so the row is updated in place. For example, editing the third item sets
                    ' hidFootItemSlno to "3", and this Select returns that row.
                    If dtItemsN.Select("slno='" & CType(.FindControl("hidFootItemSlno"), HtmlControls.HtmlInputHidden).Value.Replace("'", "''") & "'").Count <> 0 Then
                        drN = dtItemsN.Select("slno='" & CType(.FindControl("hidFootItemSlno"), HtmlControls.HtmlInputHidden).Value.Replace("'", "''") & "'").FirstOrDefault
                    Else
                        ' Otherwise a new row is made only if no active row already has the same
                        ' note text and time. The new row takes the next position as both slno and
                        ' NRN_SLNO: with 4 items it gets 5.
                        If dtItemsN.Select("NRC_DESC='" & CType(.FindControl("txtNursingNote"), HtmlControls.HtmlTextArea).Value.Replace("'", "''") & "' AND nrdDate='" & CType(.FindControl("txtTimeNursingNote"), HtmlControls.HtmlInputText).Value.Replace("'", "''") & "' AND ItemCancel<>'C'").Count = 0 Then
                            drN = dtItemsN.NewRow
                            CounterN = CounterN + 1
                            drN.Item("slno") = CounterN
                            drN.Item("NRN_SLNO") = CounterN
                        Else
                            objGenfun.RunScript(Me, "ShowError('Warning','Notes already added');", False)
                            Exit Sub
                        End If
                    End If

                    ' The stored note is trimmed, while both duplicate checks compare the
                    ' untrimmed footer text.
                    drN.Item("NRC_DESC") = CType(.FindControl("txtNursingNote"), HtmlControls.HtmlTextArea).Value.Trim()
                    ' The time must parse as dd/MM/yyyy HH:mm, but the parsed value is discarded
                    ' and the original string is stored. Exiting here leaves the repeater unbound,
                    ' so any change already made to the rebuilt table is dropped.
                    If objGenfun.ConvertToDate(CType(.FindControl("txtTimeNursingNote"), HtmlControls.HtmlInputText).Value, msgDateTime, "dd/MM/yyyy HH:mm") = True Then
                        drN.Item("nrdDate") = CType(.FindControl("txtTimeNursingNote"), HtmlControls.HtmlInputText).Value
                    Else
                        objGenfun.RunScript(Me, "ShowError('Warning','Invalid notes datetime');", False)
                        Exit Sub
                    End If
                    drN.Item("NA_SLNO") = CType(.FindControl("hdnfootNASlno"), HtmlControls.HtmlInputHidden).Value
                    drN.Item("NA_CODE") = CType(.FindControl("hdfootNACode"), HtmlControls.HtmlInputHidden).Value
                    drN.Item("opn_key") = CType(.FindControl("hdnFooterOpnKey"), HtmlControls.HtmlInputHidden).Value
                    ' Every added or edited note is marked "Y" here, whatever hdnfootERValue
                    ' holds.
                    drN.Item("NRC_ER") = "Y"
                    drN.Item("ItemCancel") = CType(.FindControl("hidFooterItemCancel"), HtmlControls.HtmlInputHidden).Value
                    ' The user is taken from the session, not from the footer. Editing another
                    ' user's note therefore assigns it to the current user.
                    drN.Item("us_code") = Session("UserCode")
                    drN.Item("username") = Session("username")

                    ' For an edited row, its new text and time now match the row itself, so it is
                    ' not added a second time. For a new row, drN is still detached from the
                    ' table, so this check gives the same answer as the check above and the row is
                    ' added.
                    If dtItemsN.Select("NRC_DESC='" & CType(.FindControl("txtNursingNote"), HtmlControls.HtmlTextArea).Value.Replace("'", "''") & "' AND nrdDate='" & CType(.FindControl("txtTimeNursingNote"), HtmlControls.HtmlInputText).Value.Replace("'", "''") & "' AND ItemCancel<>'C'").Count = 0 Then
                        dtItemsN.Rows.Add(drN)
                    End If
                End With

                ' Rebinding recreates all items and the footer. ItemDataBound then hides cancelled
                ' items and fills the footer user name again.
                dtItemsN.AcceptChanges()
                RptrNursingReports.DataSource = dtItemsN
                RptrNursingReports.DataBind()

            ' Copies the chosen item's hidden values into the footer controls, including
            ' hidFootItemSlno, which a later AddRow uses to update the same row. The repeater is
            ' not rebound here.
            Case "EditRow"

                With RptrNursingReports
                    ' This branch never fills or uses the table. The item is matched by comparing
                    ' its hdnSlnNo value with the command argument.
                    dtItemsN.Clear()

                    For j = 0 To RptrNursingReports.Items.Count - 1 Step 1
                        If e.CommandArgument = CType(.Items(j).FindControl("hdnSlnNo"), HtmlControls.HtmlInputHidden).Value Then
                            With RptrNursingReports.Controls(RptrNursingReports.Controls.Count - 1).Controls(0)
                                CType(.FindControl("hidFootItemSlno"), HtmlControls.HtmlInputHidden).Value = CType(RptrNursingReports.Items(j).FindControl("hdnSlnNo"), HtmlControls.HtmlInputHidden).Value
                                CType(.FindControl("hidFootNRSlno"), HtmlControls.HtmlInputHidden).Value = CType(RptrNursingReports.Items(j).FindControl("hdnNRSlno"), HtmlControls.HtmlInputHidden).Value
                                CType(.FindControl("hdfootNACode"), HtmlControls.HtmlInputHidden).Value = CType(RptrNursingReports.Items(j).FindControl("hdnNACode"), HtmlControls.HtmlInputHidden).Value
                                CType(.FindControl("hdnfootNASlno"), HtmlControls.HtmlInputHidden).Value = CType(RptrNursingReports.Items(j).FindControl("hdnNASlno"), HtmlControls.HtmlInputHidden).Value
                                CType(.FindControl("hidFooterItemCancel"), HtmlControls.HtmlInputHidden).Value = CType(RptrNursingReports.Items(j).FindControl("hdnItemCancel"), HtmlControls.HtmlInputHidden).Value
                                CType(.FindControl("hdnFooterOpnKey"), HtmlControls.HtmlInputHidden).Value = CType(RptrNursingReports.Items(j).FindControl("hdnOpnKey"), HtmlControls.HtmlInputHidden).Value
                                ' The note's user code is put in the footer, but AddRow does not
                                ' read it back; it takes the user from the session.
                                CType(.FindControl("hidFooternoteuser"), HtmlControls.HtmlInputHidden).Value = CType(RptrNursingReports.Items(j).FindControl("hdnUsCode"), HtmlControls.HtmlInputHidden).Value
                                CType(.FindControl("hdnfootERValue"), HtmlControls.HtmlInputHidden).Value = CType(RptrNursingReports.Items(j).FindControl("hdnERValue"), HtmlControls.HtmlInputHidden).Value

                                CType(.FindControl("txtNursingNote"), HtmlControls.HtmlTextArea).Value = CType(RptrNursingReports.Items(j).FindControl("hdnNRDesc"), HtmlControls.HtmlInputHidden).Value
                                CType(.FindControl("txtTimeNursingNote"), HtmlControls.HtmlInputText).Value = CType(RptrNursingReports.Items(j).FindControl("hdnNRTime"), HtmlControls.HtmlInputHidden).Value
                                CType(.FindControl("txtUsrNameNursingNote"), HtmlControls.HtmlInputText).Value = CType(RptrNursingReports.Items(j).FindControl("hdnUsrName"), HtmlControls.HtmlInputHidden).Value

                            End With
                        End If
                    Next

                End With


            ' Deletion is soft. The row stays in the table with ItemCancel set to "C", is hidden
            ' on bind, and is still carried through later rebuilds, so the positions of the other
            ' rows do not shift.
            Case "DeleteRow"
                With RptrNursingReports
                    dtItemsN.Clear()

                    For j = 0 To RptrNursingReports.Items.Count - 1 Step 1
                        drN = dtItemsN.NewRow
                        CounterN = CounterN + 1
                        drN.Item("slno") = CounterN
                        drN.Item("NRN_SLNO") = CType(RptrNursingReports.Items(j).FindControl("hdnNRSlno"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("NRC_DESC") = CType(RptrNursingReports.Items(j).FindControl("hdnNRDesc"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("nrdDate") = CType(RptrNursingReports.Items(j).FindControl("hdnNRTime"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("NA_SLNO") = CType(RptrNursingReports.Items(j).FindControl("hdnNASlno"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("NA_CODE") = CType(RptrNursingReports.Items(j).FindControl("hdnNACode"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("opn_key") = CType(RptrNursingReports.Items(j).FindControl("hdnOpnKey"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("NRC_ER") = CType(RptrNursingReports.Items(j).FindControl("hdnERValue"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("ItemCancel") = CType(RptrNursingReports.Items(j).FindControl("hdnItemCancel"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("us_code") = CType(RptrNursingReports.Items(j).FindControl("hdnUsCode"), HtmlControls.HtmlInputHidden).Value
                        drN.Item("username") = CType(RptrNursingReports.Items(j).FindControl("hdnUsrName"), HtmlControls.HtmlInputHidden).Value

                        dtItemsN.Rows.Add(drN)
                    Next

                End With
                ' The command argument must equal the item's 1-based position, because slno was
                ' just renumbered. If no row matches, FirstOrDefault returns Nothing and the next
                ' line throws.
                drN = dtItemsN.Select("slno='" & e.CommandArgument.ToString & "'").FirstOrDefault
                drN.Item("ItemCancel") = "C"


                dtItemsN.AcceptChanges()

                RptrNursingReports.DataSource = dtItemsN
                RptrNursingReports.DataBind()
        End Select

    End Sub

    ''' <summary>
    ''' Runs for every item as the repeater binds. It defaults the footer's user name and hides
    ''' notes marked as cancelled.
    ''' </summary>
    Protected Sub RptrNursingReports_ItemDataBound(sender As Object, e As RepeaterItemEventArgs) Handles RptrNursingReports.ItemDataBound
        If e.Item.ItemType = ListItemType.Footer Then
            Dim txtUsrNameNursingNote As HtmlControls.HtmlInputText

            txtUsrNameNursingNote = CType(e.Item.FindControl("txtUsrNameNursingNote"), HtmlControls.HtmlInputText)

            ' An existing name, such as one copied in by EditRow, is kept; only an empty box gets
            ' the session user name.
            If txtUsrNameNursingNote.Value = "" Then
                txtUsrNameNursingNote.Value = CStr(Session("username"))
            End If
        End If


        ' Only data items are checked. The header and footer have no hdnItemCancel to read.
        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            Dim hdnItemCancel As HtmlControls.HtmlInputHidden = CType(e.Item.FindControl("hdnItemCancel"), HtmlControls.HtmlInputHidden)

            ' Only the exact value "C" hides an item. Any other value, including empty, leaves it
            ' visible.
            If hdnItemCancel.Value = "C" Then
                e.Item.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected character option's value and text into two hidden fields of the same
    ''' repeater item. The cast requires the dropdown's direct parent to be the RepeaterItem, and
    ''' SelectedItem must not be Nothing.
    ''' </summary>
    Public Sub ddlCharacter_OnSelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ddlCharacter As WebControls.DropDownList = CType(sender, WebControls.DropDownList)
        Dim currentItem As WebControls.RepeaterItem = CType(ddlCharacter.Parent, WebControls.RepeaterItem)
        Dim hidfooterCharater As HtmlControls.HtmlInputHidden = CType(currentItem.FindControl("hidfooterCharater"), HtmlControls.HtmlInputHidden)

        hidfooterCharater.Value = ddlCharacter.SelectedItem.Value


        Dim hidfooterCharDesc As HtmlControls.HtmlInputHidden = CType(currentItem.FindControl("hidfooterCharDesc"), HtmlControls.HtmlInputHidden)
        hidfooterCharDesc.Value = ddlCharacter.SelectedItem.Text

    End Sub

    ''' <summary>
    ''' Works like the character handler. It stores the selected intensity value and its display
    ''' text in that item's hidden fields, with the same requirements on the parent and on
    ''' SelectedItem.
    ''' </summary>
    Public Sub ddlIntensity_OnSelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ddlIntensity As WebControls.DropDownList = CType(sender, WebControls.DropDownList)
        Dim currentItem As WebControls.RepeaterItem = CType(ddlIntensity.Parent, WebControls.RepeaterItem)
        Dim hidFooterIntensity As HtmlControls.HtmlInputHidden = CType(currentItem.FindControl("hidFooterIntensity"), HtmlControls.HtmlInputHidden)

        hidFooterIntensity.Value = ddlIntensity.SelectedItem.Value


        Dim hidfooterIntensitydesc As HtmlControls.HtmlInputHidden = CType(currentItem.FindControl("hidfooterIntensitydesc"), HtmlControls.HtmlInputHidden)
        hidfooterIntensitydesc.Value = ddlIntensity.SelectedItem.Text


    End Sub

End Class
