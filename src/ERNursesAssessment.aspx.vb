' Code-behind for an emergency-room nursing assessment page. Every request re-sends several
' client-side scripts. Only the first, non-postback load builds the page: it disables the pain
' inputs, clears the form, fills the nursing-report and pain-assessment repeaters, picks a mode,
' loads triage data and stores the visit number. SetMode decides the mode. When an entry date and
' an assessment serial arrive in the request and hdnNewMode is "0", it loads that saved
' assessment. Otherwise it loads the patient's details for a new entry.
Imports CylazaFx40


Partial Class CareDesk_ERNursesAssessment
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents txtGravida As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents txtAbortion As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents txtNA As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents chkpastmedicalItems As System.Web.UI.WebControls.CheckBoxList

    Protected WithEvents rbtLstEducator As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents txtOtherPatientEdcu As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents txtPatientEducationRecord As System.Web.UI.HtmlControls.HtmlTextArea

    Protected WithEvents Hidden1 As System.Web.UI.HtmlControls.HtmlInputHidden

    Protected WithEvents div1 As System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents updatepanel8 As System.Web.UI.UpdatePanel

    Protected WithEvents txtMedication As System.Web.UI.HtmlControls.HtmlTextArea

    Protected WithEvents rbtnlPresenceofPain As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents hidPainType As System.Web.UI.HtmlControls.HtmlInputHidden

    Protected WithEvents imgpainlevels As System.Web.UI.HtmlControls.HtmlImage

    Protected WithEvents chkpain0 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain1 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain2 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain3 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain4 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain5 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain6 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain7 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain8 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain9 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents chkpain10 As System.Web.UI.HtmlControls.HtmlInputCheckBox

    Protected WithEvents img1 As System.Web.UI.HtmlControls.HtmlImage

    Protected WithEvents div_painscore As System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents RptrPainAssess As System.Web.UI.WebControls.Repeater

    Protected WithEvents div_PainAssess As System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents updatepanelPain As System.Web.UI.UpdatePanel

    Protected WithEvents updatepanel5 As System.Web.UI.UpdatePanel

    Protected WithEvents rbtnLab As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents txtLab As System.Web.UI.HtmlControls.HtmlTextArea

    Protected WithEvents rbtnRad As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents txtRadiology As System.Web.UI.HtmlControls.HtmlTextArea

    Protected WithEvents rbtnECG As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents txtECG As System.Web.UI.HtmlControls.HtmlTextArea

    Protected WithEvents rbtnReferral As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents txtReferral As System.Web.UI.HtmlControls.HtmlTextArea

    Protected WithEvents rbtnOthers As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents txtOthers As System.Web.UI.HtmlControls.HtmlTextArea

    Protected WithEvents RptrNursingReports As System.Web.UI.WebControls.Repeater

    Protected WithEvents updatepanel2 As System.Web.UI.UpdatePanel

    Protected WithEvents rbtnlstAdmisDischarge As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents DivAdmsTo As System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents txtAdmissionTO As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents DivDischargedBy As System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents txtDischargedBy As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents hdnDischrgeDR As System.Web.UI.HtmlControls.HtmlInputHidden

    Protected WithEvents divAdmsDisTime As System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents txtAdmissDischargeTime As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents chkLstDischrgTo As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents rbtnDischargeWith As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents txtDischargeOthers As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents DivDischarge As System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents updatepanel3 As System.Web.UI.UpdatePanel

    Protected WithEvents chkLWBS As System.Web.UI.WebControls.CheckBox

    Protected WithEvents chkLstPrec As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents chkLstSick As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents chkLstAttested As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents chkLstInstrnGiven As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents chkLsInstructions As System.Web.UI.WebControls.RadioButtonList

    Protected WithEvents txtInstructionOthers As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents updatepanel1 As System.Web.UI.UpdatePanel

    Protected WithEvents hdnSelectedTab As System.Web.UI.WebControls.HiddenField

    Protected WithEvents btnSave As System.Web.UI.WebControls.Button

    ''' <summary>
    ''' Set from the VisitNo request value on the first load. Because it is a hidden form field,
    ''' that value is posted back with every later submit.
    ''' </summary>
    Protected WithEvents hdnVsSlno As System.Web.UI.WebControls.HiddenField

    Protected WithEvents hdnNaCode As System.Web.UI.WebControls.HiddenField

    Protected WithEvents hdnNaSlno As System.Web.UI.WebControls.HiddenField

    Protected WithEvents hdnPageMode As System.Web.UI.WebControls.HiddenField

    Protected WithEvents hdnDeptCode As System.Web.UI.WebControls.HiddenField

    ''' <summary>
    ''' SetMode compares this with the string "0". Any other value, including empty, sends the page
    ''' down the patient-details path even when ENTDate and NASLNO are present.
    ''' </summary>
    Protected WithEvents hdnNewMode As System.Web.UI.WebControls.HiddenField

    Protected WithEvents hdnBlockEdit As System.Web.UI.WebControls.HiddenField

    Protected WithEvents ERNursesAssessments As System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' Gives typed access to the request's profile. DirectCast throws InvalidCastException if
    ''' Context.Profile is not a DefaultProfile.
    ''' </summary>
    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return DirectCast(Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' Casts the running application object to the site's global_asax class, so its members can be
    ''' reached without a cast at each use. A different runtime type makes DirectCast throw.
    ''' </summary>
    Protected ReadOnly Property ApplicationInstance() As ASP.global_asax
        Get
            Return DirectCast(Context.ApplicationInstance, ASP.global_asax)
        End Get
    End Property

    ''' <summary>
    ''' The first four calls run on every request, postbacks included. Everything inside the
    ''' IsPostBack check runs only when the page is first opened.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        PageParameterSettings()
        RunScript("CheckPainType();", True)
        _genFun.RunScript(Me, "DrawDatePicker();", False)
        RunScript("TriageMast();", True)

        If Not IsPostBack Then

            ' Uses jQuery to disable every input inside the pain-assessment and pain-score
            ' containers. On first display those sections start read-only until client script
            ' enables them.
            _genFun.RunScript(Me, "$('#div_PainAssess :input').prop('disabled', true);$('#div_painscore :input').prop('disabled', true);", True)
            _genFun.RunScript(Me, "initialSetup();", True)
            ' Clearing runs before the loaders. Values that SetMode, LoadTriage and the repeater
            ' fills put into controls are therefore not reset afterwards.
            clearData()
            fillGridNursingReports()
            fillGridPainAssess()
            SetMode()
            LoadTriage()
            ' Assigned after SetMode and LoadTriage have run. On this first load, those two calls
            ' see whatever hdnVsSlno held before this line.
            hdnVsSlno.Value = Request("VisitNo")
            LoadPainDiv()

            ' Puts the cursor in the arrival-time box when the page first renders. Postbacks leave
            ' focus alone.
            txtArrivalTime.Focus()
            _genFun.RunScript(Me, "Vitals();", False)
            _genFun.RunScript(Me, "Allergy();", False)
        End If
    End Sub

    ''' <summary>
    ''' Chooses between reopening a stored assessment and starting from the patient's details. It
    ''' reads ENTDate and NASLNO through Request(), which searches the query string, form, cookies
    ''' and server variables, and returns Nothing when a key is absent.
    ''' </summary>
    Public Sub SetMode()
        Dim dtEntDate As Date

        ' All three conditions must hold. For example, ENTDate and NASLNO given with hdnNewMode
        ' "0" takes the first branch. Dropping NASLNO, or hdnNewMode being "1", takes the Else
        ' branch. VB's And evaluates every operand, but none of these has side effects.
        If IsNothing(Request("ENTDate")) = False And IsNothing(Request("NASLNO")) = False And hdnNewMode.Value = "0" Then
            ' ENTDate is expected as day/month/year with 24-hour hours, minutes and seconds. The
            ' format string is passed along for the conversion into dtEntDate.
            _genFun.ConvertToDate(Request("ENTDate"), dtEntDate, "dd/MM/yyyy HH:mm:ss")
            ' CInt turns a NASLNO of "12" into 12. A non-numeric value such as "abc" raises
            ' InvalidCastException before LoadPrevNextAssessments is called.
            LoadPrevNextAssessments(dtEntDate, CInt(Request("NASLNO")))
        Else
            LoadPatientDetails()
        End If
    End Sub

End Class
