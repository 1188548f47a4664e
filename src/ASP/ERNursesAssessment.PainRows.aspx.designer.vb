Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class caredesk_ernursesassessment_aspx
   Inherits Global.CareDesk_ERNursesAssessment

   ''' <summary>
   ''' Builds the delete button placed in every data row. It raises the DeleteRow command with the
   ''' row's slno as argument, which the repeater passes on through its ItemCommand event.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control51() As System.Web.UI.WebControls.ImageButton
      Dim __ctrl As ImageButton

      Dim __ctrl1 As New ImageButton()
      __ctrl = __ctrl1
      __ctrl1.TemplateControl = Me
      ' The skin is applied first, so every value set below overrides the matching skin setting
      ' for this button.
      __ctrl1.ApplyStyleSheetSkin(Page)
      __ctrl1.ID = "DietListingimgDelete"
      __ctrl1.Attributes("title") = "Clear"
      __ctrl1.Attributes("Style") = "padding: 0px; cursor: pointer;"
      __ctrl1.CssClass = "NewButton"
      ' This relative image path resolves against this page's folder through TemplateControl, so
      ' moving the page changes which file it points to.
      __ctrl1.ImageUrl = "../Img/Clear.png"
      __ctrl1.ToolTip = "Delete Row"
      ' Whatever handles the repeater's commands receives this exact string as CommandName.
      ' Renaming it here changes what that handling sees.
      __ctrl1.CommandName = "DeleteRow"
      __ctrl1.Attributes("UseSubmitBehavior") = "False"
      AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control51

      Return __ctrl
   End Function

   ''' <summary>
   ''' Sets the delete button's argument from the bound record. It runs only while the repeater is
   ''' being data-bound. A row rebuilt from view state keeps the argument stored when it was last
   ''' bound.
   ''' </summary>
   Public Sub __DataBinding__control51(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim imgbtndelete As ImageButton
      imgbtndelete = DirectCast(sender, ImageButton)
      Dim Container As RepeaterItem
      ' BindingContainer is the RepeaterItem of this row, so DataItem is the source record that
      ' row was bound to.
      Container = DirectCast(imgbtndelete.BindingContainer, RepeaterItem)
      ' The record is indexed late-bound by the name "slno", so a source without that field throws
      ' here. A DBNull value converts to an empty string and gives the row an empty argument.
      imgbtndelete.CommandArgument = Convert.ToString(Container.DataItem("slno"), System.Globalization.CultureInfo.CurrentCulture)
   End Sub

   ''' <summary>
   ''' Builds one data row of the pain table, once for each bound record. Controls are added in
   ''' render order, so their position here is their position in the row's markup.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Sub __BuildControl__control38(ByVal __ctrl As System.Web.UI.Control)

      Dim __parser As System.Web.UI.IParserAccessor = __ctrl

      ' The row's first cell opens here and holds the per-row hidden values, so they post back
      ' with the row without being shown.
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td class=''>" & vbCrLf & "                                                        "))

      Dim __ctrl4 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control39()
      __parser.AddParsedSubObject(__ctrl4)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control40()
      __parser.AddParsedSubObject(__ctrl5)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control41()
      __parser.AddParsedSubObject(__ctrl6)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control42()
      __parser.AddParsedSubObject(__ctrl7)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control43()
      __parser.AddParsedSubObject(__ctrl8)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control44()
      __parser.AddParsedSubObject(__ctrl9)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control45()
      __parser.AddParsedSubObject(__ctrl10)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl11 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control46()
      __parser.AddParsedSubObject(__ctrl11)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl12 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control47()
      __parser.AddParsedSubObject(__ctrl12)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl13 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control48()
      __parser.AddParsedSubObject(__ctrl13)

      ' This literal mixes fixed markup with bound expressions, and its values are filled in when
      ' the row is bound.
      Dim __ctrl14 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control49()
      __parser.AddParsedSubObject(__ctrl14)

      Dim __ctrl15 As System.Web.UI.WebControls.ImageButton = __BuildControl__control50()
      __parser.AddParsedSubObject(__ctrl15)

      ' The delete button sits alone in a narrow second cell, 10px wide.
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class='' style="&"""width: 10px"""&">" & vbCrLf & "                                                        "))

      Dim __ctrl16 As System.Web.UI.WebControls.ImageButton = __BuildControl__control51()
      __parser.AddParsedSubObject(__ctrl16)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            "))

   End Sub

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control53() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl17 As New HtmlInputHidden()
      __ctrl = __ctrl17
      __ctrl17.TemplateControl = Me
      __ctrl17.Attributes("type") = "hidden"
      __ctrl17.ID = "hidFootItemSlno"
      __ctrl17.Value = ""

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control54() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl18 As New HtmlInputHidden()
      __ctrl = __ctrl18
      __ctrl18.TemplateControl = Me
      __ctrl18.Attributes("type") = "hidden"
      __ctrl18.ID = "hidFooterSerialNo"
      ' This field starts as "NIL", not as an empty string. Code reading it sees that value until
      ' something replaces it.
      __ctrl18.Value = "NIL"

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control55() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl19 As New HtmlInputHidden()
      __ctrl = __ctrl19
      __ctrl19.TemplateControl = Me
      __ctrl19.Attributes("type") = "hidden"
      __ctrl19.ID = "hidFooterItemCancel"
      ' This field starts as "I". Code reading it sees that value until something replaces it.
      __ctrl19.Value = "I"

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control56() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl20 As New HtmlInputHidden()
      __ctrl = __ctrl20
      __ctrl20.TemplateControl = Me
      __ctrl20.Attributes("type") = "hidden"
      __ctrl20.ID = "hidFooterDietOrder"
      __ctrl20.Value = ""

      Return __ctrl
   End Function

   ''' <summary>
   ''' Location box in the footer. Its 20-character limit is a rendered maxlength attribute, so the
   ''' browser enforces it.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control57() As System.Web.UI.HtmlControls.HtmlInputText
      Dim __ctrl As HtmlInputText

      Dim __ctrl21 As New HtmlInputText()
      __ctrl = __ctrl21
      __ctrl21.TemplateControl = Me
      __ctrl21.Attributes("type") = "text"
      __ctrl21.ID = "txt_Location"
      ' Autocomplete is off, so the browser's own suggestion list does not show over this box.
      __ctrl21.Attributes("autocomplete") = "off"
      __ctrl21.Attributes("class") = "Mandatory clsDictList jumpFocusToNext"
      __ctrl21.Attributes("style") = "width: 90%;"
      __ctrl21.MaxLength = 20

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control58() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl22 As New HtmlInputHidden()
      __ctrl = __ctrl22
      __ctrl22.TemplateControl = Me
      __ctrl22.Attributes("type") = "hidden"
      __ctrl22.ID = "hdnFooterLocation"
      __ctrl22.Value = ""

      Return __ctrl
   End Function

   ''' <summary>
   ''' Intensity choice in the footer. AutoPostBack is not set, so a change of selection raises
   ''' SelectedIndexChanged on the next postback, not at once.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control59() As System.Web.UI.WebControls.DropDownList
      Dim __ctrl As DropDownList

      Dim __ctrl23 As New DropDownList()
      __ctrl = __ctrl23
      __ctrl23.TemplateControl = Me
      __ctrl23.ApplyStyleSheetSkin(Page)
      __ctrl23.ID = "ddlIntensity"
      __ctrl23.Attributes("Style") = "width: 95%;"
      __ctrl23.CssClass = "Mandatory"
      AddHandler __ctrl23.SelectedIndexChanged, AddressOf ddlIntensity_OnSelectedIndexChanged

      Return __ctrl
   End Function

   ''' <summary>
   ''' No initial value is set, so this field posts back an empty string until it is given one.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control60() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl24 As New HtmlInputHidden()
      __ctrl = __ctrl24
      __ctrl24.TemplateControl = Me
      __ctrl24.Attributes("type") = "hidden"
      __ctrl24.ID = "hidFooterIntensity"

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control61() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl25 As New HtmlInputHidden()
      __ctrl = __ctrl25
      __ctrl25.TemplateControl = Me
      __ctrl25.Attributes("type") = "hidden"
      __ctrl25.ID = "hidfooterIntensitydesc"

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control62() As System.Web.UI.HtmlControls.HtmlInputText
      Dim __ctrl As HtmlInputText

      Dim __ctrl26 As New HtmlInputText()
      __ctrl = __ctrl26
      __ctrl26.TemplateControl = Me
      __ctrl26.Attributes("type") = "text"
      __ctrl26.ID = "txt_Frequency"
      __ctrl26.Attributes("autocomplete") = "off"
      __ctrl26.Attributes("class") = "Mandatory clsDictList jumpFocusToNext"
      __ctrl26.Attributes("style") = "width: 62%;"
      __ctrl26.MaxLength = 20

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control63() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl27 As New HtmlInputHidden()
      __ctrl = __ctrl27
      __ctrl27.TemplateControl = Me
      __ctrl27.Attributes("type") = "hidden"
      __ctrl27.ID = "hidFooterFrequency"

      Return __ctrl
   End Function

   ''' <summary>
   ''' Character choice in the footer. As with intensity, its SelectedIndexChanged handler runs on
   ''' the next postback, not when the selection changes.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control64() As System.Web.UI.WebControls.DropDownList
      Dim __ctrl As DropDownList

      Dim __ctrl28 As New DropDownList()
      __ctrl = __ctrl28
      __ctrl28.TemplateControl = Me
      __ctrl28.ApplyStyleSheetSkin(Page)
      __ctrl28.ID = "ddlCharacter"
      __ctrl28.Attributes("Style") = "width: 95%;"
      __ctrl28.CssClass = "Mandatory"
      AddHandler __ctrl28.SelectedIndexChanged, AddressOf ddlCharacter_OnSelectedIndexChanged

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control65() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl29 As New HtmlInputHidden()
      __ctrl = __ctrl29
      __ctrl29.TemplateControl = Me
      __ctrl29.Attributes("type") = "hidden"
      __ctrl29.ID = "hidfooterCharater"

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control66() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl30 As New HtmlInputHidden()
      __ctrl = __ctrl30
      __ctrl30.TemplateControl = Me
      __ctrl30.Attributes("type") = "hidden"
      __ctrl30.ID = "hidfooterCharDesc"

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control67() As System.Web.UI.HtmlControls.HtmlInputText
      Dim __ctrl As HtmlInputText

      Dim __ctrl31 As New HtmlInputText()
      __ctrl = __ctrl31
      __ctrl31.TemplateControl = Me
      __ctrl31.Attributes("type") = "text"
      __ctrl31.ID = "txt_Duration"
      __ctrl31.Attributes("autocomplete") = "off"
      __ctrl31.Attributes("class") = "Mandatory clsDictList jumpFocusToNext"
      __ctrl31.Attributes("style") = "width: 82%;"
      __ctrl31.MaxLength = 20

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control68() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl32 As New HtmlInputHidden()
      __ctrl = __ctrl32
      __ctrl32.TemplateControl = Me
      __ctrl32.Attributes("type") = "hidden"
      __ctrl32.ID = "hidFooterDuration"

      Return __ctrl
   End Function

   ''' <summary>
   ''' Radiation is the only text box in this row without the Mandatory class.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control69() As System.Web.UI.HtmlControls.HtmlInputText
      Dim __ctrl As HtmlInputText

      Dim __ctrl33 As New HtmlInputText()
      __ctrl = __ctrl33
      __ctrl33.TemplateControl = Me
      __ctrl33.Attributes("type") = "text"
      __ctrl33.ID = "txt_Radiation"
      __ctrl33.Attributes("autocomplete") = "off"
      __ctrl33.Attributes("class") = "clsDictList jumpFocusToNext"
      __ctrl33.Attributes("style") = "width: 82%;"
      __ctrl33.MaxLength = 20

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control70() As System.Web.UI.HtmlControls.HtmlInputHidden
      Dim __ctrl As HtmlInputHidden

      Dim __ctrl34 As New HtmlInputHidden()
      __ctrl = __ctrl34
      __ctrl34.TemplateControl = Me
      __ctrl34.Attributes("type") = "hidden"
      __ctrl34.ID = "hidFooterRadiation"

      Return __ctrl
   End Function

   ''' <summary>
   ''' Add button of the footer. It has no DataBinding handler, so its CommandArgument stays empty.
   ''' Only CommandName AddRow tells it apart from the delete buttons.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control71() As System.Web.UI.WebControls.ImageButton
      Dim __ctrl As ImageButton

      Dim __ctrl35 As New ImageButton()
      __ctrl = __ctrl35
      __ctrl35.TemplateControl = Me
      __ctrl35.ApplyStyleSheetSkin(Page)
      __ctrl35.ImageUrl = "../Img/OK.png"
      __ctrl35.Attributes("Style") = "padding: 2px"
      __ctrl35.CommandName = "AddRow"
      __ctrl35.CssClass = "NewButton"
      __ctrl35.ID = "DietListingImagebtnAdd"
      __ctrl35.ToolTip = "Add Item"

      Return __ctrl
   End Function

   ''' <summary>
   ''' Builds the single footer row used to enter a new pain entry. The hidden fields come first.
   ''' Then come one cell each for location, intensity, frequency, character, duration and
   ''' radiation, and last the add button.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Sub __BuildControl__control52(ByVal __ctrl As System.Web.UI.Control)

      Dim __parser As System.Web.UI.IParserAccessor = __ctrl

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))

      Dim __ctrl36 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control53()
      __parser.AddParsedSubObject(__ctrl36)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl37 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control54()
      __parser.AddParsedSubObject(__ctrl37)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl38 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control55()
      __parser.AddParsedSubObject(__ctrl38)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl39 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control56()
      __parser.AddParsedSubObject(__ctrl39)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))

      Dim __ctrl40 As System.Web.UI.HtmlControls.HtmlInputText = __BuildControl__control57()
      __parser.AddParsedSubObject(__ctrl40)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl41 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control58()
      __parser.AddParsedSubObject(__ctrl41)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))

      Dim __ctrl42 As System.Web.UI.WebControls.DropDownList = __BuildControl__control59()
      __parser.AddParsedSubObject(__ctrl42)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl43 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control60()
      __parser.AddParsedSubObject(__ctrl43)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl44 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control61()
      __parser.AddParsedSubObject(__ctrl44)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))

      Dim __ctrl45 As System.Web.UI.HtmlControls.HtmlInputText = __BuildControl__control62()
      __parser.AddParsedSubObject(__ctrl45)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl46 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control63()
      __parser.AddParsedSubObject(__ctrl46)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))

      Dim __ctrl47 As System.Web.UI.WebControls.DropDownList = __BuildControl__control64()
      __parser.AddParsedSubObject(__ctrl47)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl48 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control65()
      __parser.AddParsedSubObject(__ctrl48)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl49 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control66()
      __parser.AddParsedSubObject(__ctrl49)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))

      Dim __ctrl50 As System.Web.UI.HtmlControls.HtmlInputText = __BuildControl__control67()
      __parser.AddParsedSubObject(__ctrl50)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl51 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control68()
      __parser.AddParsedSubObject(__ctrl51)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))

      Dim __ctrl52 As System.Web.UI.HtmlControls.HtmlInputText = __BuildControl__control69()
      __parser.AddParsedSubObject(__ctrl52)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                        "))

      Dim __ctrl53 As System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control70()
      __parser.AddParsedSubObject(__ctrl53)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td class=''>" & vbCrLf & "                                                        "))

      Dim __ctrl54 As System.Web.UI.WebControls.ImageButton = __BuildControl__control71()
      __parser.AddParsedSubObject(__ctrl54)

      ' The rest of the footer markup is read from the page's resource literal rather than written
      ' inline. Editing the row's closing tags means editing that stored text.
      __parser.AddParsedSubObject(CreateResourceBasedLiteralControl(54284, 281, True))

   End Sub

   ''' <summary>
   ''' Creates the pain repeater and stores it in the page field so the page's code can reach it.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControlRptrPainAssess() As System.Web.UI.WebControls.Repeater
      Dim __ctrl As Repeater

      Dim __ctrl1 As New Repeater()
      Me.RptrPainAssess = __ctrl1
      ' The templates are assigned as builders, so nothing inside them exists until the repeater
      ' creates its items during binding or view-state restore. With an empty source, only the
      ' header and footer are created, so the entry row still shows.
      __ctrl1.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control37)
      __ctrl1.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control38)
      __ctrl1.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control52)
      __ctrl1.ID = "RptrPainAssess"
      __ctrl = __ctrl1

      Return __ctrl
   End Function

   ''' <summary>
   ''' Wraps the repeater in a div that starts visible.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControldiv_PainAssess() As System.Web.UI.HtmlControls.HtmlGenericControl
      Dim __ctrl As HtmlGenericControl

      Dim __ctrl1 As New HtmlGenericControl("div")
      Me.div_PainAssess = __ctrl1
      __ctrl1.TemplateControl = Me
      __ctrl1.ID = "div_PainAssess"
      __ctrl1.Attributes("style") = "display: block;"

      Dim __parser As System.Web.UI.IParserAccessor = __ctrl1

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

      Dim __ctrl55 As System.Web.UI.WebControls.Repeater = __BuildControlRptrPainAssess()
      __parser.AddParsedSubObject(__ctrl55)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))

      __ctrl = __ctrl1

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Sub __BuildControl__control36(ByVal __ctrl As System.Web.UI.Control)

      Dim __parser As System.Web.UI.IParserAccessor = __ctrl

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))

      Dim __ctrl56 As System.Web.UI.HtmlControls.HtmlGenericControl = __BuildControldiv_PainAssess()
      __parser.AddParsedSubObject(__ctrl56)

      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))

   End Sub

   ''' <summary>
   ''' Update panel around the pain table. UpdateMode keeps its default of Always, so the table
   ''' re-renders on every asynchronous postback of the page, not only on its own.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControlupdatepanelPain() As System.Web.UI.UpdatePanel
      Dim __ctrl As UpdatePanel

      Dim __ctrl1 As New UpdatePanel()
      Me.updatepanelPain = __ctrl1
      __ctrl1.TemplateControl = Me
      __ctrl1.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control36)
      __ctrl1.ID = "updatepanelPain"
      __ctrl = __ctrl1

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Sub __BuildControl__control72(ByVal __ctrl As System.Web.UI.Control)

      Dim __parser As System.Web.UI.IParserAccessor = __ctrl

      ' The whole content of this panel comes from the page's resource literal, so no server
      ' controls are created inside it.
      __parser.AddParsedSubObject(CreateResourceBasedLiteralControl(54565, 686, True))

   End Sub

   ''' <summary>
   ''' Trigger that ties updatepanel5 to the Click of btnSave. The ID is looked up when the panel
   ''' registers its triggers, and a missing control with that ID makes that step throw.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control74() As System.Web.UI.AsyncPostBackTrigger
      Dim __ctrl As AsyncPostBackTrigger

      Dim __ctrl1 As New AsyncPostBackTrigger()
      __ctrl = __ctrl1
      __ctrl1.ControlID = "btnSave"
      __ctrl1.EventName = "Click"

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Sub __BuildControl__control73(ByVal __ctrl As System.Web.UI.UpdatePanelTriggerCollection)

      Dim trigger As AsyncPostBackTrigger
      trigger = __BuildControl__control74()
      __ctrl.Add(trigger)

   End Sub

   ''' <summary>
   ''' Conditional mode means this panel re-renders only for postbacks from its own children, for
   ''' btnSave's Click, or when Update is called on it.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControlupdatepanel5() As System.Web.UI.UpdatePanel
      Dim __ctrl As UpdatePanel

      Dim __ctrl1 As New UpdatePanel()
      Me.updatepanel5 = __ctrl1
      __ctrl1.TemplateControl = Me
      __ctrl1.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control72)
      __ctrl1.ID = "updatepanel5"
      __ctrl1.UpdateMode = System.Web.UI.UpdatePanelUpdateMode.Conditional

      __BuildControl__control73(__ctrl1.Triggers)

      __ctrl = __ctrl1

      Return __ctrl
   End Function

   ''' <summary>
   ''' "No" is preselected, so a user who never touches the choice submits 0.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control76() As System.Web.UI.WebControls.ListItem
      Dim __ctrl As ListItem

      Dim __ctrl1 As New ListItem()
      __ctrl = __ctrl1
      __ctrl1.Value = "0"
      __ctrl1.Selected = True
      __ctrl1.Text = "No"

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control77() As System.Web.UI.WebControls.ListItem
      Dim __ctrl As ListItem

      Dim __ctrl1 As New ListItem()
      __ctrl = __ctrl1
      __ctrl1.Value = "1"
      __ctrl1.Text = "Yes"

      Return __ctrl
   End Function

   ''' <summary>
   ''' "No" is added before "Yes", and this order fixes both the display order and the index of each
   ''' choice.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Sub __BuildControl__control75(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)

      Dim item As ListItem
      item = __BuildControl__control76()
      __ctrl.Add(item)

      item = __BuildControl__control77()
      __ctrl.Add(item)

   End Sub

   ''' <summary>
   ''' Yes/No choice for lab work. It is in validation group presc, so only validators and buttons
   ''' of that group act on it.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControlrbtnLab() As System.Web.UI.WebControls.RadioButtonList
      Dim __ctrl As RadioButtonList

      Dim __ctrl1 As New RadioButtonList()
      Me.rbtnLab = __ctrl1
      __ctrl1.TemplateControl = Me
      __ctrl1.ApplyStyleSheetSkin(Page)
      __ctrl1.ID = "rbtnLab"
      __ctrl1.RepeatDirection = System.Web.UI.WebControls.RepeatDirection.Horizontal
      __ctrl1.Font.Bold = True
      __ctrl1.CellPadding = 0
      __ctrl1.CellSpacing = 5
      __ctrl1.ValidationGroup = "presc"
      __BuildControl__control75(__ctrl1.Items)

      __ctrl = __ctrl1

      Return __ctrl
   End Function

   ''' <summary>
   ''' Notes box for lab work. The 500 limit is a rendered attribute, so it takes effect only in
   ''' browsers that honour maxlength on textareas.
   ''' </summary>
   <DebuggerNonUserCode()> _
   Private Function __BuildControltxtLab() As System.Web.UI.HtmlControls.HtmlTextArea
      Dim __ctrl As HtmlTextArea

      Dim __ctrl1 As New HtmlTextArea()
      Me.txtLab = __ctrl1
      __ctrl1.TemplateControl = Me
      __ctrl1.Attributes("class") = "multy"
      __ctrl1.Attributes("maxlength") = "500"
      __ctrl1.Name = "message"
      __ctrl1.Attributes("style") = "width: 75%; margin-top: 2px; height: 30px; margin-bottom: 0px; resize: none;"
      __ctrl1.ID = "txtLab"
      __ctrl = __ctrl1

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control79() As System.Web.UI.WebControls.ListItem
      Dim __ctrl As ListItem

      Dim __ctrl1 As New ListItem()
      __ctrl = __ctrl1
      __ctrl1.Value = "0"
      __ctrl1.Selected = True
      __ctrl1.Text = "No"

      Return __ctrl
   End Function

   <DebuggerNonUserCode()> _
   Private Function __BuildControl__control80() As System.Web.UI.WebControls.ListItem
      Dim __ctrl As ListItem

      Dim __ctrl1 As New ListItem()
      __ctrl = __ctrl1
      __ctrl1.Value = "1"
      __ctrl1.Text = "Yes"

      Return __ctrl
   End Function

End Class
End Namespace
