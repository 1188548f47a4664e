Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class caredesk_ernursesassessment_aspx
    Inherits Global.CareDesk_ERNursesAssessment

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAdmissDischargeTime() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtAdmissDischargeTime = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAdmissDischargeTime"
        CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "javascript:maskedit()")
        ctrl.MaxLength = 16
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20%; display: none;")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDischargeToHomeItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Selected = True
        item.Value = "0"
        item.Text = "Home"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDischargeToOtherHospitalItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "Other Hospital"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlDischargeToItems(ByVal items As ListItemCollection)
        Dim homeItem As ListItem = __BuildControlDischargeToHomeItem()
        items.Add(homeItem)
        Dim otherHospitalItem As ListItem = __BuildControlDischargeToOtherHospitalItem()
        items.Add(otherHospitalItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkLstDischrgTo() As RadioButtonList
        Dim result As RadioButtonList
        Dim ctrl As New RadioButtonList()
        chkLstDischrgTo = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkLstDischrgTo"
        ctrl.CssClass = "chkleft"
        ctrl.RepeatDirection = RepeatDirection.Vertical
        ctrl.Font.Bold = True
        ctrl.CellPadding = 0
        ctrl.CellSpacing = 5
        __BuildControlDischargeToItems(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDischargeWithSelfItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Selected = True
        item.Value = "0"
        item.Text = "Self"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDischargeWithRelativeItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "Relative"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDischargeWithAmbulanceItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "Ambulance"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlDischargeWithItems(ByVal items As ListItemCollection)
        Dim selfItem As ListItem = __BuildControlDischargeWithSelfItem()
        items.Add(selfItem)
        Dim relativeItem As ListItem = __BuildControlDischargeWithRelativeItem()
        items.Add(relativeItem)
        Dim ambulanceItem As ListItem = __BuildControlDischargeWithAmbulanceItem()
        items.Add(ambulanceItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrbtnDischargeWith() As RadioButtonList
        Dim result As RadioButtonList
        Dim ctrl As New RadioButtonList()
        rbtnDischargeWith = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "rbtnDischargeWith"
        ctrl.CssClass = "chkleft"
        ctrl.RepeatDirection = RepeatDirection.Vertical
        ctrl.Font.Bold = True
        ctrl.CellPadding = 0
        ctrl.CellSpacing = 5
        __BuildControlDischargeWithItems(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDischargeOthers() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtDischargeOthers = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 200
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%; float: left;")
        ctrl.ID = "txtDischargeOthers"
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivDischarge() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        DivDischarge = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Div_popup_lft")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%")
        ctrl.ID = "DivDischarge"
        Dim dischargeToList, dischargeWithList As RadioButtonList
        Dim othersText As HtmlInputText
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(56345, 295, True))
        dischargeToList = __BuildControlchkLstDischrgTo()
        parser.AddParsedSubObject(dischargeToList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        dischargeWithList = __BuildControlrbtnDischargeWith()
        parser.AddParsedSubObject(dischargeWithList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        othersText = __BuildControltxtDischargeOthers()
        parser.AddParsedSubObject(othersText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlUpdatePanel3Content(ByVal container As Control)
        Dim admisDischargeList As RadioButtonList
        Dim admsToDiv As HtmlGenericControl
        Dim admissionToText As HtmlInputText
        Dim dischargedByDiv As HtmlGenericControl
        Dim dischargedByText As HtmlInputText
        Dim dischrgeDRHidden As HtmlInputHidden
        Dim admsDisTimeDiv As HtmlGenericControl
        Dim admissDischargeTimeText As HtmlInputText
        Dim dischargeDiv As HtmlGenericControl
        Dim parser As IParserAccessor = container
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <div class=""bedshift_popup_lft"" style=""width: 96%; border: 1px solid gray; padding: 3px;"">" & vbCrLf & "                                        "))
        admisDischargeList = __BuildControlrbtnlstAdmisDischarge()
        parser.AddParsedSubObject(admisDischargeList)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(56640, 279, True))
        admsToDiv = __BuildControlDivAdmsTo()
        parser.AddParsedSubObject(admsToDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        admissionToText = __BuildControltxtAdmissionTO()
        parser.AddParsedSubObject(admissionToText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        dischargedByDiv = __BuildControlDivDischargedBy()
        parser.AddParsedSubObject(dischargedByDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        dischargedByText = __BuildControltxtDischargedBy()
        parser.AddParsedSubObject(dischargedByText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        dischrgeDRHidden = __BuildControlhdnDischrgeDR()
        parser.AddParsedSubObject(dischrgeDRHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        admsDisTimeDiv = __BuildControldivAdmsDisTime()
        parser.AddParsedSubObject(admsDisTimeDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        admissDischargeTimeText = __BuildControltxtAdmissDischargeTime()
        parser.AddParsedSubObject(admissDischargeTimeText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </div>" & vbCrLf & "                                    <div class=""LineSeperator""></div>" & vbCrLf & "                                    "))
        dischargeDiv = __BuildControlDivDischarge()
        parser.AddParsedSubObject(dischargeDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlupdatepanel3() As UpdatePanel
        Dim result As UpdatePanel
        Dim ctrl As New UpdatePanel()
        updatepanel3 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlUpdatePanel3Content))
        ctrl.ID = "updatepanel3"
        ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkLWBS() As CheckBox
        Dim result As CheckBox
        Dim ctrl As New CheckBox()
        chkLWBS = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkLWBS"
        ctrl.Font.Bold = True
        CType(ctrl, IAttributeAccessor).SetAttribute("CellPadding", "0")
        CType(ctrl, IAttributeAccessor).SetAttribute("CellSpacing", "5")
        ctrl.ValidationGroup = "presc"
        ctrl.Text = "   Left without being seen (LWBS)"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrecYesItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "Yes"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrecNoItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Selected = True
        item.Value = "1"
        item.Text = "No"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlPrecItems(ByVal items As ListItemCollection)
        Dim yesItem As ListItem = __BuildControlPrecYesItem()
        items.Add(yesItem)
        Dim noItem As ListItem = __BuildControlPrecNoItem()
        items.Add(noItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkLstPrec() As RadioButtonList
        Dim result As RadioButtonList
        Dim ctrl As New RadioButtonList()
        chkLstPrec = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkLstPrec"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        ctrl.Font.Bold = True
        ctrl.CellPadding = 0
        ctrl.CellSpacing = 5
        ctrl.ValidationGroup = "presc"
        __BuildControlPrecItems(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSickYesItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "Yes"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSickNoItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Selected = True
        item.Value = "1"
        item.Text = "No"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlSickItems(ByVal items As ListItemCollection)
        Dim yesItem As ListItem = __BuildControlSickYesItem()
        items.Add(yesItem)
        Dim noItem As ListItem = __BuildControlSickNoItem()
        items.Add(noItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkLstSick() As RadioButtonList
        Dim result As RadioButtonList
        Dim ctrl As New RadioButtonList()
        chkLstSick = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkLstSick"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        ctrl.Font.Bold = True
        ctrl.CellPadding = 0
        ctrl.CellSpacing = 5
        __BuildControlSickItems(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlAttestedYesItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "Yes"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlAttestedNoItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Selected = True
        item.Value = "1"
        item.Text = "No"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlAttestedItems(ByVal items As ListItemCollection)
        Dim yesItem As ListItem = __BuildControlAttestedYesItem()
        items.Add(yesItem)
        Dim noItem As ListItem = __BuildControlAttestedNoItem()
        items.Add(noItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkLstAttested() As RadioButtonList
        Dim result As RadioButtonList
        Dim ctrl As New RadioButtonList()
        chkLstAttested = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkLstAttested"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        ctrl.Font.Bold = True
        ctrl.CellPadding = 0
        ctrl.CellSpacing = 5
        __BuildControlAttestedItems(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlInstrnGivenYesItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "Yes"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlInstrnGivenNoItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Selected = True
        item.Text = "No"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlInstrnGivenItems(ByVal items As ListItemCollection)
        Dim yesItem As ListItem = __BuildControlInstrnGivenYesItem()
        items.Add(yesItem)
        Dim noItem As ListItem = __BuildControlInstrnGivenNoItem()
        items.Add(noItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkLstInstrnGiven() As RadioButtonList
        Dim result As RadioButtonList
        Dim ctrl As New RadioButtonList()
        chkLstInstrnGiven = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkLstInstrnGiven"
        ctrl.CssClass = "chkleft"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        ctrl.Font.Bold = True
        ctrl.CellPadding = 0
        ctrl.CellSpacing = 5
        __BuildControlInstrnGivenItems(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHeadInjuryItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "Head Injury"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCastCareItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "Cast Care"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDiarrhoeaVomitingItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "Diarrhoea & Vomiting"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlWoundCareItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "Wound Care/ Sutures"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlInstructionOthersItem() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Value = "4"
        item.Text = "Others"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlInstructionItems(ByVal items As ListItemCollection)
        Dim headInjuryItem As ListItem = __BuildControlHeadInjuryItem()
        items.Add(headInjuryItem)
        Dim castCareItem As ListItem = __BuildControlCastCareItem()
        items.Add(castCareItem)
        Dim diarrhoeaVomitingItem As ListItem = __BuildControlDiarrhoeaVomitingItem()
        items.Add(diarrhoeaVomitingItem)
        Dim woundCareItem As ListItem = __BuildControlWoundCareItem()
        items.Add(woundCareItem)
        Dim othersItem As ListItem = __BuildControlInstructionOthersItem()
        items.Add(othersItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkLsInstructions() As RadioButtonList
        Dim result As RadioButtonList
        Dim ctrl As New RadioButtonList()
        chkLsInstructions = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkLsInstructions"
        ctrl.CssClass = "chkleft"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        ctrl.Font.Bold = True
        ctrl.CellPadding = 0
        ctrl.CellSpacing = 5
        __BuildControlInstructionItems(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtInstructionOthers() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtInstructionOthers = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 200
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%; float: left;")
        ctrl.ID = "txtInstructionOthers"
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        result = ctrl
        Return result
    End Function
End Class
End Namespace
