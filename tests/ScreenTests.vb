Imports Xunit

''' <summary>Job 1: the screen opens for a test of a bill, and the rules that its first load rests on.</summary>
Public Class ScreenTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this reload runs before every test and undoes
    ''' the test's own changes, such as the setting update and the saved result below.
    ''' </summary>
    Public Sub New()
        LoadTestData()
    End Sub

    ''' <summary>
    ''' This is the only test that passes through the sign-in page itself; the other tests sign in
    ''' first and then open the screen.
    ''' </summary>
    <Fact>
    Public Sub OpensTheScreenBehindTheSignInWithHeaderListsAndRights()
        Dim browser = NewBrowser()
        ' Opening the screen with a fresh cookie jar and no session is expected to end on the
        ' sign-in page; Send has already checked that the final status is 200.
        Dim signInPage As String = Send(browser, UrineCulture)
        Assert.Contains("btnSignIn", signInPage)
        ' The ReturnUrl is the screen's path and query without the host. Posting the form on the
        ' same client keeps the new session cookie, and the response is the screen itself, which
        ' the asserts below read.
        Dim page As String = Send(browser, Root & "/SignIn.aspx?ReturnUrl=" & Uri.EscapeDataString(UrineCulture.Substring(Root.Length)), SignInForm("U1", "H1"))

        Assert.Equal("BM-100", InnerText(page, "DivBillNo"))
        Assert.Equal("Asha Menon", InnerText(page, "DivPtName"))
        Assert.Equal("MES City Hospital", InnerText(page, "DivHospitalClinic"))
        Assert.Equal("34Y 2M 5D", InnerText(page, "DivAge"))
        Assert.Equal("S-100", InnerText(page, "DivSampleno"))
        Assert.Equal("Procedure Name : Microbiology | Test Name : Urine Culture", InnerText(page, "LBLtest"))
        Assert.Equal("Urine", Value(page, "txtSpecimen"))
        Assert.Equal("SP1", Value(page, "hdnVALspecimen"))
        Assert.Equal("Culture and sensitivity", Value(page, "txtInvestigation"))
        ' Each entry is a "value=text" pair, and the list starts with the "0=--Select--"
        ' placeholder.
        Assert.Equal({"0=--Select--", "GS1=Gram negative bacilli", "GS2=Gram positive cocci"}, Options(page, "cmbGramStain"))
        Assert.Equal({"0=--Select--", "IC1=Positive"}, Options(page, "cmbInducibleClindamycin3"))
        Assert.Contains("No growth after 48 hours of incubation.", page)
        ' Under hospital H1 the MIC type is Intermediate Sensitive and the MIC method box is
        ' locked; the H2 test below expects the opposite of both.
        Assert.Equal("Intermediate Sensitive", Value(page, "hdnMicType"))
        Assert.Contains("disabled", Tag(page, "chkMicMethod"))
        Assert.DoesNotContain("disabled", Tag(page, "txtDoneBy"))
        Assert.DoesNotContain("disabled", Tag(page, "chkApproveResult"))
        Assert.DoesNotContain("disabled", Tag(page, "chkProvisionalResult"))
        Assert.Equal("Y", Value(page, "hdnRsltCompltd"))
        Assert.Contains("id=""spnResultCompletd""", page)
        ' Only the shape is checked: two two-digit fields, a four-digit year and a 12-hour time
        ' with AM or PM. The value is not checked.
        Assert.Matches("^\d\d/\d\d/\d{4} \d\d:\d\d [AP]M$", Value(page, "txtDateTimeOfReceipt"))
        Assert.Contains("FillExistingDatas('LT1','Meera Nair');", page)
        Assert.Contains("var BillBookNo = $.trim('BB100');", page)
        Assert.Contains("loadTabs();", page)
    End Sub

    <Fact>
    Public Sub RightsComeFromTheUsersMenu()
        ' U2 signs in under the default hospital H1; only the user changes, so any lost right
        ' comes from that user.
        Dim page As String = Send(SignIn("U2"), UrineCulture)
        Assert.Contains("disabled", Tag(page, "txtDoneBy"))
        Assert.Contains("disabled", Tag(page, "chkApproveResult"))
        Assert.Contains("disabled", Tag(page, "chkProvisionalResult"))
    End Sub

    <Fact>
    Public Sub MicTypeAndMethodLockFollowTheHospital()
        Dim page As String = Send(SignIn("U1", "H2"), UrineCulture)
        Assert.Equal("Moderately Sensitive", Value(page, "hdnMicType"))
        Assert.DoesNotContain("disabled", Tag(page, "chkMicMethod"))
    End Sub

    <Fact>
    Public Sub VipResultsStartHiddenAndTheViewHiddenRightDecides()
        ' With no ptType, the hide box starts unchecked and no setVIEW_HIDDEN call is written.
        Dim page As String = Send(SignIn(), UrineCulture)
        Assert.DoesNotContain("checked", Tag(page, "chkHideResult"))
        Assert.DoesNotContain("setVIEW_HIDDEN('", page)

        page = Send(SignIn(), UrineCulture & "&ptType=VIP")
        Assert.Contains("checked", Tag(page, "chkHideResult"))
        Assert.Contains(">VIP</div>", page)
        Assert.Contains("setVIEW_HIDDEN('Y');", page)
        Assert.Equal("Y", Value(page, "hidRights"))

        ' The lowercase "vvip" is still shown as VVIP. Without the view-hidden right, U2 gets 'N'
        ' in both the script and hidRights.
        page = Send(SignIn("U2"), UrineCulture & "&ptType=vvip")
        Assert.Contains(">VVIP</div>", page)
        Assert.Contains("setVIEW_HIDDEN('N');", page)
        Assert.Equal("N", Value(page, "hidRights"))

        ' The test saves a result with HideResult set to "Y" and expects the page method to answer
        ' "I". Reopening without ptType must then check the box from the stored result, while U2
        ' still lacks the right.
        Dim master = Result("BB100", "URC")
        master.HideResult = "Y"
        Dim browser = SignIn("U2")
        Assert.Equal("I", Save(browser, master))
        page = Send(browser, UrineCulture)
        Assert.Contains("checked", Tag(page, "chkHideResult"))
        Assert.Contains("setVIEW_HIDDEN('N');", page)
    End Sub

    <Fact>
    Public Sub OrganismNameAndGrowthAreMandatoryOnlyWhenTheSettingSaysSo()
        Dim page As String = Send(SignIn(), UrineCulture)
        Assert.Equal("Y", Value(page, "hidOrgIsoMandatory"))
        Assert.Contains("$('#txtOrganismName1').addClass('Mandatory')", page)

        ' This update replaces every field code in the table with ORG_NAME. The setting then reads
        ' "N", and the page removes the Mandatory class.
        Database("update mandatory_field set mdc_field = 'ORG_NAME'")
        page = Send(SignIn(), UrineCulture)
        Assert.Equal("N", Value(page, "hidOrgIsoMandatory"))
        Assert.Contains("$('#txtOrganismName1').removeClass('Mandatory')", page)
    End Sub

    <Fact>
    Public Sub OnlyBreakableGroupsOfferToCancelOtherTests()
        Dim page As String = Send(SignIn(), UrineCulture)
        Assert.Contains("$('#chkCancelOtherTests').css('display','');", page)
        Assert.Contains("$('.breakable').css('display','');", page)

        ' This uses the same bill book, but with a haematology CBC test and no namemainproc, and
        ' both cancel controls are hidden.
        page = Send(SignIn(), Screen & "?BmcSlno=BB100&bmcCnt=1&Mainpro=HAEM&Subpro=CBC&TestName=CBC")
        Assert.Contains("$('#chkCancelOtherTests').css('display','none');", page)
        Assert.Contains("$('.breakable').css('display','none');", page)
    End Sub

End Class
