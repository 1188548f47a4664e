Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class caredesk_ernursesassessment_aspx
    Inherits Global.CareDesk_ERNursesAssessment

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkpain4() As HtmlInputCheckBox
        Dim __ctrl As New HtmlInputCheckBox()
        Me.chkpain4 = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkpain4"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkpain5() As HtmlInputCheckBox
        Dim __ctrl As New HtmlInputCheckBox()
        Me.chkpain5 = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkpain5"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkpain6() As HtmlInputCheckBox
        Dim __ctrl As New HtmlInputCheckBox()
        Me.chkpain6 = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkpain6"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkpain7() As HtmlInputCheckBox
        Dim __ctrl As New HtmlInputCheckBox()
        Me.chkpain7 = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkpain7"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkpain8() As HtmlInputCheckBox
        Dim __ctrl As New HtmlInputCheckBox()
        Me.chkpain8 = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkpain8"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkpain9() As HtmlInputCheckBox
        Dim __ctrl As New HtmlInputCheckBox()
        Me.chkpain9 = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkpain9"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlchkpain10() As HtmlInputCheckBox
        Dim __ctrl As New HtmlInputCheckBox()
        Me.chkpain10 = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "chkpain10"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "painscore")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlimg1() As HtmlImage
        Dim __ctrl As New HtmlImage()
        Me.img1 = __ctrl
        __ctrl.ID = "img1"
        __ctrl.Src = "../img/FLACC.jpg"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 375px; height: 235px;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldiv_painscore() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        Me.div_painscore = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "div_painscore"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: block;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51840, 262, True))
        Dim imgPainLevels As HtmlImage = Me.__BuildControlimgpainlevels()
        __parser.AddParsedSubObject(imgPainLevels)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td colspan=""11"">" & vbCrLf & "                                            "))
        Dim chkPain0 As HtmlInputCheckBox = Me.__BuildControlchkpain0()
        __parser.AddParsedSubObject(chkPain0)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain1 As HtmlInputCheckBox = Me.__BuildControlchkpain1()
        __parser.AddParsedSubObject(chkPain1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain2 As HtmlInputCheckBox = Me.__BuildControlchkpain2()
        __parser.AddParsedSubObject(chkPain2)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain3 As HtmlInputCheckBox = Me.__BuildControlchkpain3()
        __parser.AddParsedSubObject(chkPain3)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain4 As HtmlInputCheckBox = Me.__BuildControlchkpain4()
        __parser.AddParsedSubObject(chkPain4)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain5 As HtmlInputCheckBox = Me.__BuildControlchkpain5()
        __parser.AddParsedSubObject(chkPain5)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain6 As HtmlInputCheckBox = Me.__BuildControlchkpain6()
        __parser.AddParsedSubObject(chkPain6)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain7 As HtmlInputCheckBox = Me.__BuildControlchkpain7()
        __parser.AddParsedSubObject(chkPain7)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain8 As HtmlInputCheckBox = Me.__BuildControlchkpain8()
        __parser.AddParsedSubObject(chkPain8)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain9 As HtmlInputCheckBox = Me.__BuildControlchkpain9()
        __parser.AddParsedSubObject(chkPain9)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim chkPain10 As HtmlInputCheckBox = Me.__BuildControlchkpain10()
        __parser.AddParsedSubObject(chkPain10)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52102, 339, True))
        Dim imgFlacc As HtmlImage = Me.__BuildControlimg1()
        __parser.AddParsedSubObject(imgFlacc)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            " & vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                            "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control37(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52441, 1843, True))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control39() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnPainSlno"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control39
        Return __ctrl
    End Function

    Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("slno"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control40() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnPainLocation"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control40
        Return __ctrl
    End Function

    Public Sub __DataBinding__control40(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("NP_location"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control41() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnPainIntensity"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control41
        Return __ctrl
    End Function

    Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("NP_INTENSITY"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnpainintensityDesc"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control42
        Return __ctrl
    End Function

    Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("NP_INTENSITYDESC"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control43() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnPainFrequency"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control43
        Return __ctrl
    End Function

    Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("NP_FREQ"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control44() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnPainDuration"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control44
        Return __ctrl
    End Function

    Public Sub __DataBinding__control44(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("NP_DURATION"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control45() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidPainCharacter"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control45
        Return __ctrl
    End Function

    Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("NP_CHAR"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control46() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidPainCharDesc"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control46
        Return __ctrl
    End Function

    Public Sub __DataBinding__control46(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("NP_CHARDESC"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control47() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnItemCancel"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control47
        Return __ctrl
    End Function

    Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("ItemCancel"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control48() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnRadiation"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control48
        Return __ctrl
    End Function

    Public Sub __DataBinding__control48(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("NP_RADIATION"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control49() As DataBoundLiteralControl
        Dim __ctrl As New DataBoundLiteralControl(8, 7)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class=''>" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(2, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class=''>" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(3, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class=''>" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(4, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class=''>" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(5, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class=''>" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(6, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class=''>" & vbCrLf & "                                                        ")
        __ctrl.SetStaticString(7, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class='' style=""width: 10px"">" & vbCrLf & "                                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control49
        Return __ctrl
    End Function

    Public Sub __DataBind__control49(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(IIf(IsDBNull(Container.DataItem("slno")), "", Container.DataItem("slno")), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("NP_location"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(2, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("NP_INTENSITYDESC"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(3, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("NP_FREQ"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(4, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("NP_CHARDESC"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(5, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("NP_DURATION"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(6, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("NP_RADIATION"), CultureInfo.CurrentCulture)))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control50() As ImageButton
        Dim __ctrl As New ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ImageUrl = "../Img/Edit.png"
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 2px")
        __ctrl.CommandName = "EditRow"
        __ctrl.CssClass = "NewButton"
        __ctrl.ID = "DietListingimgEdit"
        __ctrl.ToolTip = "Edit Item"
        CType(__ctrl, IAttributeAccessor).SetAttribute("UseSubmitBehavior", "False")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control50
        Return __ctrl
    End Function

    Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.CommandArgument = System.Convert.ToString(Container.DataItem("slno"), CultureInfo.CurrentCulture)
    End Sub
End Class
End Namespace
