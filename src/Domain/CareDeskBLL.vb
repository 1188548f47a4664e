Imports System.Data
Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain.DataObjects
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' The care desk's patients, visits and nurses' assessments (tables patients, visits, doctors,
    ''' users, nurse_assessment, nurse_assessment_pain, nurse_notes and pain_characters).
    ''' </summary>
    Public Class CareDeskBLL
        ''' <summary>
        ''' Numbers the entry's notes 1, 2, 3… in nrn_slno order, whatever gaps the stored numbers
        ''' have, and gives nrd_date as day-first 24-hour text that the page's dd/MM/yyyy HH:mm
        ''' pattern reads back. The inner join keeps only notes whose assessment exists. The left
        ''' joins keep a note whose visit or user row is missing, with NULL opn_key or username.
        ''' </summary>
        Private Const NotesSelect As String = "SELECT row_number() OVER (ORDER BY n.nrn_slno) AS slno, n.nrn_slno, n.nrc_desc, to_char(n.nrd_date, 'DD/MM/YYYY HH24:MI') AS nrdDate, n.na_slno, a.na_code, v.opn_key, n.nrc_er, n.us_code, u.us_name AS username FROM nurse_notes n JOIN nurse_assessment a ON a.na_slno = n.na_slno LEFT JOIN visits v ON v.pt_no = a.pt_no AND v.vsc_slno = a.vsc_slno LEFT JOIN users u ON u.us_code = n.us_code WHERE n.na_slno = @p0 ORDER BY n.nrn_slno"

        ''' <summary>The patient (PTC_PTNAME) with the visit of that date where there is one.</summary>
        Public Function GetPatientDetails(ByVal ptNo As String, ByVal visitDate As Date) As DataTable
            ' The ::date casts compare calendar days only, so a visit that day matches whatever
            ' its time. No visit gives one row with NULL visit columns, two visits that day give
            ' two rows, and an unknown patient gives an empty table.
            Return Query("SELECT p.pt_no, p.ptc_ptname, v.vsc_slno, v.vsd_date FROM patients p LEFT JOIN visits v ON v.pt_no = p.pt_no AND v.vsd_date::date = @p1::date WHERE p.pt_no = @p0", ptNo, visitDate)
        End Function

        ''' <summary>The doctor's name (DOC_NAME) and department (DT_CODE).</summary>
        Public Function GetDoctorName(ByVal doCode As String) As DataTable
            Return Query("SELECT do_code, doc_name, dt_code FROM doctors WHERE do_code = @p0", doCode)
        End Function

        ''' <summary>The characters of pain (NCH_CODE, NCH_DESC).</summary>
        Public Function GetPainAssesscharacters() As DataTable
            Return Query("SELECT nch_code, nch_desc FROM pain_characters ORDER BY nch_code")
        End Function

        ''' <summary>The visit's assessments of the type, newest first.</summary>
        Public Function GetNurseNotes(ByVal ptNo As String, ByVal visitNo As String, ByVal assessmentType As String) As DataTable
            ' na_slno breaks ties between entries with the same ent_date, so the order stays
            ' stable.
            Return Query("SELECT a.na_code, a.na_slno, a.ent_date, a.us_code, a.pt_no, a.vsc_slno, a.do_code, v.vsd_date, v.opn_key FROM nurse_assessment a LEFT JOIN visits v ON v.pt_no = a.pt_no AND v.vsc_slno = a.vsc_slno WHERE a.pt_no = @p0 AND a.vsc_slno = @p1 AND a.na_type = @p2 ORDER BY a.ent_date DESC, a.na_slno DESC", ptNo, visitNo, assessmentType)
        End Function

        ''' <summary>The user code that made the visit's entry NA_SLNO, or "".</summary>
        Public Function GetNurseNotesOnDate(ByVal ptNo As String, ByVal visitNo As String, ByVal naSlno As Integer) As String
            Dim table As DataTable = Query("SELECT us_code FROM nurse_assessment WHERE pt_no = @p0 AND vsc_slno = @p1 AND na_slno = @p2", ptNo, visitNo, naSlno)
            ' No matching row and a NULL us_code both give "".
            Return If(table.Rows.Count = 0 OrElse IsDBNull(table.Rows(0)(0)), "", CStr(table.Rows(0)(0)))
        End Function

        ''' <summary>
        ''' The entry NA_SLNO; with prevData "Previous", the patient's latest assessment of the type
        ''' made before entDate (before now where entDate is Date.MinValue).
        ''' </summary>
        Public Function LoadPrevNextAssessments(ByVal entDate As Date, ByVal naSlno As Integer, ByVal prevData As String, ByVal ptNo As String, ByVal doCode As String, ByVal assessmentType As String) As DataTable
            ' The match with "Previous" is exact and case-sensitive; any other value loads the
            ' entry by naSlno. The previous search spans all of the patient's visits, and the
            ' strict < leaves out an entry made at exactly entDate. LIMIT 1 gives at most one row,
            ' and none when nothing earlier exists.
            If prevData = "Previous" Then
                Return Query("SELECT * FROM nurse_assessment WHERE pt_no = @p0 AND na_type = @p1 AND ent_date < @p2 ORDER BY ent_date DESC, na_slno DESC LIMIT 1", ptNo, assessmentType, If(entDate = Date.MinValue, Date.Now, entDate))
            End If
            ' An unknown naSlno gives an empty table.
            Return Query("SELECT * FROM nurse_assessment WHERE na_slno = @p0", naSlno)
        End Function

        ''' <summary>The entry's pain rows, numbered from 1, with the character's description.</summary>
        Public Function GetPainAssessments(ByVal naSlno As Integer) As DataTable
            ' The left join keeps pain rows whose character code is NULL or unknown, with a NULL
            ' np_chardesc.
            Return Query("SELECT row_number() OVER (ORDER BY p.np_slno) AS slno, p.np_location, p.np_intensity, p.np_freq, p.np_duration, p.nch_code AS np_char, c.nch_desc AS np_chardesc, p.np_radiation FROM nurse_assessment_pain p LEFT JOIN pain_characters c ON c.nch_code = p.nch_code WHERE p.na_slno = @p0 ORDER BY p.np_slno", naSlno)
        End Function

        ''' <summary>The entry's nursing notes, numbered from 1, with the name of the user who wrote each.</summary>
        Public Function GetERNursesNotes(ByVal naSlno As Integer, ByVal prevData As String, ByVal ptNo As String, ByVal doCode As String) As DataTable
            Return Query(NotesSelect, naSlno)
        End Function

        ''' <summary>
        ''' Stores the assessment with its pain rows and nursing notes in one transaction: a new entry,
        ''' or in page mode Edit the entry dto.NASlno. Writes the entry's NA_SLNO and NA_CODE back into
        ''' the dto and answers True when stored.
        ''' </summary>
        Public Function SaveERCareDeskNote(ByVal dto As CareDeskdto, ByVal transaction As NpgsqlTransaction, ByVal entryFrom As String) As Boolean
            ' columns and values are parallel arrays of 50 entries: the value at index i is bound
            ' as @pi to the column at index i. A column added or moved in one array must be added
            ' or moved at the same index in the other.
            Dim columns As String() = {"mode_arrival", "nad_arrivaltime", "nac_fallriskscore", "nac_complaint", "pasthistory", "nac_pastmedhistory", "lmp_date", "nan_para", "nan_gravida", "nan_abortion", "nac_alive",
                "triage", "triage_date", "nac_triagenurse", "nad_triagenursedate", "nac_ernursereceived", "nad_ernursedate", "nac_attenddocode", "nad_informdate", "nad_attenddatetime",
                "nac_education", "nac_educationrecord", "nac_educationother", "nac_educationremarks", "medication", "pain", "pain_score",
                "nac_lab", "nac_labinvgst", "nac_xray", "nac_xrayinvgst", "nac_ecg", "nac_ecginvgst", "nac_referal", "nac_referalinvgst", "nac_others", "nac_othersinvgst",
                "nac_admissionto", "nac_dischargeto", "nac_erdischargeby", "nac_dischargedbydr", "nad_admdistime", "nac_lwbs", "nac_prescription", "nac_sickleave", "nac_attested",
                "nac_instructiongiven", "nac_instructions", "visit_status", "edit_date"}
            ' Text turns "" into Nothing, and Db.Command binds Nothing and Date.MinValue as NULL,
            ' so blank fields and unset dates are stored as NULL; triage is NULL unless the page
            ' set CATriageExist.
            Dim values As Object() = {Text(dto.ModeofArrival), dto.ARRIVALTIME, Text(dto.FALLRISKSCORE), Text(dto.Complaints), Text(dto.PastHistory), Text(dto.PASTMEDHISTORY), dto.LMP_DATE, dto.PARA, dto.GRAVIDA, dto.ABORTION, Text(dto.ALIVE),
                If(dto.CATriageExist, Text(dto.CATriage), Nothing), dto.TRIAGE_DATE, Text(dto.TRIAGENURSE), dto.TRIAGENURSEDATE, Text(dto.ERNURSERECEIVED), dto.ERNURSEDATE, Text(dto.AttendedDDocode), dto.INFORMDATE, dto.AttendedDateTime,
                Text(dto.EDUCATION), Text(dto.EDUCATIONRECORD), Text(dto.EDUCATIONOTHER), Text(dto.EDUCATIONREMARKS), Text(dto.Medication), Text(dto.Pain), Text(dto.PAIN_SCORE),
                Text(dto.LAB), Text(dto.LABINVGST), Text(dto.XRAY), Text(dto.XRAYINVGST), Text(dto.ECG), Text(dto.ECGINVGST), Text(dto.REFERAL), Text(dto.REFERALINVGST), Text(dto.OTHERS), Text(dto.OTHERSINVGST),
                Text(dto.ADMISSIONTO), Text(dto.DISCHARGETO), Text(dto.ERDISCHARGEBY), Text(dto.DISCHARGEDBY), dto.DMDISTIME, Text(dto.LWBS), Text(dto.PRESCRIPTION), Text(dto.SICKLEAVE), Text(dto.ATTESTED),
                Text(dto.INSTRUCTIONGIVEN), Text(dto.INSTRUCTIONS), Text(dto.VisitStatus), dto.EditDate}
            ' With a caller's transaction, its connection is used, and committing, rolling back
            ' and disposing stay with the caller. With Nothing, the method opens and owns its own
            ' connection and transaction.
            Dim conn As NpgsqlConnection = If(transaction Is Nothing, Open(), transaction.Connection)
            Dim tx As NpgsqlTransaction = If(transaction, conn.BeginTransaction())
            Try
                Dim sql As String
                Dim args As New List(Of Object)(values)
                ' Only Edit mode with a positive NASlno updates; a new page, or Edit with NASlno
                ' 0, inserts a new entry.
                If dto.PageMode = AssessmentMode.Edit AndAlso dto.NASlno > 0 Then
                    ' For the 50 columns this builds SET mode_arrival = @p0, …, edit_date = @p49
                    ' WHERE na_slno = @p50, and the next line adds NASlno as the 51st argument.
                    sql = "UPDATE nurse_assessment SET " & String.Join(", ", columns.Select(Function(c, i) c & " = @p" & i)) & " WHERE na_slno = @p" & columns.Length & " RETURNING na_slno, na_code"
                    args.Add(dto.NASlno)
                Else
                    ' The 50 columns plus 8 more take @p0 to @p57, filled in the order of the
                    ' AddRange below, so na_type is @p50 and pt_no is @p51. na_code is one more
                    ' than the patient's highest na_code over all types: 1 for the first entry,
                    ' and 4 where codes 1 to 3 exist.
                    sql = "INSERT INTO nurse_assessment (" & String.Join(", ", columns) & ", na_type, pt_no, vsc_slno, do_code, ho_code, visit_date, us_code, ent_date, na_code) VALUES (" &
                        String.Join(", ", Enumerable.Range(0, columns.Length + 8).Select(Function(i) "@p" & i)) & ", (SELECT coalesce(max(na_code), 0) + 1 FROM nurse_assessment WHERE pt_no = @p" & (columns.Length + 1) & ")) RETURNING na_slno, na_code"
                    args.AddRange({"ERASSESSMENT", dto.PatientNo, dto.VisitSlNo, dto.DocCode, dto.MultiHospitalCode, dto.VisitDate, dto.UserCode, If(dto.ENT_DATE = Date.MinValue, Date.Now, dto.ENT_DATE)})
                End If
                Using reader As NpgsqlDataReader = Command(conn, sql, args.ToArray()).ExecuteReader()
                    ' An UPDATE whose na_slno matches no row returns nothing; the throw sends it
                    ' to the Catch, which rolls back and answers False.
                    If Not reader.Read() Then Throw New InvalidOperationException("No assessment " & dto.NASlno)
                    ' These are set before the pain rows and notes are written, so they stay in
                    ' the dto when a later step fails.
                    dto.NASlno = reader.GetInt32(0)
                    dto.NACode = reader.GetInt32(1)
                End Using
                ' Pain rows and notes are replaced, not merged. Both statements share @p0, and the
                ' loops below insert the dto's lists afresh, so a row missing from a list is gone
                ' after the save.
                Command(conn, "DELETE FROM nurse_assessment_pain WHERE na_slno = @p0; DELETE FROM nurse_notes WHERE na_slno = @p0", {dto.NASlno}).ExecuteNonQuery()
                ' A Nothing list counts as empty, which leaves the entry without pain rows.
                For Each pain As NurseAssesPain In If(dto.lstNursePain, New List(Of NurseAssesPain))
                    Command(conn, "INSERT INTO nurse_assessment_pain (na_slno, np_slno, np_location, np_intensity, np_freq, np_duration, nch_code, np_radiation) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                            {dto.NASlno, pain.NpSlno, Text(pain.NpLocation), Text(pain.NpIntensity), Text(pain.NpFrequency), Text(pain.NpDuration), pain.NCHCode, Text(pain.NPRadiation)}).ExecuteNonQuery()
                Next
                ' Notes keep the page's NRN_SLNO and us_code, and a note date of Date.MinValue is
                ' stored as NULL.
                For Each note As NursingReportsDto In If(dto.lstNurseReports, New List(Of NursingReportsDto))
                    Command(conn, "INSERT INTO nurse_notes (na_slno, nrn_slno, nrc_desc, nrd_date, nrc_er, nrc_mhcode, us_code) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                            {dto.NASlno, note.NRN_SLNO, Text(note.NRC_DESC), note.NRD_DATE, Text(note.FromER), Text(note.NRC_MHCODE), Text(note.us_code)}).ExecuteNonQuery()
                Next
                ' Only a transaction begun here is committed here.
                If transaction Is Nothing Then tx.Commit()
                Return True
            Catch ex As Exception
                ' With a caller's transaction nothing is rolled back here; the caller sees only
                ' False and must end the transaction itself.
                If transaction Is Nothing Then tx.Rollback()
                ' The log line carries the caller's entryFrom and the dto's user code.
                Call New GenFunction().AddToLogFile("Method : SaveERCareDeskNote , Exception: " & ex.Message, ex, entryFrom, dto.UserCode)
                Return False
            Finally
                If transaction Is Nothing Then conn.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Text as the page hands it on, quotes doubled for SQL, read back to the nurse's words; ""
        ''' is stored as no value.
        ''' </summary>
        Private Shared Function Text(ByVal value As String) As String
            ' For example, patient''s comes back as patient's, and both "" and Nothing give
            ' Nothing.
            Return If(String.IsNullOrEmpty(value), Nothing, value.Replace("''", "'"))
        End Function
    End Class
End Namespace
