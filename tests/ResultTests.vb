Imports System.Text.Json
Imports Xunit

''' <summary>Jobs 2 to 4: load a saved result, save one, and the antibiotics of an organism.</summary>
Public Class ResultTests

    ''' <summary>
    ''' These are the antibiotic rows handed to Organism. Amikacin's MIC of 8 lies inside &lt;=16
    ''' and is marked S. Vancomycin's 16 meets &gt;=16 and is marked R.
    ''' </summary>
    Private Shared ReadOnly Amikacin As Object = New With {.AntibioticCode = "AMK", .AntibioticName = "Amikacin", .MicValue = "8", .Sensitivity = "S", .SensitiveRange = "<=16", .ModerateRange = "32", .ResistantRange = ">=64"}
    Private Shared ReadOnly Vancomycin As Object = New With {.AntibioticCode = "VAN", .AntibioticName = "Vancomycin", .MicValue = "16", .Sensitivity = "R", .SensitiveRange = "<=2", .ModerateRange = "4-8", .ResistantRange = ">=16"}

    Public Sub New()
        LoadTestData()
    End Sub

    Private Shared Function Existing(ByVal browser As Net.Http.HttpClient) As JsonElement
        ' The key is always BB100, bill 1, URC, and the answer is JSON null while nothing is saved
        ' (see the first test).
        Return CallMethod(browser, "GetExistingData", New With {.BillBookNo = "BB100", .BillNo = "1", .Test = "URC"})
    End Function

    <Fact>
    Public Sub GetExistingDataLoadsTheSavedResultWithItsOrganismsAndAntibiotics()
        Dim browser = SignIn()
        Assert.Equal(JsonValueKind.Null, Existing(browser).ValueKind)
        ' The first save answers I. The "P" status later shows as a checked provisional box, not
        ' an approved one.
        Assert.Equal("I", Save(browser, Result("BB100", "URC", Organism(1, "E. coli", Amikacin), Organism(2, "S. aureus", Vancomycin)), "P"))

        Dim saved As JsonElement = Existing(browser)
        Assert.Equal("Urine", saved.GetProperty("Specimen").GetString())
        Assert.Equal("GS1", saved.GetProperty("GramStain").GetString())
        Assert.Equal("LT1", saved.GetProperty("DoneByVAL").GetString())
        Dim organisms = saved.GetProperty("Organisms")
        Assert.Equal(2, organisms.GetArrayLength())
        ' Organisms come back in their numbered order, so index 1 is organism 2.
        Assert.Equal("S. aureus", organisms(1).GetProperty("OrganismName").GetString())
        Assert.Equal("IC1", organisms(1).GetProperty("InducibleClindamycin").GetString())
        Dim antibiotic = organisms(1).GetProperty("Antibiotics")(0)
        Assert.Equal("VAN", antibiotic.GetProperty("AntibioticCode").GetString())
        Assert.Equal("R", antibiotic.GetProperty("Sensitivity").GetString())
        ' The stored ranges are read back as sent, for example "4-8".
        Assert.Equal("4-8", antibiotic.GetProperty("ModerateRange").GetString())

        Dim page As String = Send(browser, UrineCulture)
        Assert.Contains("checked", Tag(page, "chkProvisionalResult"))
        Assert.DoesNotContain("checked", Tag(page, "chkApproveResult"))
    End Sub

    <Fact>
    Public Sub SaveInsertsThenReplacesTheResult()
        Dim browser = SignIn()
        Assert.Equal("I", Save(browser, Result("BB100", "URC", Organism(1, "E. coli", Amikacin), Organism(2, "S. aureus", Vancomycin))))
        ' The second save answers U. It replaces the whole result: organism 2 and the antibiotics
        ' are gone, not merged.
        Assert.Equal("U", Save(browser, Result("BB100", "URC", Organism(1, "E. coli"))))
        Dim organisms = Existing(browser).GetProperty("Organisms")
        Assert.Equal(1, organisms.GetArrayLength())
        Assert.Equal(0, organisms(0).GetProperty("Antibiotics").GetArrayLength())
        Assert.Equal("N", Database("select resultstatus from micro_result"))
    End Sub

    <Fact>
    Public Sub AnApprovedResultIsNotSavedAgain()
        Dim browser = SignIn()
        Assert.Equal("I", Save(browser, Result("BB100", "URC", Organism(1, "E. coli")), "A"))
        Assert.Contains("checked", Tag(Send(browser, UrineCulture), "chkApproveResult"))
        ' Saving an approved result answers V, and the count below shows the old single organism
        ' kept.
        Assert.Equal("V", Save(browser, Result("BB100", "URC"), "S"))
        Assert.Equal(1, Existing(browser).GetProperty("Organisms").GetArrayLength())
    End Sub

    <Fact>
    Public Sub SaveAnswersFWhenTheResultCannotBeStored()
        ' With no bill book number the result cannot be stored, so the answer is F and no row is
        ' written.
        Dim master = Result(Nothing, "URC")
        Assert.Equal("F", Save(SignIn(), master))
        Assert.Equal("0", Database("select count(*) from micro_result"))
    End Sub

    <Fact>
    Public Sub SaveCancelsTheBillsOtherTestsWithoutResultAndMarksTheTestCompleted()
        Dim browser = SignIn()
        ' With the second and fourth flags at N, the test stays uncompleted and nothing is
        ' cancelled.
        Assert.Equal("I", Save(browser, Result("BB100", "URC"), "S", "N", "Y", "N"))
        Assert.Equal("N", Database("select tsc_completed from test_result where bmc_slno = 'BB100' and tsc_pdcodesub = 'URC'"))
        Assert.Equal("0", Database("select count(*) from test_result where tsc_cancelled = 'Y'"))

        ' With all three flags at Y, URC is completed and the bill's other tests, BLC and CBC, are
        ' cancelled.
        Assert.Equal("U", Save(browser, Result("BB100", "URC"), "S", "Y", "Y", "Y"))
        Assert.Equal("Y", Database("select tsc_completed from test_result where bmc_slno = 'BB100' and tsc_pdcodesub = 'URC'"))
        ' string_agg with order by joins the codes sorted, so the expected string does not depend
        ' on row order.
        Assert.Equal("BLC,CBC", Database("select string_agg(tsc_pdcodesub, ',' order by tsc_pdcodesub) from test_result where tsc_cancelled = 'Y'"))
    End Sub

    <Fact>
    Public Sub FillAntibioticListGivesTheOrganismsAntibioticsWithTheirRanges()
        Dim browser = SignIn()
        ' The organism is looked up by the name "E. coli", and the names are asserted in the order
        ' returned.
        Dim antibiotics = CallMethod(browser, "FillAntibioticList", New With {.OrganismCode = "E. coli"})
        Assert.Equal({"Amikacin", "Ciprofloxacin"}, antibiotics.EnumerateArray().Select(Function(a) a.GetProperty("AntibioticName").GetString()))
        Assert.Equal("<=1", antibiotics(1).GetProperty("AntiSesnsitiveRange").GetString())
        Assert.Equal(">=4", antibiotics(1).GetProperty("AntiResistiveRange").GetString())
        ' An unknown organism gives an empty array, not null.
        Assert.Equal(0, CallMethod(browser, "FillAntibioticList", New With {.OrganismCode = "Unknown"}).GetArrayLength())
    End Sub

End Class
