Imports Xunit

Public Class PainTests
    ''' <summary>Fills the pain footer as the nurse and the page script do, and clicks its add button.</summary>
    Private Shared Function AddPain(ByVal browser As Site, ByVal page As String, ByVal location As String, ByVal intensity As String, ByVal frequency As String, ByVal duration As String, ByVal character As String) As String
        ' Each footer text box is posted with its hidden twin holding the same value. Radiation is
        ' always "Left arm", and rbtnlPresenceofPain is "0" on every post.
        browser.Post(page, Site.Posted("rbtnlPresenceofPain", "0",
            browser.Names("$txt_Location")(0), location, browser.Names("$hdnFooterLocation")(0), location,
            browser.Names("$ddlIntensity")(0), intensity, browser.Names("$ddlCharacter")(0), character,
            browser.Names("$txt_Frequency")(0), frequency, browser.Names("$hidFooterFrequency")(0), frequency,
            browser.Names("$txt_Duration")(0), duration, browser.Names("$hidFooterDuration")(0), duration,
            browser.Names("$txt_Radiation")(0), "Left arm", browser.Names("$hidFooterRadiation")(0), "Left arm",
            browser.Names("$DietListingImagebtnAdd")(0)))
        ' Returns the page's warning for the validation tests; the successful adds ignore it.
        Return browser.Warning()
    End Function

    <Fact>
    Public Sub PainRowsAreAddedEditedDeletedAndSavedWithTheScore()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        AddPain(browser, page, "Chest", "6", "Constant", "2 hours", "1")
        AddPain(browser, page, "Head", "2", "Intermittent", "1 day", "4")
        ' The rows show intensity 6 as "6-Severe Pain" and intensity 2 as "2-Mild Pain". Character
        ' codes 1 and 4 show as "Sharp" and "Throbbing".
        Assert.Equal({"6-Severe Pain", "2-Mild Pain"}, browser.Values("$hdnpainintensityDesc"))
        Assert.Equal({"Sharp", "Throbbing"}, browser.Values("$hidPainCharDesc"))

        ' Editing the first row fills the footer with its location and intensity. The next add
        ' replaces that row, so only its duration changes and the row order stays.
        browser.Post(page, Site.Posted("rbtnlPresenceofPain", "0", browser.Names("$DietListingimgEdit")(0)))
        Assert.Equal("Chest", browser.Values("$txt_Location")(0))
        Assert.Equal("6", Site.FormFields(browser.Html)(browser.Names("$ddlIntensity")(0)))
        AddPain(browser, page, "Chest", "6", "Constant", "3 hours", "1")
        Assert.Equal({"3 hours", "1 day"}, browser.Values("$hdnPainDuration"))

        ' Index 1 deletes the second row, the Head one, leaving Chest alone.
        browser.Post(page, Site.Posted("rbtnlPresenceofPain", "0", browser.Names("$DietListingimgDelete")(1)))
        Assert.Equal({"Chest"}, browser.Values("$hdnPainLocation"))

        ' The pain score comes from the chkpain6 box, while the remaining row keeps its own codes.
        ' The joined result therefore reads pain Y, score 6, then the row's location, intensity,
        ' frequency, duration, character and radiation.
        browser.Post(page, Site.Posted("rbtnlPresenceofPain", "0", "chkpain6", "on", "txtchiefCompl", "Chest pain", "btnSave", "Save"))
        Assert.Equal("Y|6|Chest|6|Constant|3 hours|1|Left arm", Site.Sql("SELECT concat_ws('|', a.pain, a.pain_score, p.np_location, p.np_intensity, p.np_freq, p.np_duration, p.nch_code, p.np_radiation) FROM nurse_assessment a JOIN nurse_assessment_pain p USING (na_slno) WHERE a.pt_no = @p0", id))

        ' Reopening rebuilds the rows, the checked score box and the presence choice from the
        ' saved assessment.
        browser.Open(page)
        Assert.Equal({"6-Severe Pain"}, browser.Values("$hdnpainintensityDesc"))
        Assert.Equal("on", Site.FormFields(browser.Html)("chkpain6"))
        Assert.Equal("0", Site.FormFields(browser.Html)("rbtnlPresenceofPain"))
    End Sub

    <Fact>
    Public Sub APainRowNeedsEachFieldAndNoTwin()
        Dim id As String = Site.NewId()
        Dim page As String = Site.NewVisit(id)
        Dim browser As New Site(id, "Nurse " & id, id)
        browser.Open(page)
        ' Each missing field gets its own warning, checked in this order: location, intensity,
        ' frequency, duration.
        Assert.Equal("Location not added", AddPain(browser, page, " ", "6", "Constant", "2 hours", "1"))
        Assert.Equal("Intensity cannot be blank", AddPain(browser, page, "Chest", "", "Constant", "2 hours", "1"))
        Assert.Equal("Frequency cannot be blank", AddPain(browser, page, "Chest", "6", " ", "2 hours", "1"))
        Assert.Equal("Duration cannot be blank", AddPain(browser, page, "Chest", "6", "Constant", " ", "1"))
        browser.Open(page)
        ' Character "0" means no character was chosen, and the row is still not added.
        Assert.Equal("Select character of pain", AddPain(browser, page, "Chest", "6", "Constant", "2 hours", "0"))
        Assert.Empty(browser.Values("$hdnPainLocation"))
        AddPain(browser, page, "Chest", "6", "Constant", "2 hours", "1")
        ' A row that matches an existing one in location, intensity, frequency and duration is
        ' refused, even though its character differs.
        Assert.Equal("Pain details already added", AddPain(browser, page, "Chest", "6", "Constant", "2 hours", "3"))
        Assert.Equal({"Chest"}, browser.Values("$hdnPainLocation"))
        ' After the delete, the same row with the new character is accepted, leaving one row
        ' again.
        browser.Post(page, Site.Posted("rbtnlPresenceofPain", "0", browser.Names("$DietListingimgDelete")(0)))
        AddPain(browser, page, "Chest", "6", "Constant", "2 hours", "3")
        Assert.Equal({"Chest"}, browser.Values("$hdnPainLocation"))
    End Sub

    <Fact>
    Public Sub TheScaleShowsEveryBoxOnlyForTheFullScale()
        Dim full As String = Site.NewId(), even As String = Site.NewId()
        ' The two visits differ only in painScale, "U" for one and "E" for the other.
        Dim fullPage As String = Site.NewVisit(full, painScale:="U"), evenPage As String = Site.NewVisit(even, painScale:="E")
        Dim html As String = New Site(full, "Nurse", full).Open(fullPage)
        ' Under "U" the page has box chkpain1 and the UPainScore.jpg image.
        Assert.Contains("id=""chkpain1""", html)
        Assert.Contains("UPainScore.jpg", html)
        html = New Site(even, "Nurse", even).Open(evenPage)
        ' Under "E" box 1 is absent while box 2 remains, and the image is img/PainScore.jpg.
        Assert.DoesNotContain("id=""chkpain1""", html)
        Assert.Contains("id=""chkpain2""", html)
        Assert.Contains("img/PainScore.jpg", html)
    End Sub
End Class
