Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports Xunit

'The screen in headless Chromium, signed in through the stand-in, as the counter uses it.
<Collection("Site")>
Public Class BrowserTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own browser, which Dispose
    ''' quits.
    ''' </summary>
    Private ReadOnly driver As ChromeDriver
    Private ReadOnly wait As WebDriverWait

    Public Sub New(ByVal site As Site)
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-background-networking",
                             "--disable-component-update", "--disable-sync", "--window-size=1400,1000")
        ' Browser console messages of every level are kept so ScriptErrors can read them at the
        ' end of a test.
        options.SetLoggingPreference(LogType.Browser, LogLevel.All)
        driver = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
        wait = New WebDriverWait(driver, TimeSpan.FromSeconds(15))
        ' Signing in stores the four codes in the session and redirects to the screen, so each
        ' test starts on an empty form.
        driver.Navigate().GoToUrl(Site.Url & "/Login.aspx?UserCode=U09&HoCode=H09&OpCounter=C09&OPDCode=D09")
    End Sub

    Private Function Field(ByVal css As String) As IWebElement
        Return driver.FindElement(By.CssSelector(css))
    End Function

    Private Function Value(ByVal css As String) As String
        ' The DOM property gives the live value after typing or script changes, not the value the
        ' page was served with.
        Return Field(css).GetDomProperty("value")
    End Function

    'Waits until the partial postback is over and the field holds that value.
    Private Sub WaitFor(ByVal css As String, ByVal expected As String)
        ' Both must hold: the value alone could already match before a pending partial postback
        ' replaces the field; WebDriverWait retries until true or throws after 15 seconds.
        wait.Until(Function(d) CBool(driver.ExecuteScript("return !Sys.WebForms.PageRequestManager.getInstance().get_isInAsyncPostBack()")) AndAlso
                               Value(css) = expected)
    End Sub

    Private Function AcceptAlert() As String
        ' ExpectedAlert answers Nothing while no alert is open, which the wait takes as "not yet"
        ' and polls again.
        Dim alert As IAlert = wait.Until(Function(d) ExpectedAlert())
        Dim text As String = alert.Text
        ' Accepting closes the alert; while it is open the browser accepts no other commands.
        alert.Accept()
        Return text
    End Function

    Private Function ExpectedAlert() As IAlert
        Try
            Return driver.SwitchTo().Alert()
        Catch ex As NoAlertPresentException
            Return Nothing
        End Try
    End Function

    Private Sub Choose(ByVal css As String, ByVal optionValue As String)
        Field(css & " option[value='" & optionValue & "']").Click()
    End Sub

    'Picks a date in the calendar that focusing the field opens.
    Private Sub PickDate(ByVal css As String, ByVal day As Date)
        Field(css).Click()
        Choose(".ui-datepicker-year", day.Year.ToString())
        ' The calendar's month list counts from 0, so May (month 5) is chosen as "4".
        Choose(".ui-datepicker-month", (day.Month - 1).ToString())
        ' day.Day has no leading zero, so the 9th matches data-date='9'.
        Field(".ui-datepicker-calendar a[data-date='" & day.Day & "']").Click()
    End Sub

    'Types into a lookup field and picks the suggestion.
    Private Sub PickFromLookup(ByVal css As String, ByVal typed As String, ByVal name As String)
        Field(css).SendKeys(typed)
        ' FirstOrDefault gives Nothing until a displayed suggestion with exactly that text exists,
        ' so hidden or earlier menu items are never clicked.
        wait.Until(Function(d) d.FindElements(By.XPath("//li[@class='ui-menu-item']/div[text()='" & name & "']")).FirstOrDefault(Function(e) e.Displayed)).Click()
    End Sub

    Private Sub NewPatientNumber(ByVal typed As String, ByVal padded As String)
        ' Tab leaves the field so its change posts back, and the wait expects the ten-digit form,
        ' e.g. 7001 becomes 0000007001.
        Field("#txtPatientID").SendKeys(typed & Keys.Tab)
        WaitFor("#txtPatientID", padded)
    End Sub

    Private Function ScriptErrors() As IEnumerable(Of String)
        ' Only messages containing "Uncaught", i.e. script exceptions, count; other console output
        ' is ignored.
        Return driver.Manage().Logs.GetLog(LogType.Browser).Select(Function(entry) entry.Message).Where(Function(m) m.Contains("Uncaught"))
    End Function

    <Fact>
    Public Sub ScreenWarnsOfBlankMandatoryFieldsFillsAgesAndSwitchesEmailCustomerAndGender()
        ' The count is kept as psql text and compared after the warning to show that nothing was
        ' inserted.
        Dim patients As String = Site.Query("SELECT count(*) FROM patient")
        Field("#btnRegistration").Click()
        Assert.Equal("Warning: Patient ID is mandatory", AcceptAlert())
        Assert.Equal("txtPatientID", driver.SwitchTo().ActiveElement().GetAttribute("id"))
        Assert.Equal(patients, Site.Query("SELECT count(*) FROM patient"))

        Dim birth As Date = Date.Today.AddYears(-20)
        PickDate("#txtDOB", birth)
        ' A birth date exactly 20 years back gives 20 years, 0 months and 0 days; the escaped
        ' slashes keep "/" whatever the culture.
        Assert.Equal({birth.ToString("dd\/MM\/yyyy"), "20", "0", "0"}, {"#txtDOB", "#txtAgeYears", "#txtAgeMonths", "#txtAgeDays"}.Select(AddressOf Value))

        Field("#txtEmail").SendKeys("someone@example.org")
        Field("#chkNAEmail").Click()
        Assert.Equal("", Value("#txtEmail"))
        Assert.False(Field("#txtEmail").Enabled)

        Choose("#cmbPaymentType", "R")
        Field("#txtCustomer").SendKeys("Walk-in")
        Assert.Equal("Walk-in", Value("#txtCustomer"))
        ' Payment type C empties the customer and makes it read-only, while R left it editable.
        Choose("#cmbPaymentType", "C")
        Assert.Equal("", Value("#txtCustomer"))
        Assert.Equal("true", Field("#txtCustomer").GetDomAttribute("readonly"))

        Choose("#cmbtitle", "02")
        WaitFor("#cmbGender", "F")
        Assert.Empty(ScriptErrors())
    End Sub

    <Fact>
    Public Sub NamesPickedFromTheLookupsAreSavedAsCodes()
        NewPatientNumber("7001", "0000007001")
        Choose("#cmbtitle", "02")
        WaitFor("#cmbGender", "F")
        Field("#txtFirstName").SendKeys("Rani")
        PickDate("#txtDOB", New Date(1990, 5, 17))
        Field("#txtAdd1").SendKeys("3 Hill Street")
        PickFromLookup("#txtReligion", "Hin", "Hindu")
        PickFromLookup("#txtRegion", "So", "South")
        Choose("#cmbPaymentType", "R")
        PickFromLookup("#txtCustomer", "Met", "Metro Health")

        ' The [id$=...] selectors match the repeater's footer controls by the end of their
        ' generated ids.
        PickFromLookup("[id$=_txtDoctor]", "Dr B", "Dr Bindu")
        PickDate("[id$=_txtfeedate]", New Date(2021, 3, 9))
        Field("[id$=_imgAdd]").Click()
        ' ctl01 is the first added row, ctl02 the second; deleting ctl02 leaves one row, so only
        ' the first visit is saved.
        WaitFor("[id$=ctl01_hidDoCode]", "DO2")
        PickFromLookup("[id$=_txtDoctor]", "Dr C", "Dr Chacko")
        PickDate("[id$=_txtfeedate]", New Date(2021, 4, 1))
        Field("[id$=_imgAdd]").Click()
        WaitFor("[id$=ctl02_hidDoCode]", "DO3")
        Field("[id$=ctl02_imgDelete]").Click()
        wait.Until(Function(d) d.FindElements(By.CssSelector("[id$=_hidDoCode]")).Count = 1)

        Field("#btnRegistration").Click()
        Assert.Equal("Info: Saved Successfully", AcceptAlert())
        ' The lookups' names are saved as their codes, the name in upper case, and psql prints the
        ' date as yyyy-MM-dd with fields split by |.
        Assert.Equal("RANI|F|1990-05-17|RL1|R02|R|CU2", Site.Query("SELECT ptc_ptname, ptc_sex, ptd_dob, rl_code, rg_code, ptc_type, cu_code FROM patient WHERE pt_no = '0000007001'"))
        Assert.Equal("DO2|2021-03-09", Site.Query("SELECT do_code, vsd_date FROM visit WHERE pt_no = '0000007001'"))
        'The reload after Save opens an empty screen for the next patient.
        WaitFor("#txtPatientID", "")
        ' No visit row survives the reload.
        Assert.Empty(driver.FindElements(By.CssSelector("[id$=_hidDoCode]")))
        Assert.Empty(ScriptErrors())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        driver.Quit()
    End Sub
End Class
