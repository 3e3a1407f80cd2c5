Imports Xunit

'The screen's jobs over HTTP, as the browser posts them.
<Collection("Site")>
Public Class RegistrationTests
    ''' <summary>
    ''' Taking Site makes xUnit start the shared site and database before any test here.
    ''' </summary>
    Public Sub New(ByVal site As Site)
    End Sub

    'Fills the mandatory fields and the other typed ones of a new patient.
    Friend Shared Function NewPatient(ByVal number As String, ByVal name As String) As PageClient
        Dim page As PageClient = PageClient.SignIn()
        ' __EVENTTARGET makes the post act as the patient type list's change, which fills its
        ' scheme (STF for type 02); hidReligion is set directly instead of through the lookup.
        page.Post("txtPatientID", number, "txtFirstName", name, "cmbGender", "M", "txtDOB", "02/03/1980", "txtAgeYears", "46",
                  "txtAgeMonths", "9", "txtAgeDays", "14", "txtAdd1", "12 Lake Road", "cmbtitle", "01", "cmbPaymentType", "R",
                  "cmbfileType", "F", "txtregrenwldate", "01/01/2027", "txtEmail", "ob@example.org", "txtmobPhone", "9876543210",
                  "hidReligion", "RL1", "__EVENTTARGET", "cmbPatientType", "cmbPatientType", "02")
        Return page
    End Function

    <Fact>
    Public Sub SignedInScreenShowsTheDatabasesMastersDateAndTheSessionsCodes()
        Dim page As PageClient = PageClient.SignIn()
        ' SignIn followed the redirect, so the client is on the screen itself.
        Assert.Equal("/OP/oldregistration.aspx", page.Url)
        Assert.Contains("<option value=""03"">Insured</option>", page.Html)
        Assert.Contains("<option value=""02"">Mrs</option>", page.Html)
        ' The registration date is the database server's date in dd/MM/yyyy, not the test
        ' machine's.
        Assert.Equal(Site.Query("SELECT to_char(current_date, 'DD/MM/YYYY')"), page.Fields("txtRegDate"))
        ' Each session code lands in its hidden field: HoCode in hfmhcode, OpCounter in hfoucode,
        ' OPDCode in hfopdcCode, UserCode in hfuserCode.
        Assert.Equal({"H02", "C03", "D04", "U07"}, {"hfmhcode", "hfoucode", "hfopdcCode", "hfuserCode"}.Select(Function(f) page.Fields(f)))

        ' A new client has an empty cookie container and so no session, which CheckSession answers
        ' with the sign-in page and none of the screen's markup.
        Dim stranger As New PageClient()
        stranger.Open(PageClient.Page)
        Assert.Equal("/Login.aspx", stranger.Url)
        Assert.DoesNotContain("txtPatientID", stranger.Html)
    End Sub

    <Fact>
    Public Sub PatientNumberIsPaddedWhenNewAndClearedWhenItExists()
        Dim page As PageClient = PageClient.SignIn()
        page.Post("txtPatientID", "4711", "chkpatexists", "")
        ' A new number is padded with zeros to ten digits.
        Assert.Equal("0000004711", page.Fields("txtPatientID"))

        ' With that number already stored, the check clears the field and warns.
        Site.Query("INSERT INTO patient (pt_no) VALUES ('0000004712')")
        page.Post("txtPatientID", "4712", "chkpatexists", "")
        Assert.Equal("", page.Fields("txtPatientID"))
        Assert.Contains("ShowError('Warning','Patient number exists');", page.Html)
    End Sub

    <Fact>
    Public Sub TitleSetsTheGenderOfItsSalutation()
        Dim page As PageClient = PageClient.SignIn()
        page.Post("cmbtitle", "02", "__EVENTTARGET", "btSex")
        Assert.Equal("F", page.Fields("cmbGender"))
        page.Post("cmbtitle", "05", "__EVENTTARGET", "btSex")
        ' For title 05 the gender returns to Select.
        Assert.Equal("Select", page.Fields("cmbGender"))
    End Sub

    <Fact>
    Public Sub PatientTypeShowsItsScheme()
        Dim page As PageClient = PageClient.SignIn()
        page.Post("cmbPatientType", "03", "__EVENTTARGET", "cmbPatientType")
        Assert.Equal("Insurance", page.Fields("txtschemval"))
        Assert.Equal("INS", page.Fields("hdnschemecode"))
    End Sub

    <Fact>
    Public Sub SaveStoresThePatientWithTheSessionsCodesAndRefusesAnExistingNumber()
        Dim page As PageClient = NewPatient("0000005001", "ann lee")
        page.Click("savebtn")
        Assert.Contains("ShowError('Info','Saved Successfully'); location.reload();", page.Html)
        ' The name is saved in upper case with the session's codes (U07, C03, H02), the type's
        ' scheme STF, and O and Y in ptc_ent and ptc_kioskview although the post sets neither.
        Assert.Equal("ANN LEE|12 Lake Road|M|1980-03-02|46|R|F|02|STF|RL1|01|U07|C03|H02|ob@example.org|9876543210|O|Y",
                     Site.Query("SELECT ptc_ptname, ptc_loadd1, ptc_sex, ptd_dob, ptn_yearage, ptc_type, ptc_filetype, pt_code, sc_code, rl_code," &
                                " sa_code, us_code, ct_code, mhcode, ptc_email, ptc_mobile, ptc_ent, ptc_kioskview FROM patient WHERE pt_no = '0000005001'"))

        page = NewPatient("0000005001", "ann lee")
        ' Saving the same number again fails, shows a warning, and leaves only the first row, as
        ' string_agg shows.
        page.Post("txtFirstName", "Someone Else", "savebtn", "")
        Assert.Contains("ShowError('Warning','Cannot save.Something went wrong');", page.Html)
        Assert.Equal("ANN LEE", Site.Query("SELECT string_agg(ptc_ptname, ',') FROM patient WHERE pt_no = '0000005001'"))
    End Sub

    <Fact>
    Public Sub LookupAnswersTheMatchingEntriesOfAMasterAndNothingForAnUnknownType()
        Using http As New System.Net.Http.HttpClient()
            ' ILIKE makes the prefix match ignore case, so "hin" finds Hindu.
            Assert.Equal("[{""code"":""RL1"",""name"":""Hindu""}]", http.GetStringAsync(Site.Url & "/OP/lookup.ashx?type=religion&term=hin").Result)
            Assert.Equal("[]", http.GetStringAsync(Site.Url & "/OP/lookup.ashx?type=patient&term=hin").Result)
        End Using
    End Sub
End Class
