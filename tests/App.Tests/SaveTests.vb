Imports System.Text.RegularExpressions
Imports Xunit

Public Class SaveTests
    <Fact>
    Public Sub SavingStoresEverySectionAndReopensIt()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        ' A nurses row for id lets the triage nurse reopen by name, "Nurse One " followed by the
        ' id, instead of by code.
        Site.Sql("INSERT INTO nurses VALUES (@p0, 'Nurse One ' || @p0)", id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        Dim today As String = Date.Today.ToString("dd/MM/yyyy")
        ' One save posts a value for every section: arrival, the three staff codes with their
        ' times, history, obstetric counts, education, pain, investigations, discharge and
        ' instructions.
        browser.Post(page, Site.Posted("txtArrivalTime", today & " 08:15", "ddlModeOFArrival", "S", "txt_FallRiskScore", "45",
            "hdnTriage", "O", "hidTriageNurseCode", id, "txtTimeTriageNurse", today & " 08:20", "hidERNurseCode", id, "txtTimeERNurse", today & " 08:25",
            "hidattendeddoctor", id, "txtInformedTimeDr1", today & " 08:30", "txtExaminedTimeDr1", today & " 08:40",
            "txtchiefCompl", "Chest pain since morning, patient's first", "txtPastMedicalHistory", "Hypertension", "chkpastmedicalItems$0", "0", "chkpastmedicalItems$3", "3",
            "txtLMP", "01/11/2026", "txtPara", "2", "txtGravida", "3", "txtAbortion", "1", "txtNA", "2",
            "rbtLstEducator", "0", "txtOtherPatientEdcu", "Son", "txtPatientEducationRecord", "Diet explained", "txtMedication", "Aspirin",
            "rbtnlPresenceofPain", "0", "chkpain6", "on",
            "rbtnLab", "1", "txtLab", "CBC", "rbtnRad", "1", "txtRadiology", "Chest X-ray", "rbtnECG", "1", "txtECG", "12 lead", "rbtnReferral", "0", "rbtnOthers", "1", "txtOthers", "Oxygen",
            "rbtnlstAdmisDischarge", "1", "hdnDischrgeDR", id, "txtAdmissDischargeTime", today & " 11:00", "chkLstDischrgTo", "1", "rbtnDischargeWith", "2", "chkLWBS", "on",
            "chkLstPrec", "0", "chkLstSick", "0", "chkLstAttested", "1", "chkLstInstrnGiven", "0", "chkLsInstructions", "4", "txtInstructionOthers", "Rest",
            "btnSave", "Save"))
        ' A successful save answers with an Info message through ShowError.
        Assert.Contains("ShowError('Info','Data Saved')", browser.Html)

        ' The first save inserts exactly one assessment for the patient.
        Assert.Equal(1L, Site.Sql("SELECT count(*) FROM nurse_assessment WHERE pt_no = @p0", id))
        ' The stored row holds translated values, not the posted ones. For example, past-medical
        ' checks 0 and 3 are stored as "Asthma, HTN", chkpain6 as pain score 6, and txtPara "2" as
        ' nan_para 2.
        Assert.Equal("Chest pain since morning, patient's first|S|O|Asthma, HTN|6|Y|N|O|A|Y|Y|N|Rest|2",
            Site.Sql("SELECT concat_ws('|', nac_complaint, mode_arrival, triage, nac_pastmedhistory, pain_score, nac_labinvgst, nac_referalinvgst, nac_dischargeto, nac_erdischargeby, nac_lwbs, nac_prescription, nac_attested, nac_instructions, nan_para) FROM nurse_assessment WHERE pt_no = @p0", id))

        browser.Open(page)
        ' Reopening shows the saved times in the same dd/MM/yyyy HH:mm form they were posted in,
        ' and shows the staff codes as names.
        Assert.Equal(today & " 08:15", browser.Value("txtArrivalTime"))
        Assert.Equal("Nurse One " & id, browser.Value("txtTriageNurse"))
        Assert.Equal("Dr " & id, browser.Value("txtAttendeddoctor"))
        Assert.Equal("Dr " & id, browser.Value("txtDischargedBy"))
        Assert.Equal(today & " 11:00", browser.Value("txtAdmissDischargeTime"))
        Assert.Equal("01/11/2026", browser.Value("txtLMP"))
        Dim shown = Site.FormFields(browser.Html)
        Assert.Equal("Chest pain since morning, patient's first", shown("txtchiefCompl"))
        Assert.Equal("0", shown("chkpastmedicalItems$0"))
        Assert.Equal("3", shown("chkpastmedicalItems$3"))
        Assert.Equal("1", shown("rbtnlstAdmisDischarge"))
        Assert.Equal("2", shown("rbtnDischargeWith"))
        Assert.Equal("4", shown("chkLsInstructions"))
        Assert.Equal("on", shown("chkpain6"))
        ' A page opened on a saved entry reports hdnPageMode "1".
        Assert.Equal("1", shown("hdnPageMode"))
        ' The entry stamp is shown as a two-digit day, a three-letter month, a four-digit year and
        ' a time with seconds.
        Assert.Matches("id=""EntryDate"">\d\d/\w{3}/\d{4} \d\d:\d\d:\d\d<", browser.Html)
    End Sub

    <Fact>
    Public Sub SaveWarnsAndStoresNothingWithoutArrivalComplaintOrValidTimes()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        Dim browser As New Site(id, "Nurse " & id, id)
        ' Each case is one bad form, paired by position with the warning expected in the list
        ' below. The cases are a blank arrival time, a blank complaint, day 32, a missing day, a
        ' word, hour 25, and a year-first date.
        Dim cases As String()() = {
            ({"txtArrivalTime", "", "txtchiefCompl", "Fever"}), ({"txtchiefCompl", ""}),
            ({"txtchiefCompl", "Fever", "txtTimeTriageNurse", "32/12/2026 08:00"}), ({"txtchiefCompl", "Fever", "txtTimeERNurse", "12/2026 08:00"}),
            ({"txtchiefCompl", "Fever", "txtInformedTimeDr1", "today"}), ({"txtchiefCompl", "Fever", "txtExaminedTimeDr1", "01/01/2026 25:00"}),
            ({"txtchiefCompl", "Fever", "txtAdmissDischargeTime", "2026-01-01 08:00"})}
        Dim warnings As New List(Of String)
        For Each fields As String() In cases
            ' The page is reopened before each case, so every post starts from a fresh form rather
            ' than the previous failed one.
            browser.Open(page)
            ' The save button is appended to each case's fields, so every post is a save attempt.
            browser.Post(page, Site.Posted(fields.Concat({"btnSave", "Save"}).ToArray()))
            warnings.Add(browser.Warning())
        Next
        Assert.Equal({"Please add arrival time", "Please add chief complaints", "Invalid triage nurse datetime", "Invalid ER nurse received datetime",
                      "Invalid informed datetime", "Invalid examined datetime", "Invalid admission datetime"}, warnings)
        ' None of the seven attempts stored an assessment.
        Assert.Equal(0L, Site.Sql("SELECT count(*) FROM nurse_assessment WHERE pt_no = @p0", id))
    End Sub

    <Fact>
    Public Sub SavingAgainUpdatesTheEntryAndOnlyItsAuthorMayWhenEditIsBlocked()
        Dim id As String = Site.NewId()
        ' blockEdit opens a visit where only the entry's author may save it again.
        Dim page As String = Site.NewVisit(id, blockEdit:=True)
        ' A second user, id followed by "B", is added under the name "Other".
        Site.Sql("INSERT INTO users VALUES (@p0 || 'B', 'Other')", id)
        Dim author As New Site(id, "Nurse " & id, id)
        author.Open(page)
        author.Post(page, Site.Posted("txtchiefCompl", "Fever", "btnSave", "Save"))
        author.Open(page)
        ' The author's reopened page keeps the save button enabled.
        Assert.DoesNotContain("disabled", Regex.Match(author.Html, "<input[^>]*name=""btnSave""[^>]*>").Value)
        author.Post(page, Site.Posted("txtchiefCompl", "Fever and cough", "btnSave", "Save"))
        ' The second save updates the existing row rather than adding one: the count stays 1 and
        ' the complaint holds the new text.
        Assert.Equal("1|Fever and cough", Site.Sql("SELECT count(*) || '|' || max(nac_complaint) FROM nurse_assessment WHERE pt_no = @p0", id))

        ' The other user signs in with the same third value as the author.
        Dim other As New Site(id & "B", "Other", id)
        other.Open(page)
        ' For this user the save button is rendered disabled.
        Assert.Contains("disabled", Regex.Match(other.Html, "<input[^>]*name=""btnSave""[^>]*>").Value)
    End Sub

    <Fact>
    Public Sub ASaveThatFailsSaysSoAndStoresNothing()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        ' A non-numeric para count makes the save fail. The page gives a general warning and no
        ' assessment row is left.
        browser.Post(page, Site.Posted("txtchiefCompl", "Fever", "txtPara", "two", "btnSave", "Save"))
        Assert.Equal("Unable to save nurse assessments", browser.Warning())
        Assert.Equal(0L, Site.Sql("SELECT count(*) FROM nurse_assessment WHERE pt_no = @p0", id))

        browser.Post(page, Site.Posted("txtchiefCompl", "Fever", "txtPara", "2", "btnSave", "Save"))
        browser.Open(page)
        ' The row behind the reopened page is deleted, so the next save has no entry to update.
        Site.Sql("DELETE FROM nurse_assessment WHERE pt_no = @p0", id)
        browser.Post(page, Site.Posted("txtchiefCompl", "Fever and cough", "btnSave", "Save"))
        ' That update also fails with the same general warning.
        Assert.Equal("Unable to save nurse assessments", browser.Warning())
    End Sub

    <Fact>
    Public Sub AnInstructionGivenWithNoneChosenReopensWithTheRest()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        ' chkLsInstructions is posted with Nothing as its value, along with an instruction-given
        ' choice and pain presence "1".
        browser.Post(page, Site.Posted("txtchiefCompl", "Fever", "chkLstInstrnGiven", "0", "chkLsInstructions", Nothing, "rbtnlPresenceofPain", "1", "btnSave", "Save"))
        browser.Open(page)
        Dim shown = Site.FormFields(browser.Html)
        ' Both choices reopen as posted even though no instruction was chosen.
        Assert.Equal("0", shown("chkLstInstrnGiven"))
        Assert.Equal("1", shown("rbtnlPresenceofPain"))
    End Sub

    <Fact>
    Public Sub AnEarlierEntryReopensByItsDateAndNumber()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        browser.Post(page, Site.Posted("txtchiefCompl", "First entry", "btnSave", "Save"))
        ' The first entry is moved an hour back, and a second entry is inserted with na_code 2 and
        ' the current time.
        Site.Sql("UPDATE nurse_assessment SET ent_date = ent_date - interval '1 hour' WHERE pt_no = @p0", id)
        Site.Sql("INSERT INTO nurse_assessment (na_code, na_type, pt_no, vsc_slno, ent_date, nac_complaint) VALUES (2, 'ERASSESSMENT', @p0, '1', now(), 'Second entry')", id)
        ' Builds the first entry's na_slno, followed by "&ENTDate=" and its date in DD/MM/YYYY
        ' HH24:MI:SS form, to append as a query string.
        Dim first As Object = Site.Sql("SELECT na_slno || '&ENTDate=' || to_char(ent_date, 'DD/MM/YYYY HH24:MI:SS') FROM nurse_assessment WHERE pt_no = @p0 AND na_code = 1", id)
        browser.Open(page)
        ' Without NASLNO, the page opens the newer entry.
        Assert.Equal("Second entry", Site.FormFields(browser.Html)("txtchiefCompl"))
        ' NASLNO with ENTDate opens the earlier entry instead, still in saved mode.
        browser.Open(page & "&NASLNO=" & CStr(first))
        Assert.Equal("First entry", Site.FormFields(browser.Html)("txtchiefCompl"))
        Assert.Equal("1", Site.FormFields(browser.Html)("hdnPageMode"))
    End Sub

    <Fact>
    Public Sub ANewVisitTakesHistoryFromThePreviousAssessment()
        Dim id As String = Site.NewId()
        ' loadHistory "Y" makes the new visit take history from an earlier assessment.
        Dim page As String = Site.NewVisit(id, loadHistory:="Y")
        ' The earlier assessment belongs to visit '0' and is dated 30 days back.
        Site.Sql("INSERT INTO nurse_assessment (na_code, na_type, pt_no, vsc_slno, ent_date, nac_complaint, pasthistory) VALUES (1, 'ERASSESSMENT', @p0, '0', now() - interval '30 days', 'Asthma attack', 'Asthma since childhood')", id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        Dim shown = Site.FormFields(browser.Html)
        ' Both the past history and the complaint are carried into the new visit's form.
        Assert.Equal("Asthma since childhood", shown("txtPastMedicalHistory"))
        Assert.Equal("Asthma attack", shown("txtchiefCompl"))
        ' Saving the new visit adds a second row for its own visit instead of changing the earlier
        ' one.
        browser.Post(page, Site.Posted("btnSave", "Save"))
        Assert.Equal(2L, Site.Sql("SELECT count(*) FROM nurse_assessment WHERE pt_no = @p0", id))
        ' The new row for visit '1' stores the carried past history.
        Assert.Equal("Asthma since childhood", Site.Sql("SELECT pasthistory FROM nurse_assessment WHERE pt_no = @p0 AND vsc_slno = '1'", id))
    End Sub
End Class
