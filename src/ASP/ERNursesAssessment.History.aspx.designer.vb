Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class caredesk_ernursesassessment_aspx
    Inherits Global.CareDesk_ERNursesAssessment

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtExaminedTimeDr1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtExaminedTimeDr1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtExaminedTimeDr1"
        ctrl.MaxLength = 16
        CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "javascript:maskedit();")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt jumpFocusToNextGeneral")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control16(ByVal __ctrl As Control)
        Dim hdnTriageCtrl As HtmlInputHidden
        Dim staffIdTriageNurseCtrl, staffIdERNurseCtrl, attendedDoctorCtrl As HtmlInputText
        Dim hidAttendedDoctorCtrl As HtmlInputHidden
        Dim informedTimeCtrl, examinedTimeCtrl As HtmlInputText
        Dim divTriageCtrl, divTriageMasterCtrl As HtmlGenericControl
        Dim triageNurseCtrl As HtmlInputText
        Dim hidTriageNurseCodeCtrl As HtmlInputHidden
        Dim erNurseRecvdCtrl As HtmlInputText
        Dim hidERNurseCodeCtrl As HtmlInputHidden
        Dim timeTriageNurseCtrl, timeERNurseCtrl As HtmlInputText
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46941, 508, True))
        hdnTriageCtrl = __BuildControlhdnTriage()
        parser.AddParsedSubObject(hdnTriageCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        divTriageCtrl = __BuildControldivtriage()
        parser.AddParsedSubObject(divTriageCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        divTriageMasterCtrl = __BuildControldivtriagemaster()
        parser.AddParsedSubObject(divTriageMasterCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47449, 458, True))
        triageNurseCtrl = __BuildControltxtTriageNurse()
        parser.AddParsedSubObject(triageNurseCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        hidTriageNurseCodeCtrl = __BuildControlhidTriageNurseCode()
        parser.AddParsedSubObject(hidTriageNurseCodeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47907, 331, True))
        erNurseRecvdCtrl = __BuildControltxtERNurseRecvd()
        parser.AddParsedSubObject(erNurseRecvdCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        hidERNurseCodeCtrl = __BuildControlhidERNurseCode()
        parser.AddParsedSubObject(hidERNurseCodeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48238, 449, True))
        timeTriageNurseCtrl = __BuildControltxtTimeTriageNurse()
        parser.AddParsedSubObject(timeTriageNurseCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48687, 318, True))
        timeERNurseCtrl = __BuildControltxtTimeERNurse()
        parser.AddParsedSubObject(timeERNurseCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49005, 454, True))
        staffIdTriageNurseCtrl = __BuildControltxtStaffIDTriageNurse()
        parser.AddParsedSubObject(staffIdTriageNurseCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49459, 323, True))
        staffIdERNurseCtrl = __BuildControltxtStaffIDERNurse()
        parser.AddParsedSubObject(staffIdERNurseCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49782, 463, True))
        attendedDoctorCtrl = __BuildControltxtAttendeddoctor()
        parser.AddParsedSubObject(attendedDoctorCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        hidAttendedDoctorCtrl = __BuildControlhidattendeddoctor()
        parser.AddParsedSubObject(hidAttendedDoctorCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50245, 458, True))
        informedTimeCtrl = __BuildControltxtInformedTimeDr1()
        parser.AddParsedSubObject(informedTimeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50703, 458, True))
        examinedTimeCtrl = __BuildControltxtExaminedTimeDr1()
        parser.AddParsedSubObject(examinedTimeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <div class=""Clear"">" & vbCrLf & "                                        </div>" & vbCrLf & "                                    </div>" & vbCrLf & "                                </div>" & vbCrLf & "                            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlupdatepanel6() As UpdatePanel
        Dim result As UpdatePanel
        Dim ctrl As UpdatePanel = New UpdatePanel()
        updatepanel6 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control16))
        ctrl.ID = "updatepanel6"
        ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtchiefCompl() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As HtmlTextArea = New HtmlTextArea()
        txtchiefCompl = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory multy")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "1000")
        ctrl.Name = "message"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 86.3%; margin-top: 2px; height: 70px; overflow: hidden; margin-bottom: 0px; resize: none;")
        ctrl.ID = "txtchiefCompl"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Chief Complaints")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPastMedicalHistory() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As HtmlTextArea = New HtmlTextArea()
        txtPastMedicalHistory = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        ctrl.Name = "message"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "2000")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 38%; float: left; margin-top: 2px; margin-bottom: 0px; height: 50px; resize: none;")
        ctrl.ID = "txtPastMedicalHistory"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Past Medical History")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtLMP() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtLMP = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtLMP"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/mm/yyyy")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 36.6%; margin-left: 2px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPara() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtPara = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPara"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 6
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtGravida() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtGravida = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtGravida"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ctrl.MaxLength = 6
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAbortion() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtAbortion = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAbortion"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%;")
        ctrl.MaxLength = 6
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNA() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtNA = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtNA"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%;")
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "0"
        item.Text = "Asthma"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "1"
        item.Text = "COPD"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "2"
        item.Text = "DM"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "3"
        item.Text = "HTN"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "4"
        item.Text = "Heart Disease"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "5"
        item.Text = "Epilepsy"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "6"
        item.Text = "Psychological Disorders"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "7"
        item.Text = "None"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(ByVal __ctrl As ListItemCollection)
        Dim asthmaItem As ListItem = __BuildControl__control18()
        __ctrl.Add(asthmaItem)
        Dim copdItem As ListItem = __BuildControl__control19()
        __ctrl.Add(copdItem)
        Dim dmItem As ListItem = __BuildControl__control20()
        __ctrl.Add(dmItem)
        Dim htnItem As ListItem = __BuildControl__control21()
        __ctrl.Add(htnItem)
        Dim heartItem As ListItem = __BuildControl__control22()
        __ctrl.Add(heartItem)
        Dim epilepsyItem As ListItem = __BuildControl__control23()
        __ctrl.Add(epilepsyItem)
        Dim psychItem As ListItem = __BuildControl__control24()
        __ctrl.Add(psychItem)
        Dim noneItem As ListItem = __BuildControl__control25()
        __ctrl.Add(noneItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkpastmedicalItems() As CheckBoxList
        Dim result As CheckBoxList
        Dim ctrl As CheckBoxList = New CheckBoxList()
        chkpastmedicalItems = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkpastmedicalItems"
        ctrl.CssClass = "left"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        ctrl.Font.Bold = True
        __BuildControl__control17(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "0"
        item.Text = "Yes"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "1"
        item.Selected = True
        item.Text = "No"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control26(ByVal __ctrl As ListItemCollection)
        Dim yesItem As ListItem = __BuildControl__control27()
        __ctrl.Add(yesItem)
        Dim noItem As ListItem = __BuildControl__control28()
        __ctrl.Add(noItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrbtLstEducator() As RadioButtonList
        Dim result As RadioButtonList
        Dim ctrl As RadioButtonList = New RadioButtonList()
        rbtLstEducator = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "rbtLstEducator"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "float: left;")
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        __BuildControl__control26(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOtherPatientEdcu() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtOtherPatientEdcu = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtOtherPatientEdcu"
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 30%; display: none; margin-right: 3%; height: 16px; float: right;")
        ctrl.MaxLength = 500
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "multy Txt_popup_txt")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientEducationRecord() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As HtmlTextArea = New HtmlTextArea()
        txtPatientEducationRecord = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "multy")
        ctrl.Name = "message"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%; margin-top: 2px; height: 60px; margin-bottom: 0px; resize: none;")
        ctrl.ID = "txtPatientEducationRecord"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "500")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHidden1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Hidden1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "Hidden1"
        ctrl.Value = "U"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldiv1() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        div1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "div1"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: block;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control29(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51161, 679, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As AsyncPostBackTrigger
        Dim result As AsyncPostBackTrigger
        Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
        trigger.ControlID = "btnSave"
        trigger.EventName = "Click"
        result = trigger
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control30(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim saveTrigger As AsyncPostBackTrigger = __BuildControl__control31()
        __ctrl.Add(saveTrigger)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlupdatepanel8() As UpdatePanel
        Dim result As UpdatePanel
        Dim ctrl As UpdatePanel = New UpdatePanel()
        updatepanel8 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control29))
        ctrl.ID = "updatepanel8"
        ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
        __BuildControl__control30(ctrl.Triggers)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtMedication() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As HtmlTextArea = New HtmlTextArea()
        txtMedication = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "multy")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "2000")
        ctrl.Name = "message"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%; margin-top: 2px; height: 60px; margin-bottom: 0px; resize: none;")
        ctrl.ID = "txtMedication"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "0"
        item.Text = "Yes"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "1"
        item.Text = "No"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "2"
        item.Selected = True
        item.Text = "None"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control32(ByVal __ctrl As ListItemCollection)
        Dim yesItem As ListItem = __BuildControl__control33()
        __ctrl.Add(yesItem)
        Dim noItem As ListItem = __BuildControl__control34()
        __ctrl.Add(noItem)
        Dim noneItem As ListItem = __BuildControl__control35()
        __ctrl.Add(noneItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrbtnlPresenceofPain() As RadioButtonList
        Dim result As RadioButtonList
        Dim ctrl As RadioButtonList = New RadioButtonList()
        rbtnlPresenceofPain = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "rbtnlPresenceofPain"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "float: right;")
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        __BuildControl__control32(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidPainType() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hidPainType = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPainType"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlimgpainlevels() As HtmlImage
        Dim result As HtmlImage
        Dim ctrl As HtmlImage = New HtmlImage()
        imgpainlevels = ctrl
        ctrl.ID = "imgpainlevels"
        ctrl.Src = "../img/PainScore.jpg"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkpain0() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkpain0 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkpain0"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkpain1() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkpain1 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkpain1"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkpain2() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkpain2 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkpain2"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkpain3() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkpain3 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkpain3"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        result = ctrl
        Return result
    End Function

End Class
End Namespace
