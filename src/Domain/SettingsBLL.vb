Imports System.Data

Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>The care desk's settings of a hospital (table caredesk_settings).</summary>
    Public Class CareDeskSettingsBLL
        Public Function GetCareDeskSettings(ByVal hoCode As String) As CareDeskSettingsDto
            Dim settings As New CareDeskSettingsDto
            Dim table As DataTable = Query("SELECT painscale, block_assessment_edit FROM caredesk_settings WHERE ho_code = @p0", hoCode)
            If table.Rows.Count > 0 Then
                settings.PAINSCALE = If(IsDBNull(table.Rows(0)("painscale")), "", CStr(table.Rows(0)("painscale")))
                settings.BlockAssessmentEdit = CBool(table.Rows(0)("block_assessment_edit"))
            End If
            Return settings
        End Function
    End Class

    ''' <summary>Doctors' settings (table doctor_settings).</summary>
    Public Class SettingsBLL
        Public Function GetDoctorSettings(ByVal doCode As String) As DoctorSettingsDto
            Dim settings As New DoctorSettingsDto
            Dim table As DataTable = Query("SELECT load_history FROM doctor_settings WHERE do_code = @p0", doCode)
            If table.Rows.Count > 0 AndAlso Not IsDBNull(table.Rows(0)("load_history")) Then settings.LoadHistory = CStr(table.Rows(0)("load_history"))
            Return settings
        End Function
    End Class

    ''' <summary>The triage levels (table triage_master).</summary>
    Public Class CASettingsBLL
        ''' <summary>The level whose TriageDefault is the code, or every level for "".</summary>
        Public Function LoadTriageMaster(ByVal triageCode As String) As DataTable
            Return Query("SELECT triage_default AS TriageDefault, color, triage_name AS TriageName FROM triage_master WHERE @p0 = '' OR triage_default = @p0 ORDER BY sort_order", triageCode)
        End Function
    End Class

    ''' <summary>The hospital's nurses (table nurses).</summary>
    Public Class NurseStationBLL
        ''' <summary>The nurses that the filter, given SQL starting with " AND", keeps.</summary>
        Public Function GetNurses(ByVal filter As String) As DataTable
            Return Query("SELECT nr_slno, nr_name FROM nurses WHERE 1 = 1" & filter & " ORDER BY nr_name")
        End Function
    End Class

    ''' <summary>The hospital's doctors (table doctors).</summary>
    Public Class CANewRegistrationBLL
        ''' <summary>The doctors whose name starts with the search text, of the module (CA: care desk).</summary>
        Public Function GetDoctors(ByVal search As String, ByVal moduleCode As String) As DataTable
            Return Query("SELECT do_code, doc_name, dt_code FROM doctors WHERE doc_name ILIKE @p0 || '%' AND @p1 = ANY(modules) ORDER BY doc_name", search, moduleCode)
        End Function
    End Class

    ''' <summary>In-patient records: the assessment page creates it and calls none of it.</summary>
    Public Class InPatientBLL
    End Class
End Namespace
