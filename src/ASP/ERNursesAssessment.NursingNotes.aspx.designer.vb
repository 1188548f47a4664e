Option Strict Off
Option Explicit On


Namespace ASP
Partial Public Class caredesk_ernursesassessment_aspx
    Inherits Global.CareDesk_ERNursesAssessment

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control107() As System.Web.UI.DataBoundLiteralControl
        Dim result As System.Web.UI.DataBoundLiteralControl
        Dim literal As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(3, 2)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                                <td style=""width: 70%; margin-top: 2px; height: 24px; margin-bottom: 0px; resize: none; white-space: pre-line; word-wrap: break-word;"">" & vbCrLf & "                                                    ")
        literal.SetStaticString(1, vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""width: 9%;"">" & vbCrLf & "                                                    ")
        literal.SetStaticString(2, vbCrLf & "                                                </td>" & vbCrLf & "                                                <td class='' style=""width: 3%"">" & vbCrLf & "                                                    ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control107
        result = literal
        Return result
    End Function

    Public Sub __DataBind__control107(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(container.DataItem("NRC_DESC"), System.Globalization.CultureInfo.CurrentCulture)))
        target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(container.DataItem("username"), System.Globalization.CultureInfo.CurrentCulture)))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control108() As System.Web.UI.WebControls.ImageButton
        Dim result As System.Web.UI.WebControls.ImageButton
        Dim button As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ImageUrl = "../Img/Edit.png"
        CType(button, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 2px")
        button.CommandName = "EditRow"
        button.CssClass = "NewButton"
        button.ID = "imgEdit"
        button.ToolTip = "Edit Item"
        AddHandler button.DataBinding, AddressOf Me.__DataBinding__control108
        result = button
        Return result
    End Function

    Public Sub __DataBinding__control108(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.CommandArgument = System.Convert.ToString(container.DataItem("slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control109() As System.Web.UI.WebControls.ImageButton
        Dim result As System.Web.UI.WebControls.ImageButton
        Dim button As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ID = "imgDelete"
        CType(button, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Clear")
        CType(button, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 0px; cursor: pointer;")
        button.CssClass = "NewButton"
        button.ImageUrl = "../Img/Clear.png"
        button.ToolTip = "Delete Row"
        button.CommandName = "DeleteRow"
        AddHandler button.DataBinding, AddressOf Me.__DataBinding__control109
        result = button
        Return result
    End Function

    Public Sub __DataBinding__control109(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.CommandArgument = System.Convert.ToString(container.DataItem("slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control92(ByVal __ctrl As System.Web.UI.Control)
        Dim hidden93, hidden102, hidden103 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim literal104 As System.Web.UI.DataBoundLiteralControl
        Dim cell105 As System.Web.UI.HtmlControls.HtmlTableCell
        Dim literal107 As System.Web.UI.DataBoundLiteralControl
        Dim button108, button109 As System.Web.UI.WebControls.ImageButton
        Dim hidden94, hidden95, hidden96, hidden97, hidden98, hidden99, hidden100, hidden101 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            <tr>" & vbCrLf & "                                                <td style=""width: 2%;"">" & vbCrLf & "                                                    "))
        hidden93 = __BuildControl__control93()
        parser.AddParsedSubObject(hidden93)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden94 = __BuildControl__control94()
        parser.AddParsedSubObject(hidden94)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden95 = __BuildControl__control95()
        parser.AddParsedSubObject(hidden95)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden96 = __BuildControl__control96()
        parser.AddParsedSubObject(hidden96)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden97 = __BuildControl__control97()
        parser.AddParsedSubObject(hidden97)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden98 = __BuildControl__control98()
        parser.AddParsedSubObject(hidden98)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden99 = __BuildControl__control99()
        parser.AddParsedSubObject(hidden99)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden100 = __BuildControl__control100()
        parser.AddParsedSubObject(hidden100)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden101 = __BuildControl__control101()
        parser.AddParsedSubObject(hidden101)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden102 = __BuildControl__control102()
        parser.AddParsedSubObject(hidden102)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden103 = __BuildControl__control103()
        parser.AddParsedSubObject(hidden103)
        literal104 = __BuildControl__control104()
        parser.AddParsedSubObject(literal104)
        cell105 = __BuildControl__control105()
        parser.AddParsedSubObject(cell105)
        literal107 = __BuildControl__control107()
        parser.AddParsedSubObject(literal107)
        button108 = __BuildControl__control108()
        parser.AddParsedSubObject(button108)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td class='' style=""width: 3%"">" & vbCrLf & "                                                    "))
        button109 = __BuildControl__control109()
        parser.AddParsedSubObject(button109)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control111() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidFootItemSlno"
        hidden.Value = ""
        result = hidden
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control112() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidFootNRSlno"
        hidden.Value = ""
        result = hidden
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control113() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdfootNACode"
        hidden.Value = ""
        result = hidden
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control114() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnfootNASlno"
        hidden.Value = ""
        result = hidden
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control115() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnfootERValue"
        hidden.Value = "Y"
        result = hidden
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control116() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidFooterItemCancel"
        hidden.Value = "I"
        result = hidden
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control117() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnFooterOpnKey"
        hidden.Value = ""
        result = hidden
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control118() As System.Web.UI.HtmlControls.HtmlInputText
        Dim result As System.Web.UI.HtmlControls.HtmlInputText
        Dim input As System.Web.UI.HtmlControls.HtmlInputText = New System.Web.UI.HtmlControls.HtmlInputText()
        input.TemplateControl = Me
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtTimeNursingNote"
        input.MaxLength = 16
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("onfocus", "javascript:maskedit()")
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 94%; height: 30px;")
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("class", "classmarkTime multy Txt_popup_txt")
        result = input
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control119() As System.Web.UI.HtmlControls.HtmlTextArea
        Dim result As System.Web.UI.HtmlControls.HtmlTextArea
        Dim textArea As System.Web.UI.HtmlControls.HtmlTextArea = New System.Web.UI.HtmlControls.HtmlTextArea()
        textArea.TemplateControl = Me
        CType(textArea, System.Web.UI.IAttributeAccessor).SetAttribute("class", "multy")
        textArea.ID = "txtNursingNote"
        textArea.Name = "message"
        CType(textArea, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 95%; margin-top: 2px; height: 24px; margin-bottom: 0px; resize: vertical;")
        CType(textArea, System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "2000")
        result = textArea
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control120() As System.Web.UI.HtmlControls.HtmlInputText
        Dim result As System.Web.UI.HtmlControls.HtmlInputText
        Dim input As System.Web.UI.HtmlControls.HtmlInputText = New System.Web.UI.HtmlControls.HtmlInputText()
        input.TemplateControl = Me
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtUsrNameNursingNote"
        input.Disabled = True
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 96%; border: none; height: 30px;")
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("class", "multy Txt_popup_txt")
        input.Value = ""
        result = input
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control121() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidFooternoteuser"
        result = hidden
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control122() As System.Web.UI.WebControls.ImageButton
        Dim result As System.Web.UI.WebControls.ImageButton
        Dim button As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ImageUrl = "../Img/OK.png"
        CType(button, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 2px")
        button.CommandName = "AddRow"
        button.CssClass = "NewButton"
        button.ID = "ImagebtnAdd"
        button.ToolTip = "Add Item"
        result = button
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control110(ByVal __ctrl As System.Web.UI.Control)
        Dim hidden111 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim input120 As System.Web.UI.HtmlControls.HtmlInputText
        Dim hidden121 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim button122 As System.Web.UI.WebControls.ImageButton
        Dim hidden112, hidden113, hidden114, hidden115, hidden116, hidden117 As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim input118 As System.Web.UI.HtmlControls.HtmlInputText
        Dim textArea119 As System.Web.UI.HtmlControls.HtmlTextArea
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            <tr>" & vbCrLf & "                                                <td style=""width: 2%"">" & vbCrLf & "                                                    "))
        hidden111 = __BuildControl__control111()
        parser.AddParsedSubObject(hidden111)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden112 = __BuildControl__control112()
        parser.AddParsedSubObject(hidden112)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden113 = __BuildControl__control113()
        parser.AddParsedSubObject(hidden113)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden114 = __BuildControl__control114()
        parser.AddParsedSubObject(hidden114)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden115 = __BuildControl__control115()
        parser.AddParsedSubObject(hidden115)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                    "))
        hidden116 = __BuildControl__control116()
        parser.AddParsedSubObject(hidden116)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        hidden117 = __BuildControl__control117()
        parser.AddParsedSubObject(hidden117)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""width: 15%"">" & vbCrLf & "                                                    "))
        input118 = __BuildControl__control118()
        parser.AddParsedSubObject(input118)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""width: 70%"">" & vbCrLf & "                                                    "))
        textArea119 = __BuildControl__control119()
        parser.AddParsedSubObject(textArea119)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""width: 10%;"">" & vbCrLf & "                                                    "))
        input120 = __BuildControl__control120()
        parser.AddParsedSubObject(input120)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                                "))
        hidden121 = __BuildControl__control121()
        parser.AddParsedSubObject(hidden121)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                </td>                                       " & vbCrLf & "                                        <td style=""width: 3%; text-align: center;"">" & vbCrLf & vbCrLf & "                                            "))
        button122 = __BuildControl__control122()
        parser.AddParsedSubObject(button122)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                                <td></td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRptrNursingReports() As System.Web.UI.WebControls.Repeater
        Dim result As System.Web.UI.WebControls.Repeater
        Dim repeater As System.Web.UI.WebControls.Repeater = New System.Web.UI.WebControls.Repeater()
        RptrNursingReports = repeater
        repeater.TemplateControl = Me
        repeater.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control91))
        repeater.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control92))
        repeater.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control110))
        repeater.ID = "RptrNursingReports"
        result = repeater
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control90(ByVal __ctrl As System.Web.UI.Control)
        Dim repeater As System.Web.UI.WebControls.Repeater
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))
        repeater = __BuildControlRptrNursingReports()
        parser.AddParsedSubObject(repeater)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlupdatepanel2() As System.Web.UI.UpdatePanel
        Dim result As System.Web.UI.UpdatePanel
        Dim panel As System.Web.UI.UpdatePanel = New System.Web.UI.UpdatePanel()
        updatepanel2 = panel
        panel.TemplateControl = Me
        panel.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control90))
        panel.ID = "updatepanel2"
        panel.UpdateMode = System.Web.UI.UpdatePanelUpdateMode.Conditional
        result = panel
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control125() As System.Web.UI.WebControls.ListItem
        Dim result As System.Web.UI.WebControls.ListItem
        Dim item As System.Web.UI.WebControls.ListItem = New System.Web.UI.WebControls.ListItem()
        item.Value = "0"
        item.Selected = True
        item.Text = "None"
        result = item
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control126() As System.Web.UI.WebControls.ListItem
        Dim result As System.Web.UI.WebControls.ListItem
        Dim item As System.Web.UI.WebControls.ListItem = New System.Web.UI.WebControls.ListItem()
        item.Value = "1"
        item.Text = "Discharge"
        result = item
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control127() As System.Web.UI.WebControls.ListItem
        Dim result As System.Web.UI.WebControls.ListItem
        Dim item As System.Web.UI.WebControls.ListItem = New System.Web.UI.WebControls.ListItem()
        item.Value = "2"
        item.Text = "Admission"
        result = item
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control124(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)
        Dim noneItem As System.Web.UI.WebControls.ListItem = __BuildControl__control125()
        __ctrl.Add(noneItem)
        Dim dischargeItem As System.Web.UI.WebControls.ListItem = __BuildControl__control126()
        __ctrl.Add(dischargeItem)
        Dim admissionItem As System.Web.UI.WebControls.ListItem = __BuildControl__control127()
        __ctrl.Add(admissionItem)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrbtnlstAdmisDischarge() As System.Web.UI.WebControls.RadioButtonList
        Dim result As System.Web.UI.WebControls.RadioButtonList
        Dim list As System.Web.UI.WebControls.RadioButtonList = New System.Web.UI.WebControls.RadioButtonList()
        rbtnlstAdmisDischarge = list
        list.TemplateControl = Me
        list.ApplyStyleSheetSkin(Me)
        list.ID = "rbtnlstAdmisDischarge"
        CType(list, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "")
        list.RepeatDirection = System.Web.UI.WebControls.RepeatDirection.Horizontal
        __BuildControl__control124(list.Items)
        result = list
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlDivAdmsTo() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim result As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim div As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        DivAdmsTo = div
        div.TemplateControl = Me
        CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Lbl_popup_txt")
        CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 12%")
        div.ID = "DivAdmsTo"
        Dim parser As System.Web.UI.IParserAccessor = div
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            Admission To" & vbCrLf & "                                        "))
        result = div
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtAdmissionTO() As System.Web.UI.HtmlControls.HtmlInputText
        Dim result As System.Web.UI.HtmlControls.HtmlInputText
        Dim input As System.Web.UI.HtmlControls.HtmlInputText = New System.Web.UI.HtmlControls.HtmlInputText()
        txtAdmissionTO = input
        input.TemplateControl = Me
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        input.MaxLength = 500
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20%")
        input.ID = "txtAdmissionTO"
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("tabindex", "")
        result = input
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlDivDischargedBy() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim result As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim div As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        DivDischargedBy = div
        div.TemplateControl = Me
        CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Lbl_popup_txt")
        CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 12%; display: none;")
        div.ID = "DivDischargedBy"
        Dim parser As System.Web.UI.IParserAccessor = div
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            Discharged By" & vbCrLf & "                                        "))
        result = div
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtDischargedBy() As System.Web.UI.HtmlControls.HtmlInputText
        Dim result As System.Web.UI.HtmlControls.HtmlInputText
        Dim input As System.Web.UI.HtmlControls.HtmlInputText = New System.Web.UI.HtmlControls.HtmlInputText()
        txtDischargedBy = input
        input.TemplateControl = Me
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        input.MaxLength = 500
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20%; display: none;")
        input.ID = "txtDischargedBy"
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        CType(input, System.Web.UI.IAttributeAccessor).SetAttribute("tabindex", "")
        result = input
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlhdnDischrgeDR() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnDischrgeDR = hidden
        hidden.TemplateControl = Me
        hidden.ID = "hdnDischrgeDR"
        CType(hidden, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        result = hidden
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivAdmsDisTime() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim result As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim div As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        divAdmsDisTime = div
        div.TemplateControl = Me
        CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Lbl_popup_txt")
        CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 12%;")
        div.ID = "divAdmsDisTime"
        Dim parser As System.Web.UI.IParserAccessor = div
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            Time" & vbCrLf & "                                        "))
        result = div
        Return result
    End Function
End Class
End Namespace
