Imports Xunit

Public Class NotesTests
    ''' <summary>
    ''' Notes are posted with today's date in the dd/MM/yyyy form of the page's time fields,
    ''' followed by a time.
    ''' </summary>
    Private Shared ReadOnly Today As String = Date.Today.ToString("dd/MM/yyyy")

    Private Shared Function AddNote(ByVal browser As Site, ByVal page As String, ByVal time As String, ByVal note As String) As String
        ' The three control names come from browser.Names and the first match of each is posted.
        ' The add image button's name goes with them, so the page handles the post as an add.
        browser.Post(page, Site.Posted(browser.Names("txtTimeNursingNote")(0), time, browser.Names("txtNursingNote")(0), note, browser.Names("$ImagebtnAdd")(0)))
        ' Returns the page's warning so the validation tests can compare it; callers that expect
        ' the add to succeed ignore it.
        Return browser.Warning()
    End Function

    <Fact>
    Public Sub NotesAreAddedEditedDeletedAndSavedWithTheUser()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        ' The user-name box starts with the second name given to Site, the same name each added
        ' row records below.
        Assert.Equal("Nurse " & id, browser.Values("$txtUsrNameNursingNote")(0))

        AddNote(browser, page, Today & " 09:00", "Vitals taken")
        AddNote(browser, page, Today & " 09:30", "Paracetamol given")
        Assert.Equal({"Vitals taken", "Paracetamol given"}, browser.Values("$hdnNRDesc"))
        Assert.Equal({"Nurse " & id, "Nurse " & id}, browser.Values("$hdnUsrName"))

        ' Editing the first row loads its text back into the note box. The next add then replaces
        ' that row in place, so the list keeps two rows in their old order.
        browser.Post(page, Site.Posted(browser.Names("imgEdit")(0)))
        Assert.Equal("Vitals taken", Site.FormFields(browser.Html)(browser.Names("txtNursingNote")(0)))
        AddNote(browser, page, Today & " 09:05", "Vitals taken, BP 130/80")
        Assert.Equal({"Vitals taken, BP 130/80", "Paracetamol given"}, browser.Values("$hdnNRDesc"))

        browser.Post(page, Site.Posted(browser.Names("imgDelete")(0)))
        Assert.Equal({"Paracetamol given"}, browser.Values("$hdnNRDesc"))

        ' A chief complaint is sent because saving refuses to run without one. The stored note
        ' carries the user code, id, while the page shows the user name.
        browser.Post(page, Site.Posted("txtchiefCompl", "Fever", "btnSave", "Save"))
        Assert.Equal("Paracetamol given|" & Today & " 09:30|" & id, Site.Sql("SELECT string_agg(concat_ws('|', n.nrc_desc, to_char(n.nrd_date, 'DD/MM/YYYY HH24:MI'), n.us_code), ';') FROM nurse_notes n JOIN nurse_assessment a USING (na_slno) WHERE a.pt_no = @p0", id))

        ' Reopening reads the notes back from the saved assessment rather than from the earlier
        ' postbacks.
        browser.Open(page)
        Assert.Equal({"Paracetamol given"}, browser.Values("$hdnNRDesc"))
        Assert.Equal({"Nurse " & id}, browser.Values("$hdnUsrName"))
    End Sub

    <Fact>
    Public Sub ANoteNeedsATimeATextAValidDateAndNoTwin()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        ' The checks run one per post in this order: blank time, blank text, then a day that does
        ' not exist in its month. None of them adds a row.
        Assert.Equal("Time cannot be blank", AddNote(browser, page, " ", "Vitals taken"))
        Assert.Equal("Notes cannot be blank", AddNote(browser, page, Today & " 09:00", " "))
        Assert.Equal("Invalid notes datetime", AddNote(browser, page, "31/02/2026 09:00", "Vitals taken"))
        Assert.Empty(browser.Values("$hdnNRDesc"))
        AddNote(browser, page, Today & " 09:00", "Vitals taken")
        ' A second note with the same time and text is refused as a twin.
        Assert.Equal("Notes already added", AddNote(browser, page, Today & " 09:00", "Vitals taken"))
        Assert.Equal({"Vitals taken"}, browser.Values("$hdnNRDesc"))
        ' Once the row is deleted, the same note can be added again. The twin check also guards
        ' rows after the first, and the apostrophe in the text passes through unchanged.
        browser.Post(page, Site.Posted(browser.Names("imgDelete")(0)))
        AddNote(browser, page, Today & " 09:00", "Vitals taken")
        AddNote(browser, page, Today & " 10:00", "Patient's BP taken")
        Assert.Equal("Notes already added", AddNote(browser, page, Today & " 10:00", "Patient's BP taken"))
        Assert.Equal({"Vitals taken", "Patient's BP taken"}, browser.Values("$hdnNRDesc"))
    End Sub

    <Fact>
    Public Sub APartialPostbackSendsTheNestedNotesPanel()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        ' Passing "updatepanel2" makes this a partial postback, so the reply is a delta rather
        ' than a whole page.
        Dim delta As String = browser.Post(page, Site.Posted(browser.Names("txtTimeNursingNote")(0), Today & " 09:00", browser.Names("txtNursingNote")(0), "Vitals taken", browser.Names("$ImagebtnAdd")(0)), "updatepanel2")
        ' The delta is a run of pipe-separated fields. The pattern needs an updatePanel entry for
        ' updatepanel2 whose content, before any further pipe, renders the new note as a value.
        Assert.Matches("\|updatePanel\|updatepanel2\|[^|]*value=""Vitals taken""", delta)
    End Sub
End Class
