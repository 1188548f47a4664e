' Code-behind for a nurse assessment page. LoadPreviousEntries reads the "dtNurse" table from
' session and builds a list of prior entries, one item per row, then writes the given date into
' the EntryDate element. LoadPreviousValuestoControls copies the first row of an assessment table
' into the form fields and hidden fields, and sets the page mode to New. Both methods catch every
' exception and log it instead of rethrowing.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.Services
Imports System.Web.Script.Services
Imports System.Data.SqlDbType

Partial Public Class CareDesk_ERNursesAssessment
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' LoadPreviousEntries writes the supplied entry date here, using the pattern dd/MMM/yyyy
    ''' HH:mm:ss.
    ''' </summary>
    Protected WithEvents EntryDate As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    ''' <summary>
    ''' The rows come from Session("dtNurse"), not from a query. If that table is missing, the row
    ''' loop throws, and the catch below logs the error.
    ''' </summary>
    Private Sub LoadPreviousEntries(ENT_Date As DateTime)
        Dim objGenFun As New GenFunction
        Dim dtnursess As DataTable = New DataTable
        Try
            Dim j As Integer
            dtnursess = Session("dtNurse")
            Dim strPreviousNurseList As String = ""
            Dim strEntryDate As String = ""
            Dim strOption As String = ""


            strEntryDate = ""

            strPreviousNurseList = "<ul style='padding-left: 0px; margin-top: 0px;'>"
            strPreviousNurseList = "<h2 style='margin: 0px;padding: 5px;color: white;font-size: 14px;background-color:  rgb(16, 144, 216);'>"
            strPreviousNurseList += "Choose  Entry date"
            strPreviousNurseList += "<img id='btnCloseIPAdmission' src='../Img/whiteclose.png' style='cursor: pointer;"
            strPreviousNurseList += "float: right; background-color: black;' /></h2>"
            strPreviousNurseList += "<ul style='padding-left: 0px; margin-top: 0px;'>"

            ' Each row becomes one li element with its key columns stored as data- attributes. A
            ' DBNull column gives an empty attribute value, so every attribute is still written.
            For j = 0 To dtnursess.Rows.Count - 1
                strOption = ""
                ' The visit date keeps only the day in the pattern dd/MM/yyyy. The entry date
                ' further down keeps the time as well.
                strOption = strOption & " data-visitdate='" & CStr(If(IsDBNull(dtnursess.Rows(j)("VSD_DATE")), "", objGenFun.GetDateString(CDate(dtnursess.Rows(j)("VSD_DATE")), "dd/MM/yyyy"))) & "'"
                strOption = strOption & " data-opnkey='" & CStr(IIf(IsDBNull(dtnursess.Rows(j)("OPN_KEY")), "", dtnursess.Rows(j)("OPN_KEY"))) & "'"
                strOption = strOption & " data-docode='" & CStr(IIf(IsDBNull(dtnursess.Rows(j)("DO_CODE")), "", dtnursess.Rows(j)("DO_CODE"))) & "'"
                strOption = strOption & " data-ptno='" & CStr(IIf(IsDBNull(dtnursess.Rows(j)("PT_NO")), "", dtnursess.Rows(j)("PT_NO"))) & "'"
                strOption = strOption & " data-visitno='" & CStr(IIf(IsDBNull(dtnursess.Rows(j)("VSC_SLNO")), "", dtnursess.Rows(j)("VSC_SLNO"))) & "'"
                strOption = strOption & " data-docode='" & CStr(IIf(IsDBNull(dtnursess.Rows(j)("DO_CODE")), "", dtnursess.Rows(j)("DO_CODE"))) & "'"
                strOption = strOption & " data-entdate='" & CStr(If(IsDBNull(dtnursess.Rows(j)("ENT_DATE")), "", objGenFun.GetDateString(CDate(dtnursess.Rows(j)("ENT_DATE")), "dd/MM/yyyy-HH:mm:ss-tt"))) & "'"
                strOption = strOption & " data-naslno='" & CStr(IIf(IsDBNull(dtnursess.Rows(j)("NA_SLNO")), "", dtnursess.Rows(j)("NA_SLNO"))) & "'"
                ' Only the row at index 0 gets the IPMenuActive class. The row order of the
                ' session table therefore decides which entry is marked.
                If j = 0 Then
                    strPreviousNurseList += " <li class='IPMenuActive' " & strOption & ">"
                Else
                    strPreviousNurseList += " <li " & strOption & ">"
                End If


                ' The visible text also uses the entry date, but in a different pattern from the
                ' data-entdate attribute. A null date leaves the span empty.
                If Not IsDBNull(dtnursess.Rows(j)("ENT_DATE")) Then
                    strEntryDate = objGenFun.GetDateString(CDate(dtnursess.Rows(j)("ENT_DATE")), "dd/MMM/yyyy HH:mm:ss")
                Else
                    strEntryDate = ""
                End If

                strPreviousNurseList += "<span class='DClass'>" & strEntryDate & "</span> "


                strPreviousNurseList += "</li>"
            Next
            strPreviousNurseList += "</ul>"
            If Not IsNothing(ENT_Date) Then
                EntryDate.InnerText = _genFun.GetDateString(ENT_Date, "dd/MMM/yyyy HH:mm:ss")
            End If
        Catch ex As Exception
            ' The log line records the method name, the exception message and the raw request URL.
            ' The exception is not rethrown.
            objGenFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Only Rows(0) is read. An empty table throws there, and the error is caught and logged, so
    ''' none of the controls are set.
    ''' </summary>
    Public Sub LoadPreviousValuestoControls(dtAssessment As DataTable)
        Try
            Dim row As DataRow = dtAssessment.Rows(0)
            txtPastMedicalHistory.InnerText = CStr(IIf(Not IsDBNull(row.Item("PastHistory")), row.Item("PastHistory"), ""))
            ' Missing code and serial numbers default to "0", while missing text fields default to
            ' an empty string.
            hdnNaCode.Value = CStr(IIf(Not IsDBNull(row.Item("NA_CODE")), row.Item("NA_CODE"), "0"))
            hdnNaSlno.Value = CStr(IIf(Not IsDBNull(row.Item("NA_SLNO")), row.Item("NA_SLNO"), "0"))
            ' The mode is set to New whatever the loaded row contains.
            hdnPageMode.Value = AssessmentMode.[New]
            txtchiefCompl.Value = CStr(IIf(Not IsDBNull(row.Item("NAC_COMPLAINT")), row.Item("NAC_COMPLAINT"), ""))
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
