Namespace ASP
Partial Public Class caredesk_ernursesassessment_aspx
    Inherits Global.CareDesk_ERNursesAssessment

    '''<summary>
    '''__BuildControl__control9 builds the control tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control9(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(56919, 893, True))
        Dim txtArrivalTime As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControltxtArrivalTime()
        __parser.AddParsedSubObject(txtArrivalTime)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(57812, 437, True))
        Dim ddlModeOFArrival As System.Web.UI.WebControls.DropDownList = Me.__BuildControlddlModeOFArrival()
        __parser.AddParsedSubObject(ddlModeOFArrival)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(58249, 502, True))
        Dim txt_FallRiskScore As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControltxt_FallRiskScore()
        __parser.AddParsedSubObject(txt_FallRiskScore)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                <div class=""Clear"">" & vbCrLf & "                                </div>" & vbCrLf & "                            </div>" & vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""LineSeperator""></div>" & vbCrLf & "                        "))
        Dim updatepanel6 As System.Web.UI.UpdatePanel = Me.__BuildControlupdatepanel6()
        __parser.AddParsedSubObject(updatepanel6)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(58751, 328, True))
        Dim txtchiefCompl As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControltxtchiefCompl()
        __parser.AddParsedSubObject(txtchiefCompl)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(59079, 326, True))
        Dim txtPastMedicalHistory As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControltxtPastMedicalHistory()
        __parser.AddParsedSubObject(txtPastMedicalHistory)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(59405, 520, True))
        Dim txtLMP As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControltxtLMP()
        __parser.AddParsedSubObject(txtLMP)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(59925, 417, True))
        Dim txtPara As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControltxtPara()
        __parser.AddParsedSubObject(txtPara)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    <div class=""Lbl_popup_txt2"" style=""width: auto; padding: 4px;"">" & vbCrLf & "                                        Gravida" & vbCrLf & "                                    </div>" & vbCrLf & "                                    "))
        Dim txtGravida As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControltxtGravida()
        __parser.AddParsedSubObject(txtGravida)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    <div class=""Lbl_popup_txt2"" style=""width: auto; padding: 4px;"">" & vbCrLf & "                                        Abortion" & vbCrLf & "                                    </div>" & vbCrLf & "                                    "))
        Dim txtAbortion As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControltxtAbortion()
        __parser.AddParsedSubObject(txtAbortion)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    <div class=""Lbl_popup_txt2"" style=""width: auto; padding: 4px;"">" & vbCrLf & "                                        N/A" & vbCrLf & "                                    </div>" & vbCrLf & "                                    "))
        Dim txtNA As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControltxtNA()
        __parser.AddParsedSubObject(txtNA)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                            </div>" & vbCrLf & "                            <div style=""padding-left: 10%; float: left; width: 90%; margin-bottom: 1%;"">" & vbCrLf & "                                "))
        Dim chkpastmedicalItems As System.Web.UI.WebControls.CheckBoxList = Me.__BuildControlchkpastmedicalItems()
        __parser.AddParsedSubObject(chkpastmedicalItems)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(60342, 1263, True))
        Dim rbtLstEducator As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlrbtLstEducator()
        __parser.AddParsedSubObject(rbtLstEducator)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                    "))
        Dim txtOtherPatientEdcu As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControltxtOtherPatientEdcu()
        __parser.AddParsedSubObject(txtOtherPatientEdcu)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(61605, 814, True))
        Dim txtPatientEducationRecord As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControltxtPatientEducationRecord()
        __parser.AddParsedSubObject(txtPatientEducationRecord)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                                "))
        Dim Hidden1 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControlHidden1()
        __parser.AddParsedSubObject(Hidden1)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(62419, 263, True))
        Dim div1 As System.Web.UI.HtmlControls.HtmlGenericControl = Me.__BuildControldiv1()
        __parser.AddParsedSubObject(div1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""LineSeperator""></div>" & vbCrLf & "                        "))
        Dim updatepanel8 As System.Web.UI.UpdatePanel = Me.__BuildControlupdatepanel8()
        __parser.AddParsedSubObject(updatepanel8)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(62682, 595, True))
        Dim txtMedication As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControltxtMedication()
        __parser.AddParsedSubObject(txtMedication)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(63277, 1167, True))
        Dim rbtnlPresenceofPain As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlrbtnlPresenceofPain()
        __parser.AddParsedSubObject(rbtnlPresenceofPain)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                <div class=""Clear"">" & vbCrLf & "                                </div>" & vbCrLf & "                            </div>" & vbCrLf & "                            "))
        Dim hidPainType As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControlhidPainType()
        __parser.AddParsedSubObject(hidPainType)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div id=""divpain"" class="""" style=""width: 99%"">" & vbCrLf & "                            <div class=""clear"">" & vbCrLf & "                            </div>" & vbCrLf & "                            "))
        Dim div_painscore As System.Web.UI.HtmlControls.HtmlGenericControl = Me.__BuildControldiv_painscore()
        __parser.AddParsedSubObject(div_painscore)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        Dim updatepanelPain As System.Web.UI.UpdatePanel = Me.__BuildControlupdatepanelPain()
        __parser.AddParsedSubObject(updatepanelPain)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        " & vbCrLf & "                        " & vbCrLf & "                        <div class=""LineSeperator""></div>" & vbCrLf & "                        "))
        Dim updatepanel5 As System.Web.UI.UpdatePanel = Me.__BuildControlupdatepanel5()
        __parser.AddParsedSubObject(updatepanel5)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(64444, 825, True))
        Dim rbtnLab As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlrbtnLab()
        __parser.AddParsedSubObject(rbtnLab)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            "))
        Dim txtLab As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControltxtLab()
        __parser.AddParsedSubObject(txtLab)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(65269, 341, True))
        Dim rbtnRad As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlrbtnRad()
        __parser.AddParsedSubObject(rbtnRad)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            "))
        Dim txtRadiology As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControltxtRadiology()
        __parser.AddParsedSubObject(txtRadiology)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(65610, 335, True))
        Dim rbtnECG As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlrbtnECG()
        __parser.AddParsedSubObject(rbtnECG)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            "))
        Dim txtECG As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControltxtECG()
        __parser.AddParsedSubObject(txtECG)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(65945, 340, True))
        Dim rbtnReferral As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlrbtnReferral()
        __parser.AddParsedSubObject(rbtnReferral)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            "))
        Dim txtReferral As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControltxtReferral()
        __parser.AddParsedSubObject(txtReferral)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(66285, 340, True))
        Dim rbtnOthers As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlrbtnOthers()
        __parser.AddParsedSubObject(rbtnOthers)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            "))
        Dim txtOthers As System.Web.UI.HtmlControls.HtmlTextArea = Me.__BuildControltxtOthers()
        __parser.AddParsedSubObject(txtOthers)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(66625, 610, True))
        Dim updatepanel2 As System.Web.UI.UpdatePanel = Me.__BuildControlupdatepanel2()
        __parser.AddParsedSubObject(updatepanel2)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(67235, 677, True))
        Dim updatepanel3 As System.Web.UI.UpdatePanel = Me.__BuildControlupdatepanel3()
        __parser.AddParsedSubObject(updatepanel3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""LineSeperator""></div>" & vbCrLf & "                        <div class=""Div_popup_lft"" style=""width: 99%"">" & vbCrLf & "                            " & vbCrLf & "                            "))
        Dim chkLWBS As System.Web.UI.WebControls.CheckBox = Me.__BuildControlchkLWBS()
        __parser.AddParsedSubObject(chkLWBS)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(67912, 384, True))
        Dim chkLstPrec As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlchkLstPrec()
        __parser.AddParsedSubObject(chkLstPrec)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(68296, 293, True))
        Dim chkLstSick As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlchkLstSick()
        __parser.AddParsedSubObject(chkLstSick)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(68589, 291, True))
        Dim chkLstAttested As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlchkLstAttested()
        __parser.AddParsedSubObject(chkLstAttested)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(68880, 300, True))
        Dim chkLstInstrnGiven As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlchkLstInstrnGiven()
        __parser.AddParsedSubObject(chkLstInstrnGiven)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        Dim chkLsInstructions As System.Web.UI.WebControls.RadioButtonList = Me.__BuildControlchkLsInstructions()
        __parser.AddParsedSubObject(chkLsInstructions)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        Dim txtInstructionOthers As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControltxtInstructionOthers()
        __parser.AddParsedSubObject(txtInstructionOthers)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        </div>" & vbCrLf & "                      " & vbCrLf & "                    "))
    End Sub

    '''<summary>
    '''__BuildControlupdatepanel1 builds the control updatepanel1.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlupdatepanel1() As System.Web.UI.UpdatePanel
        Dim updatepanel1 As System.Web.UI.UpdatePanel
        updatepanel1 = New System.Web.UI.UpdatePanel()
        Me.updatepanel1 = updatepanel1
        updatepanel1.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control9)
        updatepanel1.ID = "updatepanel1"
        updatepanel1.UpdateMode = System.Web.UI.UpdatePanelUpdateMode.Conditional
        ' No control directly in updatepanel1 posts back. Without this, Mono's UpdatePanel writes a
        ' refreshed nested panel into updatepanel1's content, which is not sent, and the panel is lost.
        updatepanel1.ChildrenAsTriggers = False
        __BuildControlupdatepanel1 = updatepanel1
    End Function

    '''<summary>
    '''__BuildControlhdnSelectedTab builds the control hdnSelectedTab.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnSelectedTab() As System.Web.UI.WebControls.HiddenField
        Dim hdnSelectedTab As System.Web.UI.WebControls.HiddenField
        hdnSelectedTab = New System.Web.UI.WebControls.HiddenField()
        Me.hdnSelectedTab = hdnSelectedTab
        hdnSelectedTab.ID = "hdnSelectedTab"
        hdnSelectedTab.Value = "0"
        __BuildControlhdnSelectedTab = hdnSelectedTab
    End Function

    '''<summary>
    '''__BuildControlbtnSave builds the control btnSave.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlbtnSave() As System.Web.UI.WebControls.Button
        Dim btnSave As System.Web.UI.WebControls.Button
        btnSave = New System.Web.UI.WebControls.Button()
        Me.btnSave = btnSave
        btnSave.ApplyStyleSheetSkin(Me)
        CType(btnSave, System.Web.UI.IAttributeAccessor).SetAttribute("class", "NewButton")
        btnSave.Text = "Save"
        CType(btnSave, System.Web.UI.IAttributeAccessor).SetAttribute("value", "Save")
        CType(btnSave, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 25px; margin-left: 3px;")
        btnSave.ID = "btnSave"
        __BuildControlbtnSave = btnSave
    End Function

    '''<summary>
    '''__BuildControlhdnVsSlno builds the control hdnVsSlno.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnVsSlno() As System.Web.UI.WebControls.HiddenField
        Dim hdnVsSlno As System.Web.UI.WebControls.HiddenField
        hdnVsSlno = New System.Web.UI.WebControls.HiddenField()
        Me.hdnVsSlno = hdnVsSlno
        hdnVsSlno.ID = "hdnVsSlno"
        hdnVsSlno.Value = "0"
        __BuildControlhdnVsSlno = hdnVsSlno
    End Function

    '''<summary>
    '''__BuildControlhdnNaCode builds the control hdnNaCode.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnNaCode() As System.Web.UI.WebControls.HiddenField
        Dim hdnNaCode As System.Web.UI.WebControls.HiddenField
        hdnNaCode = New System.Web.UI.WebControls.HiddenField()
        Me.hdnNaCode = hdnNaCode
        hdnNaCode.ID = "hdnNaCode"
        hdnNaCode.Value = "0"
        __BuildControlhdnNaCode = hdnNaCode
    End Function

    '''<summary>
    '''__BuildControlhdnNaSlno builds the control hdnNaSlno.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnNaSlno() As System.Web.UI.WebControls.HiddenField
        Dim hdnNaSlno As System.Web.UI.WebControls.HiddenField
        hdnNaSlno = New System.Web.UI.WebControls.HiddenField()
        Me.hdnNaSlno = hdnNaSlno
        hdnNaSlno.ID = "hdnNaSlno"
        hdnNaSlno.Value = "0"
        __BuildControlhdnNaSlno = hdnNaSlno
    End Function

    '''<summary>
    '''__BuildControlhdnPageMode builds the control hdnPageMode.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnPageMode() As System.Web.UI.WebControls.HiddenField
        Dim hdnPageMode As System.Web.UI.WebControls.HiddenField
        hdnPageMode = New System.Web.UI.WebControls.HiddenField()
        Me.hdnPageMode = hdnPageMode
        hdnPageMode.ID = "hdnPageMode"
        hdnPageMode.Value = "0"
        __BuildControlhdnPageMode = hdnPageMode
    End Function

    '''<summary>
    '''__BuildControlhdnDeptCode builds the control hdnDeptCode.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnDeptCode() As System.Web.UI.WebControls.HiddenField
        Dim hdnDeptCode As System.Web.UI.WebControls.HiddenField
        hdnDeptCode = New System.Web.UI.WebControls.HiddenField()
        Me.hdnDeptCode = hdnDeptCode
        hdnDeptCode.ID = "hdnDeptCode"
        hdnDeptCode.Value = "0"
        __BuildControlhdnDeptCode = hdnDeptCode
    End Function

    '''<summary>
    '''__BuildControlhdnNewMode builds the control hdnNewMode.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnNewMode() As System.Web.UI.WebControls.HiddenField
        Dim hdnNewMode As System.Web.UI.WebControls.HiddenField
        hdnNewMode = New System.Web.UI.WebControls.HiddenField()
        Me.hdnNewMode = hdnNewMode
        hdnNewMode.ID = "hdnNewMode"
        hdnNewMode.Value = "0"
        __BuildControlhdnNewMode = hdnNewMode
    End Function

    '''<summary>
    '''__BuildControlhdnBlockEdit builds the control hdnBlockEdit.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnBlockEdit() As System.Web.UI.WebControls.HiddenField
        Dim hdnBlockEdit As System.Web.UI.WebControls.HiddenField
        hdnBlockEdit = New System.Web.UI.WebControls.HiddenField()
        Me.hdnBlockEdit = hdnBlockEdit
        hdnBlockEdit.ID = "hdnBlockEdit"
        hdnBlockEdit.Value = "False"
        __BuildControlhdnBlockEdit = hdnBlockEdit
    End Function

    '''<summary>
    '''__BuildControlERNursesAssessments builds the control ERNursesAssessments.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlERNursesAssessments() As System.Web.UI.HtmlControls.HtmlForm
        Dim ERNursesAssessments As System.Web.UI.HtmlControls.HtmlForm
        ERNursesAssessments = New System.Web.UI.HtmlControls.HtmlForm()
        Me.ERNursesAssessments = ERNursesAssessments
        ERNursesAssessments.ID = "ERNursesAssessments"
        Dim __parser As System.Web.UI.IParserAccessor = CType(ERNursesAssessments, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(69180, 648, True))
        Dim hidDischargePrepared As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControlhidDischargePrepared()
        __parser.AddParsedSubObject(hidDischargePrepared)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim HdnSelectedDateTime As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControlHdnSelectedDateTime()
        __parser.AddParsedSubObject(HdnSelectedDateTime)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        " & vbCrLf & "        <div id=""DivMain_container"">" & vbCrLf & "            <div class=""contents_container"" id=""contents_container"">" & vbCrLf & "                "))
        Dim ScriptManager1 As System.Web.UI.ScriptManager = Me.__BuildControlScriptManager1()
        __parser.AddParsedSubObject(ScriptManager1)
        Dim updatepanel1 As System.Web.UI.UpdatePanel = Me.__BuildControlupdatepanel1()
        __parser.AddParsedSubObject(updatepanel1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "            </div>" & vbCrLf & vbCrLf & "            <div id=""div3"" class=""LGBorder LGShadow"" style=""position: fixed; bottom: -4px; left: 0px; background-color: #f1f1f1; width: 100%; padding: 10px; text-align: right;"">" & vbCrLf & "                "))
        Dim hdnSelectedTab As System.Web.UI.WebControls.HiddenField = Me.__BuildControlhdnSelectedTab()
        __parser.AddParsedSubObject(hdnSelectedTab)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(69828, 292, True))
        Dim btnSave As System.Web.UI.WebControls.Button = Me.__BuildControlbtnSave()
        __parser.AddParsedSubObject(btnSave)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                " & vbCrLf & "                "))
        Dim hdnVsSlno As System.Web.UI.WebControls.HiddenField = Me.__BuildControlhdnVsSlno()
        __parser.AddParsedSubObject(hdnVsSlno)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
        Dim hdnNaCode As System.Web.UI.WebControls.HiddenField = Me.__BuildControlhdnNaCode()
        __parser.AddParsedSubObject(hdnNaCode)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
        Dim hdnNaSlno As System.Web.UI.WebControls.HiddenField = Me.__BuildControlhdnNaSlno()
        __parser.AddParsedSubObject(hdnNaSlno)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
        Dim hdnPageMode As System.Web.UI.WebControls.HiddenField = Me.__BuildControlhdnPageMode()
        __parser.AddParsedSubObject(hdnPageMode)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
        Dim hdnDeptCode As System.Web.UI.WebControls.HiddenField = Me.__BuildControlhdnDeptCode()
        __parser.AddParsedSubObject(hdnDeptCode)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
        Dim hdnNewMode As System.Web.UI.WebControls.HiddenField = Me.__BuildControlhdnNewMode()
        __parser.AddParsedSubObject(hdnNewMode)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
        Dim hdnBlockEdit As System.Web.UI.WebControls.HiddenField = Me.__BuildControlhdnBlockEdit()
        __parser.AddParsedSubObject(hdnBlockEdit)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "            </div>" & vbCrLf & "        </div>" & vbCrLf & "    "))
        __BuildControlERNursesAssessments = ERNursesAssessments
    End Function

    '''<summary>
    '''__BuildControlTree builds the control tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControlTree(ByVal __ctrl As caredesk_ernursesassessment_aspx)
        __ctrl.EnableEventValidation = False
        InitializeCulture()
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        Dim head As System.Web.UI.HtmlControls.HtmlHead = Me.__BuildControl__control2()
        __parser.AddParsedSubObject(head)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    <div class=""TitleDisplay"">" & vbCrLf & "        <span>Nurses Assessments</span> "))
        Dim EntryDate As System.Web.UI.HtmlControls.HtmlGenericControl = Me.__BuildControlEntryDate()
        __parser.AddParsedSubObject(EntryDate)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
        Dim ERNursesAssessments As System.Web.UI.HtmlControls.HtmlForm = Me.__BuildControlERNursesAssessments()
        __parser.AddParsedSubObject(ERNursesAssessments)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    '''<summary>
    '''FrameworkInitialize method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1693404487
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

Namespace __ASP
Friend Class FastObjectFactory_app_web_ernursesassessment_aspx_8641950

    Private Sub New()
    End Sub

    Public Shared Function Create_ASP_caredesk_ernursesassessment_aspx() As Object
        Return New Global.ASP.caredesk_ernursesassessment_aspx()
    End Function
End Class
End Namespace
