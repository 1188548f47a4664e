Option Strict Off
Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class caredesk_ernursesassessment_aspx
        Inherits Global.CareDesk_ERNursesAssessment

        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control78(ByVal __ctrl As ListItemCollection)
            Dim firstItem As ListItem = __BuildControl__control79()
            __ctrl.Add(firstItem)
            Dim secondItem As ListItem = __BuildControl__control80()
            __ctrl.Add(secondItem)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControlrbtnRad() As RadioButtonList
            Dim result As RadioButtonList
            Dim list As New RadioButtonList()
            rbtnRad = list
            list.TemplateControl = Me
            list.ApplyStyleSheetSkin(Me)
            list.ID = "rbtnRad"
            list.RepeatDirection = RepeatDirection.Horizontal
            list.Font.Bold = True
            list.CellPadding = 0
            list.CellSpacing = 5
            list.ValidationGroup = "presc"
            __BuildControl__control78(list.Items)
            result = list
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControltxtRadiology() As HtmlTextArea
            Dim result As HtmlTextArea
            Dim textArea As New HtmlTextArea()
            txtRadiology = textArea
            textArea.TemplateControl = Me
            CType(textArea, IAttributeAccessor).SetAttribute("class", "multy")
            textArea.Name = "message"
            CType(textArea, IAttributeAccessor).SetAttribute("maxlength", "500")
            CType(textArea, IAttributeAccessor).SetAttribute("style", "width: 75%; margin-top: 2px; height: 30px; margin-bottom: 0px; resize: none;")
            textArea.ID = "txtRadiology"
            result = textArea
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control82() As ListItem
            Dim result As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Selected = True
            item.Text = "No"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control83() As ListItem
            Dim result As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Yes"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control81(ByVal __ctrl As ListItemCollection)
            Dim firstItem As ListItem = __BuildControl__control82()
            __ctrl.Add(firstItem)
            Dim secondItem As ListItem = __BuildControl__control83()
            __ctrl.Add(secondItem)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControlrbtnECG() As RadioButtonList
            Dim result As RadioButtonList
            Dim list As New RadioButtonList()
            rbtnECG = list
            list.TemplateControl = Me
            list.ApplyStyleSheetSkin(Me)
            list.ID = "rbtnECG"
            list.RepeatDirection = RepeatDirection.Horizontal
            list.Font.Bold = True
            list.CellPadding = 0
            list.CellSpacing = 5
            list.ValidationGroup = "presc"
            __BuildControl__control81(list.Items)
            result = list
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControltxtECG() As HtmlTextArea
            Dim result As HtmlTextArea
            Dim textArea As New HtmlTextArea()
            txtECG = textArea
            textArea.TemplateControl = Me
            CType(textArea, IAttributeAccessor).SetAttribute("class", "multy")
            textArea.Name = "message"
            CType(textArea, IAttributeAccessor).SetAttribute("maxlength", "500")
            CType(textArea, IAttributeAccessor).SetAttribute("style", "width: 75%; margin-top: 2px; height: 30px; margin-bottom: 0px; resize: none;")
            textArea.ID = "txtECG"
            result = textArea
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control85() As ListItem
            Dim result As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Selected = True
            item.Text = "No"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control86() As ListItem
            Dim result As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Yes"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control84(ByVal __ctrl As ListItemCollection)
            Dim firstItem As ListItem = __BuildControl__control85()
            __ctrl.Add(firstItem)
            Dim secondItem As ListItem = __BuildControl__control86()
            __ctrl.Add(secondItem)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControlrbtnReferral() As RadioButtonList
            Dim result As RadioButtonList
            Dim list As New RadioButtonList()
            rbtnReferral = list
            list.TemplateControl = Me
            list.ApplyStyleSheetSkin(Me)
            list.ID = "rbtnReferral"
            list.RepeatDirection = RepeatDirection.Horizontal
            list.Font.Bold = True
            list.CellPadding = 0
            list.CellSpacing = 5
            list.ValidationGroup = "presc"
            __BuildControl__control84(list.Items)
            result = list
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControltxtReferral() As HtmlTextArea
            Dim result As HtmlTextArea
            Dim textArea As New HtmlTextArea()
            txtReferral = textArea
            textArea.TemplateControl = Me
            CType(textArea, IAttributeAccessor).SetAttribute("class", "multy")
            textArea.Name = "message"
            CType(textArea, IAttributeAccessor).SetAttribute("maxlength", "500")
            CType(textArea, IAttributeAccessor).SetAttribute("style", "width: 75%; margin-top: 2px; height: 30px; margin-bottom: 0px; resize: none;")
            textArea.ID = "txtReferral"
            result = textArea
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control88() As ListItem
            Dim result As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Selected = True
            item.Text = "No"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control89() As ListItem
            Dim result As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Yes"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control87(ByVal __ctrl As ListItemCollection)
            Dim firstItem As ListItem = __BuildControl__control88()
            __ctrl.Add(firstItem)
            Dim secondItem As ListItem = __BuildControl__control89()
            __ctrl.Add(secondItem)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControlrbtnOthers() As RadioButtonList
            Dim result As RadioButtonList
            Dim list As New RadioButtonList()
            rbtnOthers = list
            list.TemplateControl = Me
            list.ApplyStyleSheetSkin(Me)
            list.ID = "rbtnOthers"
            list.RepeatDirection = RepeatDirection.Horizontal
            list.Font.Bold = True
            list.CellPadding = 0
            list.CellSpacing = 5
            list.ValidationGroup = "presc"
            __BuildControl__control87(list.Items)
            result = list
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControltxtOthers() As HtmlTextArea
            Dim result As HtmlTextArea
            Dim textArea As New HtmlTextArea()
            txtOthers = textArea
            textArea.TemplateControl = Me
            CType(textArea, IAttributeAccessor).SetAttribute("class", "multy")
            textArea.Name = "message"
            CType(textArea, IAttributeAccessor).SetAttribute("maxlength", "500")
            CType(textArea, IAttributeAccessor).SetAttribute("style", "width: 75%; margin-top: 2px; height: 30px; margin-bottom: 0px; resize: none;")
            textArea.ID = "txtOthers"
            result = textArea
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control91(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55251, 1094, True))
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control93() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnSlnNo"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control93
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control93(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("slno"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control94() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnNASlno"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control94
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control94(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("NA_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control95() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnNACode"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control95
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control95(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("NA_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control96() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnOpnKey"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control96
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control96(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("opn_key"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control97() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnNRSlno"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control97
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control97(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("NRN_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control98() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnNRDesc"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control98
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control98(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("NRC_DESC"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control99() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnNRTime"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control99
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control99(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("nrdDate"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control100() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnERValue"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control100
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control100(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("NRC_ER"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control101() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnItemCancel"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control101
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control101(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("ItemCancel"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control102() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnUsCode"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control102
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control102(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("us_code"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control103() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnUsrName"
            AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control103
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control103(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("username"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control104() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                                    ")
            literal.SetStaticString(1, vbCrLf & vbCrLf & "                                                    " & vbCrLf & "                                                    " & vbCrLf & "                                                </td>" & vbCrLf & "                                                ")
            AddHandler literal.DataBinding, AddressOf Me.__DataBind__control104
            result = literal
            Return result
        End Function

        Public Sub __DataBind__control104(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(IIf(IsDBNull(container.DataItem("slno")), "", container.DataItem("slno")), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control106() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.SetStaticString(0, vbCrLf & "                                                    ")
            literal.SetStaticString(1, vbCrLf & "                                                ")
            AddHandler literal.DataBinding, AddressOf Me.__DataBind__control106
            result = literal
            Return result
        End Function

        Public Sub __DataBind__control106(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(container.DataItem("nrdDate"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control105() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            cell.TemplateControl = Me
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 15%;")
            cell.ID = "tdDate"
            Dim dateLiteral As DataBoundLiteralControl = __BuildControl__control106()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(dateLiteral)
            result = cell
            Return result
        End Function
    End Class
End Namespace
