Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports Xunit

''' <summary>Debian's Chromium, headless, driven through its chromedriver.</summary>
Public Class Chromium
    Implements IDisposable

    Public ReadOnly Driver As ChromeDriver

    Public Sub New()
        ' The binary path is fixed, so these tests run only where Chromium is installed at
        ' /usr/bin/chromium.
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        ' The window size is fixed, so layout and the Displayed checks on the tabs come out the
        ' same on every run.
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking", "--disable-component-update", "--disable-sync", "--window-size=1400,1200")
        ' CreateDefaultService with a folder and file name starts /usr/bin/chromedriver directly,
        ' without searching for a driver; it has to fit the installed Chromium.
        Driver = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes a class fixture once, after the last test of BrowserTests. Quit closes
        ' every window and stops chromedriver.
        Driver.Quit()
    End Sub

End Class

''' <summary>Jobs 2 to 8 in the browser: load, enter antibiotics, save and reload, print.</summary>
Public Class BrowserTests
    Implements IClassFixture(Of Chromium)

    ''' <summary>
    ''' This is the fixture's single browser, shared by every test of the class, so the constructor
    ''' below has to undo what the previous test left behind.
    ''' </summary>
    Private ReadOnly Driver As ChromeDriver
    Private ReadOnly Wait As WebDriverWait

    ''' <summary>
    ''' xUnit builds a new BrowserTests for each test, so this runs before every test. It resets the
    ''' data, deletes cookies to drop the previous session, and opens the screen, which then shows
    ''' the sign-in form. It posts only HoCode, UserCode and lbCode, leaving UserName and OutletCode
    ''' empty.
    ''' </summary>
    Public Sub New(ByVal browser As Chromium)
        LoadTestData()
        Driver = browser.Driver
        Wait = New WebDriverWait(Driver, TimeSpan.FromSeconds(10))
        Driver.Manage().Cookies.DeleteAllCookies()
        Open(UrineCulture)
        Driver.FindElement(By.Name("HoCode")).SendKeys("H1")
        Driver.FindElement(By.Name("UserCode")).SendKeys("U1")
        Driver.FindElement(By.Name("lbCode")).SendKeys("LB1")
        Driver.FindElement(By.Id("btnSignIn")).Click()
        ' btnSave exists only on the result screen, so finding it shows that the sign-in sent the
        ' browser back there.
        Wait.Until(Function(d) d.FindElements(By.Id("btnSave")).Count > 0)
    End Sub

    Private Sub Open(ByVal url As String)
        Driver.Navigate().GoToUrl(url)
        ' $.active counts jQuery requests still running. Without jQuery the second check passes at
        ' once, so the wait then covers only document.readyState.
        Wait.Until(Function(d) CStr(Driver.ExecuteScript("return document.readyState")) = "complete" AndAlso CBool(Driver.ExecuteScript("return !window.jQuery || $.active == 0")))
    End Sub

    Private Function Element(ByVal id As String) As IWebElement
        ' FindElement does not wait: it throws at once if the id is absent. Checks on content
        ' loaded later go through Wait.Until instead.
        Return Driver.FindElement(By.Id(id))
    End Function

    Private Sub Type(ByVal id As String, ByVal text As String)
        ' Clear first, so the typed text replaces the field's value instead of being added to it.
        Element(id).Clear()
        Element(id).SendKeys(text)
    End Sub

    Private Function Message() As String
        ' FirstOrDefault gives Nothing while divMessage is absent, and WebDriverWait keeps polling
        ' on Nothing. After 10 seconds it throws a timeout instead of returning.
        Return Wait.Until(Function(d) d.FindElements(By.Id("divMessage")).FirstOrDefault()).Text
    End Function

    Private Function Rows(ByVal slot As Integer) As IList(Of IWebElement)
        ' For slot 2 the selector is "#tblAntibiotic2 tbody tr". The wait returns the first
        ' non-empty row list it sees, so rows added after that moment are not included.
        Return Wait.Until(Function(d) If(d.FindElements(By.CssSelector("#tblAntibiotic" & slot & " tbody tr")).Count > 0, d.FindElements(By.CssSelector("#tblAntibiotic" & slot & " tbody tr")), Nothing))
    End Function

    Private Sub Save()
        ' Removing the old message first makes Message() wait for the answer to this save, not
        ' read the one left by an earlier save.
        Driver.ExecuteScript("$('#divMessage').remove();")
        Element("btnSave").Click()
    End Sub

    <Fact>
    Public Sub LoadPutsTheDefaultTechnicianIntoDoneByWhenNothingIsSaved()
        ' Done-by is filled after the page has loaded, so this is polled rather than read once.
        Wait.Until(Function(d) Element("txtDoneBy").GetAttribute("value") = "Meera Nair")
        Assert.Equal("LT1", Element("hdnVALdoneBy").GetAttribute("value"))
        Assert.Equal("Urine", Element("txtSpecimen").GetAttribute("value"))
    End Sub

    <Fact>
    Public Sub EnteringAnOrganismDrawsItsAntibioticsAndTheControlsWork()
        ' The Tab leaves the organism field, and leaving it is what makes the page draw organism
        ' 1's antibiotics.
        Type("txtOrganismName1", "E. coli" & Keys.Tab)
        Dim antibiotics = Rows(1)
        Assert.Equal(2, antibiotics.Count)
        Assert.StartsWith("Amikacin", antibiotics(0).Text)
        ' The row text shows the sensitive, intermediate and resistant ranges in that order.
        Assert.Contains("<=16 32 >=64", antibiotics(0).Text)
        Assert.Equal("Intermediate Sensitive", Driver.FindElement(By.CssSelector("#tblAntibiotic1 th.micType")).Text)
        Assert.Equal("E. coli", Element("hdnVALorganismName1").GetAttribute("value"))

        Driver.FindElement(By.CssSelector("#tabOrg2 a")).Click()
        Assert.True(Element("divTab2").Displayed)
        Assert.False(Element("divTab1").Displayed)
        Assert.Equal("divTab2", Element("hdnCurrentTab").GetAttribute("value"))

        Element("chkListGrossTemplates_1").Click()
        Element("btnRetrive").Click()
        Assert.Equal("Repeat sample advised.", Element("txtCommonRemarks").GetAttribute("value"))

        Element("txtSampleVolume").SendKeys("1a2.5")
        ' The "a" typed into the volume is dropped, leaving only digits and the point.
        Assert.Equal("12.5", Element("txtSampleVolume").GetAttribute("value"))

        Save()
        Assert.Equal("Warning: Enter the name and growth of organism 1 !", Message())
        ' An empty table shows that the warning stopped the save before anything was stored.
        Assert.Equal("0", Database("select count(*) from micro_result"))
    End Sub

    <Fact>
    Public Sub ASavedResultComesBackAfterReloadAndAnApprovedOneStays()
        Type("txtOrganismName1", "E. coli" & Keys.Tab)
        Type("txtGrowthColonyMl1", "10^5")
        Dim amikacin = Rows(1)(0)
        amikacin.FindElement(By.ClassName("mic")).SendKeys("8")
        amikacin.FindElement(By.CssSelector("input[value=S]")).Click()
        Driver.FindElement(By.CssSelector("#tabOrg2 a")).Click()
        Type("txtOrganismName2", "S. aureus" & Keys.Tab)
        Rows(2)(0).FindElement(By.CssSelector("input[value=R]")).Click()
        Element("cmbESBL1").FindElement(By.XPath("option[text()='Positive']")).Click()
        Element("cmbGramStain").FindElement(By.XPath("option[text()='Gram positive cocci']")).Click()
        Element("cmbGrading").FindElement(By.XPath("option[text()='2+']")).Click()
        Type("txtCulture", "Aerobic culture")
        Save()
        Assert.Equal("Saved: The result is saved.", Message())

        Open(Driver.Url)
        ' The reload fills the fields after the page is ready, so organism 2's name is polled
        ' before the rest is read.
        Wait.Until(Function(d) Element("txtOrganismName2").GetAttribute("value") = "S. aureus")
        Assert.Equal("10^5", Element("txtGrowthColonyMl1").GetAttribute("value"))
        ' The list's value holds the code, EB1, while the option text chosen before the save was
        ' "Positive".
        Assert.Equal("EB1", Element("cmbESBL1").GetAttribute("value"))
        Assert.Equal("GS2", Element("cmbGramStain").GetAttribute("value"))
        Assert.Equal("Aerobic culture", Element("txtCulture").GetAttribute("value"))
        Assert.Equal("8", Rows(1)(0).FindElement(By.ClassName("mic")).GetAttribute("value"))
        Assert.True(Rows(1)(0).FindElement(By.CssSelector("input[value=S]")).Selected)
        Assert.True(Rows(2)(0).FindElement(By.CssSelector("input[value=R]")).Selected)

        Element("chkApproveResult").Click()
        Save()
        Assert.Equal("Saved: The result is saved.", Message())
        Open(Driver.Url)
        ' After the reload the approval box comes back checked, and the next save is refused with
        ' a warning.
        Assert.True(Element("chkApproveResult").Selected)
        Save()
        Assert.Equal("Warning: The result is already approved and was not saved again !", Message())
    End Sub

    <Fact>
    Public Sub PrintOpensThePreviewUnlessPrintingIsBlocked()
        Element("btnPrint").Click()
        Wait.Until(Function(d) d.WindowHandles.Count = 2)
        Dim screenWindow As String = Driver.CurrentWindowHandle
        ' The preview is the window that is not the screen's.
        Driver.SwitchTo().Window(Driver.WindowHandles.First(Function(h) h <> screenWindow))
        Wait.Until(Function(d) d.PageSource.Contains("<td>URC</td>"))
        ' Close leaves the driver pointing at the closed window, so the switch back is needed
        ' before any further command.
        Driver.Close()
        Driver.SwitchTo().Window(screenWindow)

        ' The same bill BB100 is opened with test BLC, whose printing is blocked.
        Open(Screen & "?BmcSlno=BB100&bmcCnt=1&Mainpro=MICRO&Subpro=BLC")
        Element("btnPrint").Click()
        Assert.Equal("Warning: Printing is blocked for this bill !", Message())
    End Sub

End Class
