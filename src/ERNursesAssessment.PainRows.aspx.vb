' Keeps a list of pain-assessment rows in a repeater, using the hidden inputs in each item as the
' only copy the handlers here read back. On each command, the code rebuilds a DataTable from every
' item, changes it and binds it again. The footer item is the entry area: AddRow checks it, then
' either appends a new row or overwrites the row whose number EditRow copied into it. DeleteRow
' flags a row with ItemCancel "C" instead of removing it, and ItemDataBound hides flagged items,
' so they stay in the data and keep their place. ItemDataBound also fills the footer's character
' and intensity drop-down lists on each bind.
#Region "ApplicationNamespaces"
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Data
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web.HttpContext
Imports System.Web.HttpServerUtility
Imports System.Web.VirtualPathUtility
Imports System.Web.UI.Page
#End Region
Partial Class CareDesk_ERNursesAssessment
    Inherits System.Web.UI.Page

#Region "Repeater Actions"

    ''' <summary>
    ''' All three branches start from this empty table. The columns are added without a type, so
    ''' they hold strings, and the Select filters below compare quoted text, for example slno='3'.
    ''' NCH_CODE and DietOrder are declared, but no branch here assigns them.
    ''' </summary>
    Protected Sub RptrPainAssess_ItemCommand(ByVal source As Object, ByVal e As RepeaterCommandEventArgs) Handles RptrPainAssess.ItemCommand
        Dim dt As New DataTable
        Dim intSLNo As Integer = 0

        Dim genFn As New GenFunction
        Dim dr As DataRow
        Dim iCount, jCount, kCount As Integer
        dt.Columns.Add("slno")
        dt.Columns.Add("NP_location")
        dt.Columns.Add("NP_INTENSITY")
        dt.Columns.Add("NP_INTENSITYDESC")
        dt.Columns.Add("NCH_CODE")
        dt.Columns.Add("NP_FREQ")
        dt.Columns.Add("NP_DURATION")
        dt.Columns.Add("NP_CHAR")
        dt.Columns.Add("NP_CHARDESC")
        dt.Columns.Add("NP_RADIATION")
        dt.Columns.Add("ItemCancel")
        dt.Columns.Add("DietOrder")

        Select Case e.CommandName
            Case "AddRow"
                ' The footer is reached as the first child of the repeater's last control, and its
                ' fields are found on it by ID. The checks run in order and stop at the first
                ' failure. That failure shows one warning through client script and leaves the
                ' repeater unbound with its current rows.
                Dim FooterItem As Control = RptrPainAssess.Controls(RptrPainAssess.Controls.Count - 1).Controls(0)

                If CType(FooterItem.FindControl("hdnFooterLocation"), HtmlInputHidden).Value = "" Or CType(FooterItem.FindControl("hdnFooterLocation"), HtmlInputHidden).Value.Trim().Length <= 0 Then
                    genFn.RunScript(Me, "ShowError('Warning','Location not added');", False)
                    Exit Sub
                ElseIf CType(FooterItem.FindControl("hidFooterIntensity"), HtmlInputHidden).Value = "" Then
                    genFn.RunScript(Me, "ShowError('Warning','Intensity cannot be blank');", False)

                    Exit Sub
                ElseIf CType(FooterItem.FindControl("hidFooterFrequency"), HtmlInputHidden).Value = "" Or CType(FooterItem.FindControl("hidFooterFrequency"), HtmlInputHidden).Value.Trim().Length <= 0 Then
                    genFn.RunScript(Me, "ShowError('Warning','Frequency cannot be blank ');", False)
                    Exit Sub
                ElseIf CType(FooterItem.FindControl("hidFooterDuration"), HtmlInputHidden).Value = "" Or CType(FooterItem.FindControl("hidFooterDuration"), HtmlInputHidden).Value.Trim().Length <= 0 Then
                    genFn.RunScript(Me, "ShowError('Warning','Duration cannot be blank ');", False)
                    Exit Sub
                ElseIf CType(FooterItem.FindControl("hidfooterCharater"), HtmlInputHidden).Value = "" Then

                    genFn.RunScript(Me, "ShowError('Warning','Select character of pain ');", False)
                    Exit Sub
                End If
                FooterItem = Nothing

                With RptrPainAssess
                    dt.Clear()

                    ' Rows are numbered 1 to n in item order rather than read from hdnPainSlno.
                    ' Because every item is copied, including hidden cancelled ones, three items
                    ' always become 1, 2 and 3, whatever their flags.
                    For iCount = 0 To RptrPainAssess.Items.Count - 1
                        dr = dt.NewRow()
                        intSLNo = intSLNo + 1
                        dr("slno") = intSLNo
                        dr("NP_location") = CType(.Items(iCount).FindControl("hdnPainLocation"), HtmlInputHidden).Value
                        dr("NP_INTENSITY") = CType(.Items(iCount).FindControl("hdnPainIntensity"), HtmlInputHidden).Value
                        dr("NP_INTENSITYDESC") = CType(.Items(iCount).FindControl("hdnpainintensityDesc"), HtmlInputHidden).Value
                        dr("NP_FREQ") = CType(.Items(iCount).FindControl("hdnPainFrequency"), HtmlInputHidden).Value
                        dr("NP_DURATION") = CType(.Items(iCount).FindControl("hdnPainDuration"), HtmlInputHidden).Value
                        dr("NP_CHAR") = CType(.Items(iCount).FindControl("hidPainCharacter"), HtmlInputHidden).Value
                        dr("NP_RADIATION") = CType(.Items(iCount).FindControl("hdnRadiation"), HtmlInputHidden).Value
                        dr("ItemCancel") = CType(.Items(iCount).FindControl("hdnItemCancel"), HtmlInputHidden).Value
                        dr("NP_CHARDESC") = CType(.Items(iCount).FindControl("hidPainCharDesc"), HtmlInputHidden).Value
                        dt.Rows.Add(dr)
                    Next
                End With

                FooterItem = RptrPainAssess.Controls(RptrPainAssess.Controls.Count - 1).Controls(0)

                ' A footer row number that matches one of these numbers means the footer holds a
                ' row loaded by EditRow. That existing row is then overwritten in place, and the
                ' duplicate check in the Else branch is skipped for it.
                If dt.Select("slno='" & CType(FooterItem.FindControl("hidFootItemSlno"), HtmlInputHidden).Value & "'").Count <> 0 Then
                    dr = dt.Select("slno='" & CType(FooterItem.FindControl("hidFootItemSlno"), HtmlInputHidden).Value & "'").FirstOrDefault
                Else

                    ' Duplicates are judged on location, intensity, duration and frequency only,
                    ' among rows not deleted; character and radiation do not count. Single quotes
                    ' are doubled because the values are placed inside DataTable expression literals.
                    If dt.Select("NP_location='" & CType(FooterItem.FindControl("hdnFooterLocation"), HtmlInputHidden).Value.Replace("'", "''") & "' AND NP_INTENSITY='" & CType(FooterItem.FindControl("hidFooterIntensity"), HtmlInputHidden).Value.Replace("'", "''") & "' AND NP_DURATION='" & CType(FooterItem.FindControl("hidFooterDuration"), HtmlInputHidden).Value.Replace("'", "''") & "' AND NP_FREQ='" & CType(FooterItem.FindControl("hidFooterFrequency"), HtmlInputHidden).Value.Replace("'", "''") & "' AND ItemCancel<>'C'").Count = 0 Then
                        ' A new row takes the next number, so with three existing items it gets 4.
                        dr = dt.NewRow()
                        intSLNo = intSLNo + 1
                        dr("slno") = intSLNo
                    Else
                        genFn.RunScript(Me, "ShowError('Warning','Pain details already added');", False)
                        Exit Sub

                    End If
                End If
                ' The footer values go into either the edited row already in the table or the new
                ' detached row. Only the footer's hidden fields are read here, not its visible
                ' text boxes and lists.
                dr("NP_location") = CType(FooterItem.FindControl("hdnFooterLocation"), HtmlInputHidden).Value
                dr("NP_INTENSITY") = CType(FooterItem.FindControl("hidFooterIntensity"), HtmlInputHidden).Value
                dr("NP_INTENSITYDESC") = CType(FooterItem.FindControl("hidfooterIntensitydesc"), HtmlInputHidden).Value
                dr("NP_FREQ") = CType(FooterItem.FindControl("hidFooterFrequency"), HtmlInputHidden).Value
                dr("NP_DURATION") = CType(FooterItem.FindControl("hidFooterDuration"), HtmlInputHidden).Value
                dr("NP_RADIATION") = CType(FooterItem.FindControl("hidFooterRadiation"), HtmlInputHidden).Value
                dr("ItemCancel") = CType(FooterItem.FindControl("hidFooterItemCancel"), HtmlInputHidden).Value
                dr("NP_CHAR") = CType(FooterItem.FindControl("hidfooterCharater"), HtmlInputHidden).Value
                dr("NP_CHARDESC") = CType(FooterItem.FindControl("hidfooterCharDesc"), HtmlInputHidden).Value
                ' Only a new row is added here, since for a new row the count is still zero from
                ' the check above. An edited row is already in the table, and when its cancel flag
                ' is not C, the filter finds it with the values just written, so it is not added a
                ' second time.
                If dt.Select("NP_location='" & CType(FooterItem.FindControl("hdnFooterLocation"), HtmlInputHidden).Value.Replace("'", "''") & "' AND NP_INTENSITY='" & CType(FooterItem.FindControl("hidFooterIntensity"), HtmlInputHidden).Value.Replace("'", "''") & "' AND NP_DURATION='" & CType(FooterItem.FindControl("hidFooterDuration"), HtmlInputHidden).Value.Replace("'", "''") & "' AND NP_FREQ='" & CType(FooterItem.FindControl("hidFooterFrequency"), HtmlInputHidden).Value.Replace("'", "''") & "' AND ItemCancel<>'C'").Count = 0 Then
                    dt.Rows.Add(dr)
                End If
                FooterItem = Nothing

                ' AcceptChanges marks every row unchanged before the repeater is rebuilt from this
                ' table. Binding recreates all items and the footer.
                dt.AcceptChanges()
                RptrPainAssess.DataSource = dt
                RptrPainAssess.DataBind()

                ' Focus is set on the footer, which is the repeater's last control.
                RptrPainAssess.Controls(RptrPainAssess.Controls.Count - 1).Focus()

            ' EditRow neither rebinds nor uses the table. It copies the matching item's values
            ' into both the footer's visible inputs and its hidden fields. It also stores the row
            ' number in hidFootItemSlno, so the next AddRow overwrites that row instead of
            ' appending.
            Case "EditRow"
                With RptrPainAssess
                    dt.Clear()

                    For jCount = 0 To RptrPainAssess.Items.Count - 1
                        ' The command argument is compared with the item's hdnPainSlno text, so it
                        ' has to carry the same number the table gave the row.
                        If e.CommandArgument = CType(.Items(jCount).FindControl("hdnPainSlno"), HtmlInputHidden).Value Then
                            Dim FooterControl As Control = RptrPainAssess.Controls(RptrPainAssess.Controls.Count - 1).Controls(0)
                            CType(FooterControl.FindControl("hidFootItemSlno"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainSlno"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hidFooterSerialNo"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainSlno"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("txt_Location"), HtmlInputText).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainLocation"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hdnFooterLocation"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainLocation"), HtmlInputHidden).Value
                            ' Assigning SelectedValue a value that is not among the list items
                            ' throws. The stored intensity and character therefore need to be
                            ' values that ItemDataBound put into these lists.
                            CType(FooterControl.FindControl("ddlIntensity"), DropDownList).SelectedValue = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainIntensity"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hidFooterIntensity"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainIntensity"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hidfooterIntensitydesc"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnpainintensityDesc"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("txt_Frequency"), HtmlInputText).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainFrequency"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hidFooterFrequency"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainFrequency"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("txt_Duration"), HtmlInputText).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainDuration"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hidFooterDuration"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnPainDuration"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hidFooterRadiation"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnRadiation"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("ddlCharacter"), DropDownList).SelectedValue = CType(RptrPainAssess.Items(jCount).FindControl("hidPainCharacter"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hidfooterCharater"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hidPainCharacter"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hidfooterCharDesc"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hidPainCharDesc"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("hidFooterItemCancel"), HtmlInputHidden).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnItemCancel"), HtmlInputHidden).Value
                            CType(FooterControl.FindControl("txt_Radiation"), HtmlInputText).Value = CType(RptrPainAssess.Items(jCount).FindControl("hdnRadiation"), HtmlInputHidden).Value

                            FooterControl = Nothing
                        End If
                    Next
                End With


            ' DeleteRow rebuilds the table the same way as AddRow, then marks one row C instead of
            ' deleting it. After rebinding, ItemDataBound hides that item, but it remains in
            ' Items, so later rebuilds keep its slot and number.
            Case "DeleteRow"
                With RptrPainAssess
                    dt.Clear()

                    For kCount = 0 To RptrPainAssess.Items.Count - 1
                        dr = dt.NewRow()
                        intSLNo = intSLNo + 1
                        dr("slno") = intSLNo
                        dr("NP_location") = CType(.Items(kCount).FindControl("hdnPainLocation"), HtmlInputHidden).Value
                        dr("NP_FREQ") = CType(.Items(kCount).FindControl("hdnPainFrequency"), HtmlInputHidden).Value
                        dr("NP_INTENSITY") = CType(.Items(kCount).FindControl("hdnPainIntensity"), HtmlInputHidden).Value
                        dr("NP_INTENSITYDESC") = CType(.Items(kCount).FindControl("hdnpainintensityDesc"), HtmlInputHidden).Value
                        dr("NP_CHAR") = CType(.Items(kCount).FindControl("hidPainCharacter"), HtmlInputHidden).Value
                        dr("NP_CHARDESC") = CType(.Items(kCount).FindControl("hidPainCharDesc"), HtmlInputHidden).Value
                        dr("NP_DURATION") = CType(.Items(kCount).FindControl("hdnPainDuration"), HtmlInputHidden).Value
                        dr("NP_RADIATION") = CType(.Items(kCount).FindControl("hdnRadiation"), HtmlInputHidden).Value
                        dr("ItemCancel") = CType(.Items(kCount).FindControl("hdnItemCancel"), HtmlInputHidden).Value
                        dt.Rows.Add(dr)
                    Next

                End With

                ' The argument is matched as text against the renumbered slno. For example, "2"
                ' marks the second item, whether or not the first one is already cancelled.
                dr = dt.Select("slno='" & e.CommandArgument.ToString & "'").FirstOrDefault
                dr("ItemCancel") = "C"
                dt.AcceptChanges()
                RptrPainAssess.DataSource = dt
                RptrPainAssess.DataBind()


        End Select

    End Sub
    ''' <summary>
    ''' Runs for each item as the repeater binds. The footer gets its two drop-down lists filled,
    ''' and data items flagged C are hidden.
    ''' </summary>
    Protected Sub RptrPainAssess_ItemDataBound(ByVal sender As Object, ByVal e As RepeaterItemEventArgs) Handles RptrPainAssess.ItemDataBound
        Dim dr As DataRow
        If e.Item.ItemType = ListItemType.Footer Then
            Dim ddlCharacter As DropDownList = CType(e.Item.FindControl("ddlCharacter"), DropDownList)


            If Not ddlCharacter Is Nothing Then
                Dim dtCharacters As New DataTable
                ' The characters come from the business layer. A blank entry with code 0 is
                ' inserted at index 0, so the first entry, which is selected by default, shows no
                ' text.
                dtCharacters = _objCaredeskBLL.GetPainAssesscharacters()

                dr = dtCharacters.NewRow
                dr("NCH_CODE") = 0
                dr("NCH_DESC") = ""
                dtCharacters.Rows.InsertAt(dr, 0)


                ddlCharacter.DataSource = dtCharacters
                ddlCharacter.DataTextField = dtCharacters.Columns("NCH_DESC").ToString()
                ddlCharacter.DataValueField = dtCharacters.Columns("NCH_CODE").ToString()
                ddlCharacter.DataBind()


            End If
            Dim ddlIntensity As DropDownList = CType(e.Item.FindControl("ddlIntensity"), DropDownList)
            If Not ddlIntensity Is Nothing Then
                ' The intensity list is built locally with values 0 to 10. Only even steps carry a
                ' word, so 4 shows "4-Moderate Pain" while 5 shows just "5".
                Dim dtscore As New DataTable
                dtscore.Columns.Add("IntensityNo")
                dtscore.Columns.Add("IntensityDesc")
                Dim row2, row1 As DataRow
                For i As Integer = 1 To 11
                    Dim IntensityVal As Integer
                    IntensityVal = i - 1
                    row1 = dtscore.NewRow()
                    row1("IntensityNo") = IntensityVal
                    If IntensityVal = 0 Then
                        row1("IntensityDesc") = "0-No Pain"
                    ElseIf IntensityVal = 1 Then
                        row1("IntensityDesc") = "1"
                    ElseIf IntensityVal = 2 Then
                        row1("IntensityDesc") = "2-Mild Pain"
                    ElseIf IntensityVal = 3 Then
                        row1("IntensityDesc") = "3"
                    ElseIf IntensityVal = 4 Then
                        row1("IntensityDesc") = "4-Moderate Pain"
                    ElseIf IntensityVal = 5 Then
                        row1("IntensityDesc") = "5"
                    ElseIf IntensityVal = 6 Then
                        row1("IntensityDesc") = "6-Severe Pain"
                    ElseIf IntensityVal = 7 Then
                        row1("IntensityDesc") = "7"
                    ElseIf IntensityVal = 8 Then
                        row1("IntensityDesc") = "8-Very Severe Pain"
                    ElseIf IntensityVal = 9 Then
                        row1("IntensityDesc") = "9"
                    ElseIf IntensityVal = 10 Then
                        row1("IntensityDesc") = "10-Worst Possible Pain"
                    End If
                    ' InsertAt with a position past the end appends the row. At i = 1 the empty
                    ' table receives value 0 at index 0, and the rows end up in order 0 to 10.
                    dtscore.Rows.InsertAt(row1, i)
                Next i
                row2 = dtscore.NewRow()
                row2("IntensityNo") = ""
                row2("IntensityDesc") = ""
                ' A blank entry with an empty value goes first, giving 12 entries in all.
                dtscore.Rows.InsertAt(row2, 0)
                ddlIntensity.DataSource = dtscore
                ddlIntensity.DataTextField = dtscore.Columns("IntensityDesc").ToString()
                ddlIntensity.DataValueField = dtscore.Columns("IntensityNo").ToString()
                ddlIntensity.DataBind()
            End If
        End If

        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            ' Items cancelled by DeleteRow stay bound but are not rendered. They are still in
            ' Items, so the rebuild loops in ItemCommand copy them back with their C flag.
            If CType(e.Item.FindControl("hdnItemCancel"), HtmlInputHidden).Value = "C" Then
                e.Item.Visible = False
            End If
        End If
    End Sub


#End Region
End Class
