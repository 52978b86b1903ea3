Imports Xunit

''' <summary>Jobs 5 to 8: print, other results in the bill, retrieve old data and the notice buttons.</summary>
Public Class PrintTests

    Public Sub New()
        ' xUnit creates a new instance for each test, so every test starts from freshly loaded
        ' data.
        LoadTestData()
    End Sub

    Private Shared Function Print(ByVal browser As Net.Http.HttpClient, ByVal test As String, ByVal group As String) As String
        ' Every call uses bill book BB100, bill 1 and BM-100. Only the test and group change, and
        ' the answer string comes back: T, B or F in the test below.
        Return CallMethod(browser, "printingInformation", New With {.BillBookNo = "BB100", .BillNo = "1", .BmNo = "BM-100", .TestCode = test, .TestGroup = group}).GetString()
    End Function

    <Fact>
    Public Sub PrintingInformationOpensThePreviewUnlessPrintingIsBlocked()
        Dim browser = SignIn()
        Assert.Equal("T", Print(browser, "URC", "MICRO"))
        ' Send uses the same client, so its session cookie gives the preview the rows that
        ' printingInformation stored.
        Dim preview As String = Send(browser, Root & "/LabResult/ResultPrintPreview.aspx")
        Assert.Contains("<td>BB100</td><td>1</td><td>BM-100</td><td>MICRO</td><td>URC</td><td>M</td><td>PG7</td>", preview)
        Assert.Equal("B", Print(browser, "BLC", "MICRO"))
        Assert.Equal("F", Print(browser, "URC", "HAEM"))
    End Sub

    <Fact>
    Public Sub OtherResultsInBillListsThePrintableResultsTheUserMaySee()
        Dim browser = SignIn()
        Dim page As String = PostBack(browser, UrineCulture, Send(browser, UrineCulture), "btnViewpreResult")
        Assert.Contains("PrintPreview('ResultPrintPreview.aspx?Page=ResultPreview&PrintStat=N&Mode=P');", page)
        Assert.Contains("<td>GLU</td>", Send(browser, Root & "/LabResult/ResultPrintPreview.aspx"))

        Dim bill200 As String = Screen & "?BmcSlno=BB200&bmcCnt=1&Mainpro=MICRO&Subpro=URC"
        Dim preview As String = Root & "/LabResult/ResultPrintPreview.aspx"
        PostBack(browser, bill200, Send(browser, bill200), "btnViewpreResult")
        Assert.Contains("<td>URC</td>", Send(browser, preview))
        browser = SignIn("U2")
        ' Signed in as U2, the same bill no longer lists URC but still lists GLU, so the listed
        ' results depend on the user.
        PostBack(browser, bill200, Send(browser, bill200), "btnViewpreResult")
        Assert.DoesNotContain("<td>URC</td>", Send(browser, preview))
        Assert.Contains("<td>GLU</td>", Send(browser, preview))

        Dim bill300 As String = Screen & "?BmcSlno=BB300&bmcCnt=1&Mainpro=MICRO&Subpro=URC"
        ' BB300 has no results, so the postback answers with an error script instead of the
        ' preview call.
        Assert.Contains("ShowError('Error','No Result Found ! ');", PostBack(browser, bill300, Send(browser, bill300), "btnViewpreResult"))
    End Sub

    <Fact>
    Public Sub RetrieveOldDataRunsTheLoadAgain()
        Dim browser = SignIn()
        Dim page As String = Send(browser, UrineCulture)
        ' These hidden fields are read from the loaded page and posted back as the old-data keys.
        Dim keys = {"hdnBillBookNo", "hdnBillNo", "hdnTestCode", "hdnTestGroup", "hdnUserCode"}.ToDictionary(Function(id) id, Function(id) Value(page, id))
        page = PostBack(browser, UrineCulture, page, "BTNretriveOldData", keys)
        Assert.Contains("FillExistingDatas('LT1','Meera Nair');", page)
        Assert.Contains("loadTabs();", page)
    End Sub

    <Fact>
    Public Sub TheAntibioticButtonsShowTheirNotices()
        Dim browser = SignIn()
        Dim page As String = Send(browser, UrineCulture)
        Assert.Contains("ShowError('Info','Under Development');", PostBack(browser, UrineCulture, page, "btnAntibioticSearch"))
        Assert.Contains("ShowError('Info','divTab2 \u0027');", PostBack(browser, UrineCulture, page, "btnListAntibiotics", New Dictionary(Of String, String) From {{"hdnCurrentTab", "divTab2 '"}}))
    End Sub

End Class
