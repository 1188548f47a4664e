Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class caredesk_ernursesassessment_aspx
    Inherits Global.CareDesk_ERNursesAssessment

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/CareDesk/ERNursesAssessment.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies As String() = New String(1) {}
            dependencies(0) = "~/CareDesk/ERNursesAssessment.aspx"
            dependencies(1) = "~/CareDesk/ERNursesAssessment.aspx.vb"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlTitle
        Dim __ctrl As New HtmlTitle()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl("Nurses Assessments"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim __ctrl As New HtmlLink()
        __ctrl.Href = "../css/EMRPatientRecord.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim __ctrl As New HtmlLink()
        __ctrl.Href = "../css/NSStyle.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim __ctrl As New HtmlLink()
        __ctrl.Href = "../css/EMRStyle.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim __ctrl As New HtmlLink()
        __ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As HtmlLink
        Dim __ctrl As New HtmlLink()
        __ctrl.Href = "../CSS/jquery.datetimepicker.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlHead
        Dim __ctrl As New HtmlHead("head")
        Dim __title As HtmlTitle = __BuildControl__control3()
        Dim __link1, __link2, __link3, __link4, __link5 As HtmlLink
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__title)
        __link1 = __BuildControl__control4()
        __parser.AddParsedSubObject(__link1)
        __link2 = __BuildControl__control5()
        __parser.AddParsedSubObject(__link2)
        __link3 = __BuildControl__control6()
        __parser.AddParsedSubObject(__link3)
        __link4 = __BuildControl__control7()
        __parser.AddParsedSubObject(__link4)
        __link5 = __BuildControl__control8()
        __parser.AddParsedSubObject(__link5)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control2))
        Return __ctrl
    End Function

    Private Sub __Render__control2(__w As HtmlTextWriter, parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        parameterContainer.Controls(3).RenderControl(__w)
        parameterContainer.Controls(4).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 0, 457, True)
        parameterContainer.Controls(5).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 457, 16001, True)
        __w.Write(rbtnlstAdmisDischarge.ClientID)
        Me.WriteUTF8ResourceString(__w, 16458, 3365, True)
        __w.Write(DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture))
        Me.WriteUTF8ResourceString(__w, 19823, 701, True)
        __w.Write(rbtnlPresenceofPain.ClientID)
        Me.WriteUTF8ResourceString(__w, 20524, 878, True)
        __w.Write(rbtnLab.ClientID)
        Me.WriteUTF8ResourceString(__w, 21402, 371, True)
        __w.Write(rbtnRad.ClientID)
        Me.WriteUTF8ResourceString(__w, 21773, 395, True)
        __w.Write(rbtnECG.ClientID)
        Me.WriteUTF8ResourceString(__w, 22168, 388, True)
        __w.Write(rbtnReferral.ClientID)
        Me.WriteUTF8ResourceString(__w, 22556, 396, True)
        __w.Write(rbtnOthers.ClientID)
        Me.WriteUTF8ResourceString(__w, 22952, 4578, True)
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("EntryFrom")))
        Me.WriteUTF8ResourceString(__w, 27530, 2328, True)
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("VisitDate")))
        Me.WriteUTF8ResourceString(__w, 29858, 7128, True)
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("pt_no")))
        __w.Write("' + '&VisitNo=' + '")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("VisitNo")))
        __w.Write("' + '&DoCode=' + '")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("Docode")))
        __w.Write("' + '&VisitDate=' + '")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("VisitDate")))
        Me.WriteUTF8ResourceString(__w, 36986, 296, True)
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("VisitDate")))
        Me.WriteUTF8ResourceString(__w, 37282, 3583, True)
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("pt_no")))
        __w.Write("' + '&VisitNo=' + '")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("VisitNo")))
        __w.Write("' + '&DoCode=' + '")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("Docode")))
        __w.Write("' + '&VisitDate=' + '")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("VisitDate")))
        Me.WriteUTF8ResourceString(__w, 40865, 3410, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlEntryDate() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("span")
        EntryDate = __ctrl
        __ctrl.ID = "EntryDate"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidDischargePrepared() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        hidDischargePrepared = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidDischargePrepared"
        __ctrl.Value = "N"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHdnSelectedDateTime() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        HdnSelectedDateTime = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "HdnSelectedDateTime"
        __ctrl.Value = ""
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim __ctrl As New ScriptManager()
        ScriptManager1 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "ScriptManager1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtArrivalTime() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txtArrivalTime = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtArrivalTime"
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory Txt_popup_txt")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Value = "0"
        __ctrl.Selected = True
        __ctrl.Text = "None"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Value = "A"
        __ctrl.Text = "Ambulatory"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Value = "S"
        __ctrl.Text = "Stretcher"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Value = "W"
        __ctrl.Text = "Wheel Chair"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Value = "C"
        __ctrl.Text = "Carried"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(__ctrl As ListItemCollection)
        Dim __item1 As ListItem = __BuildControl__control11()
        __ctrl.Add(__item1)
        Dim __item2 As ListItem = __BuildControl__control12()
        __ctrl.Add(__item2)
        Dim __item3 As ListItem = __BuildControl__control13()
        __ctrl.Add(__item3)
        Dim __item4 As ListItem = __BuildControl__control14()
        __ctrl.Add(__item4)
        Dim __item5 As ListItem = __BuildControl__control15()
        __ctrl.Add(__item5)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlModeOFArrival() As DropDownList
        Dim __ctrl As New DropDownList()
        ddlModeOFArrival = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlModeOFArrival"
        __ctrl.CssClass = "ddl_popup_txt"
        __BuildControl__control10(__ctrl.Items)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxt_FallRiskScore() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txt_FallRiskScore = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txt_FallRiskScore"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTriage() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        hdnTriage = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnTriage"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOPtImedte() As HtmlInputRadioButton
        Dim __ctrl As New HtmlInputRadioButton()
        OPtImedte = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "radio")
        __ctrl.Name = "OPtTriage"
        __ctrl.ID = "OPtImedte"
        __ctrl.Value = "I"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOPtObser() As HtmlInputRadioButton
        Dim __ctrl As New HtmlInputRadioButton()
        OPtObser = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "radio")
        __ctrl.Name = "OPtTriage"
        __ctrl.ID = "OPtObser"
        __ctrl.Value = "O"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOPtWait() As HtmlInputRadioButton
        Dim __ctrl As New HtmlInputRadioButton()
        OPtWait = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "radio")
        __ctrl.Name = "OPtTriage"
        __ctrl.ID = "OPtWait"
        __ctrl.Value = "W"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOPtDismis() As HtmlInputRadioButton
        Dim __ctrl As New HtmlInputRadioButton()
        OPtDismis = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "radio")
        __ctrl.Name = "OPtTriage"
        __ctrl.ID = "OPtDismis"
        __ctrl.Value = "D"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOPtExptnt() As HtmlInputRadioButton
        Dim __ctrl As New HtmlInputRadioButton()
        OPtExptnt = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "radio")
        __ctrl.Name = "OPtTriage"
        __ctrl.ID = "OPtExptnt"
        __ctrl.Value = "E"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivtriage() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        divtriage = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divtriage"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        Dim __ctrl1, __ctrl2, __ctrl3, __ctrl4, __ctrl5 As HtmlInputRadioButton
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        __ctrl1 = __BuildControlOPtImedte()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44275, 551, True))
        __ctrl2 = __BuildControlOPtObser()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44826, 530, True))
        __ctrl3 = __BuildControlOPtWait()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45356, 528, True))
        __ctrl4 = __BuildControlOPtDismis()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45884, 533, True))
        __ctrl5 = __BuildControlOPtExptnt()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46417, 524, True))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivtriagemaster() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        divtriagemaster = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divtriagemaster"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTriageNurse() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txtTriageNurse = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtTriageNurse"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 47%;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt  jumpFocusToNextGeneral")
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidTriageNurseCode() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        hidTriageNurseCode = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hidTriageNurseCode"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtERNurseRecvd() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txtERNurseRecvd = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtERNurseRecvd"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 47%;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt jumpFocusToNextGeneral")
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidERNurseCode() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        hidERNurseCode = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hidERNurseCode"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTimeTriageNurse() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txtTimeTriageNurse = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtTimeTriageNurse"
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        __ctrl.MaxLength = 16
        CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "javascript:maskedit()")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt jumpFocusToNextGeneral")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTimeERNurse() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txtTimeERNurse = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtTimeERNurse"
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        __ctrl.MaxLength = 16
        CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "javascript:maskedit()")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt jumpFocusToNextGeneral")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtStaffIDTriageNurse() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txtStaffIDTriageNurse = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtStaffIDTriageNurse"
        __ctrl.Disabled = True
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt jumpFocusToNextGeneral")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtStaffIDERNurse() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txtStaffIDERNurse = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtStaffIDERNurse"
        __ctrl.Disabled = True
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt jumpFocusToNextGeneral")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAttendeddoctor() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txtAttendeddoctor = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "txtAttendeddoctor"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 47%;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt jumpFocusToNextGeneral")
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidattendeddoctor() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        hidattendeddoctor = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hidattendeddoctor"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtInformedTimeDr1() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        txtInformedTimeDr1 = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtInformedTimeDr1"
        __ctrl.MaxLength = 16
        CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "javascript:maskedit();")
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Txt_popup_txt jumpFocusToNextGeneral")
        Return __ctrl
    End Function
End Class
End Namespace
