' Helpers for the ER nurses' assessment page. They inject client script and status messages, bind
' the nursing-report and pain-assessment repeaters to empty tables with fixed column sets, and set
' up the pain scale from a per-site setting. They also read the selected score back from eleven
' checkboxes, chkpain0 to chkpain10. The fill and load routines log exceptions through _genFun and
' do not rethrow, so the page keeps rendering. LoadPainDiv copies the scale type into hidPainType
' so the client side can see it.
Imports System.Web
Imports System.Web.UI
Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Web.UI.WebControls

Partial Public Class CareDesk_ERNursesAssessment
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

#Region "Local Variables and Objects"
    ''' <summary>
    ''' The registration key joins the current time, to the second, with a random number, so several
    ''' scripts registered in the same second still get distinct keys. The final True tells
    ''' ScriptManager to add the script tags itself, while addScriptTag only wraps the code in a
    ''' jQuery ready handler.
    ''' </summary>
    Public Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") + CStr(Rnd(1500)), Script, True)
    End Sub
    ''' <summary>
    ''' An empty message clears and hides divShowMessage. Any other text is placed inside single
    ''' quotes in the script and shown, and with bAutoHide it fades out after a 3000 ms delay. The
    ''' script is sent through GenFunction.RunScript, not this page's RunScript.
    ''' </summary>
    Private Sub ShowMessage(ByVal sMessage As String, Optional ByVal bAutoHide As Boolean = True)
        Dim objGen As New GenFunction
        Dim sScript As String
        If sMessage = "" Then
            sScript = "$('#divShowMessage').html('').hide();"
        Else
            sScript = "$('#divShowMessage').html('" & sMessage & "');$('#divShowMessage').show();"
            If bAutoHide = True Then sScript = sScript & "$('#divShowMessage').delay(3000).fadeOut('slow');"
        End If
        objGen.RunScript(Me, sScript, False)
    End Sub
#End Region
    ''' <summary>
    ''' Binds an empty table, so the repeater renders no rows. The columns only fix the field names
    ''' the repeater can bind to.
    ''' </summary>
    Sub fillGridNursingReports()
        Try
            Dim GrdData As DataTable
            GrdData = New DataTable
            GrdData.Columns.Add("slno")
            GrdData.Columns.Add("NRN_SLNO")
            GrdData.Columns.Add("NRC_DESC")
            GrdData.Columns.Add("nrdDate")
            GrdData.Columns.Add("NA_SLNO")
            GrdData.Columns.Add("NA_CODE")
            GrdData.Columns.Add("opn_key")
            GrdData.Columns.Add("NRC_ER")
            GrdData.Columns.Add("ItemCancel")
            GrdData.Columns.Add("us_code")
            GrdData.Columns.Add("username")
            RptrNursingReports.DataSource = GrdData
            RptrNursingReports.DataBind()
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as fillGridNursingReports, with the pain-assessment field set.
    ''' </summary>
    Sub fillGridPainAssess()
        Try
            Dim GrdData As DataTable
            GrdData = New DataTable
            GrdData.Columns.Add("slno")
            GrdData.Columns.Add("NP_location")
            GrdData.Columns.Add("NP_INTENSITY")
            GrdData.Columns.Add("NP_INTENSITYDESC")
            GrdData.Columns.Add("NCH_CODE")
            GrdData.Columns.Add("NP_FREQ")
            GrdData.Columns.Add("NP_DURATION")
            GrdData.Columns.Add("NP_CHAR")
            GrdData.Columns.Add("NP_RADIATION")
            RptrPainAssess.DataSource = GrdData
            RptrPainAssess.DataBind()
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Public Sub LoadPainDiv()
        Dim painType As String = ""
        Dim caredesksettings As New CareDeskSettingsDto
        Dim caredeskbll As New CareDeskSettingsBLL

        ' The settings are looked up with the session's hocode outside the Try, so a failure here
        ' is not logged by this method and reaches the caller.
        caredesksettings = caredeskbll.GetCareDeskSettings(CStr(Session("hocode")))
        painType = caredesksettings.PAINSCALE
        Try
            hidPainType.Value = painType
            ' Only "U" shows the UPainScore image and the odd-numbered boxes. Any other value,
            ' including empty, hides them, which leaves just the even scores 0, 2, ... 10.
            If painType = "U" Then
                'PAIN ASSESSMENT
                imgpainlevels.Src = "../img/UPainScore.jpg"
                chkpain1.Visible = True
                chkpain3.Visible = True
                chkpain5.Visible = True
                chkpain7.Visible = True
                chkpain9.Visible = True
            Else
                imgpainlevels.Src = "../img/PainScore.jpg"
                chkpain1.Visible = False
                chkpain3.Visible = False
                chkpain5.Visible = False
                chkpain7.Visible = False
                chkpain9.Visible = False
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Checks the boxes from 0 upward and returns the first one checked. If chkpain3 and chkpain6
    ''' are both checked, the result is "3". If none is checked, it returns an empty string.
    ''' </summary>
    Public Function getPainScore() As String
        Dim score As String = ""
        If chkpain0.Checked Then
            score = "0"
        ElseIf chkpain1.Checked Then
            score = "1"
        ElseIf chkpain2.Checked Then
            score = "2"
        ElseIf chkpain3.Checked Then
            score = "3"
        ElseIf chkpain4.Checked Then
            score = "4"
        ElseIf chkpain5.Checked Then
            score = "5"
        ElseIf chkpain6.Checked Then
            score = "6"
        ElseIf chkpain7.Checked Then
            score = "7"
        ElseIf chkpain8.Checked Then
            score = "8"
        ElseIf chkpain9.Checked Then
            score = "9"
        ElseIf chkpain10.Checked Then
            score = "10"
        Else
            score = ""
        End If
        Return score
    End Function
End Class
