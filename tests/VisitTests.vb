Imports Xunit

'The past visits' rows: add, edit, delete, clear, and their save.
<Collection("Site")>
Public Class VisitTests
    Public Sub New(ByVal site As Site)
    End Sub

    'Fills the footer with a doctor picked from the lookup and a fee date, and adds the row.
    Private Shared Sub AddVisit(ByVal page As PageClient, ByVal doctor As String, ByVal code As String, ByVal feeDate As String)
        ' The footer posts the typed doctor, its hidden name and code, a fee date and session 1
        ' before the add button is pressed.
        page.Post(page.Footer("txtDoctor"), doctor, page.Footer("hdfFootDoctor"), doctor, page.Footer("hidFootDoCode"), code,
                  page.Footer("txtfeedate"), feeDate, page.Footer("txtSession"), "1")
        page.ClickImage(page.Footer("imgAdd"))
    End Sub

    Private Shared Function ThreeVisits() As PageClient
        Dim page As PageClient = PageClient.SignIn()
        AddVisit(page, "Dr A", "DA", "01/01/2020")
        AddVisit(page, "Dr B", "DB", "02/02/2020")
        AddVisit(page, "Dr C", "DC", "03/03/2020")
        Return page
    End Function

    <Fact>
    Public Sub AddNumbersTheRowAndWarnsWithoutDoctorOrFeeDate()
        Dim page As PageClient = PageClient.SignIn()
        AddVisit(page, "Dr A", "DA", "01/01/2020")
        ' A row reads slno|doctor|code|fee date, and numbering starts at 1.
        Assert.Equal({"1|Dr A|DA|01/01/2020"}, page.Rows())

        AddVisit(page, "", "", "02/02/2020")
        ' A blank doctor or fee date only warns; the rows stay as they were.
        Assert.Contains("ShowError('Warning','Select a doctor');", page.Html)
        AddVisit(page, "Dr B", "DB", "")
        Assert.Contains("ShowError('Warning','Enter fee date');", page.Html)
        Assert.Equal({"1|Dr A|DA|01/01/2020"}, page.Rows())
    End Sub

    <Fact>
    Public Sub EditFillsTheFooterAndAddThenKeepsTheOtherRows()
        Dim page As PageClient = ThreeVisits()
        ' Editing the first row copies its doctor, code and date into the footer, whose label
        ' shows its number 1.
        page.ClickImage("RptRegistration$ctl01$ImageButton1")
        Assert.Equal({"Dr A", "DA", "01/01/2020"}, {"txtDoctor", "hidFootDoCode", "txtfeedate"}.Select(Function(f) page.Fields(page.Footer(f))))
        Assert.Contains("id=""RptRegistration_ctl04_lblfootslno"">1</label>", page.Html)

        AddVisit(page, "Dr D", "DD", "04/04/2020")
        ' After the edit and add, Dr A is gone, Dr B and Dr C move up to 1 and 2, and the added
        ' visit is 3.
        Assert.Equal({"1|Dr B|DB|02/02/2020", "2|Dr C|DC|03/03/2020", "3|Dr D|DD|04/04/2020"}, page.Rows())
    End Sub

    <Fact>
    Public Sub DeleteRenumbersTheRowsAndClearEmptiesTheFooter()
        Dim page As PageClient = ThreeVisits()
        page.ClickImage("RptRegistration$ctl02$imgDelete")
        ' Deleting the second row renumbers the third to 2.
        Assert.Equal({"1|Dr A|DA|01/01/2020", "2|Dr C|DC|03/03/2020"}, page.Rows())

        page.Post(page.Footer("txtDoctor"), "Dr E", page.Footer("hdfFootDoctor"), "Dr E", page.Footer("txtfeedate"), "05/05/2020")
        ' ImageButton4 empties the footer's doctor, hidden name and fee date.
        page.ClickImage(page.Footer("ImageButton4"))
        Assert.Equal({"", "", ""}, {"txtDoctor", "hdfFootDoctor", "txtfeedate"}.Select(Function(f) page.Fields(page.Footer(f))))
    End Sub

    <Fact>
    Public Sub SaveStoresEachVisitWithItsOwnDoctorAndDateAndTheNameAsTyped()
        Dim page As PageClient = RegistrationTests.NewPatient("0000006001", "o'brien")
        AddVisit(page, "Dr Anand", "DO1", "05/06/2019")
        AddVisit(page, "Dr Bindu", "DO2", "07/08/2020")
        page.Click("savebtn")
        Assert.Equal("O'BRIEN", Site.Query("SELECT ptc_ptname FROM patient WHERE pt_no = '0000006001'"))
        ' Each visit gets its own ten-digit serial, doctor and date, with atn_visits 2 in both
        ' rows, ent O, and the session's HoCode H02.
        Assert.Equal("0000000001|DO1|2019-06-05|2|O|H02" & vbLf & "0000000002|DO2|2020-08-07|2|O|H02",
                     Site.Query("SELECT vsc_slno, do_code, vsd_date, atn_visits, atc_ent, vsc_mhcode FROM visit WHERE pt_no = '0000006001' ORDER BY vsc_slno"))
    End Sub
End Class
