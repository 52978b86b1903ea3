Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' One microbiology result as the entry screen holds it. TestName holds the test code. Each
    ''' lookup box has its text and its VAL code; the stain and marker fields hold the chosen MA_CODE.
    ''' </summary>
    Public Class MicrobiologyResultMaster
        Public Property BillBookNo As String
        Public Property BillNo As String
        Public Property TestName As String
        Public Property TestGroup As String
        Public Property UserCode As String
        Public Property LabNo As String
        Public Property DateTimeOfReceipt As String
        Public Property Specimen As String
        Public Property SpecimenVAL As String
        Public Property FluidType As String
        Public Property FluidTypeVAL As String
        Public Property SampleVolume As String
        Public Property AnatomicalSite As String
        Public Property AnatomicalSiteVAL As String
        Public Property Investigation As String
        Public Property InvestigationVAL As String
        Public Property SmearORDeposit As String
        Public Property SmearORDepositVAL As String
        Public Property ReportDateTime As String
        Public Property Culture As String
        Public Property CultureVAL As String
        Public Property Isolation As String
        Public Property IsolationVAL As String
        Public Property Fluorescent As String
        Public Property SpecialStain As String
        Public Property Microscopy As String
        Public Property PusCells As String
        Public Property EpithelialCells As String
        Public Property GramStain As String
        Public Property ZiehlNeelsen As String
        Public Property Grading As String
        Public Property CommonRemarks As String
        Public Property CommonComment As String
        Public Property DoneBy As String
        Public Property DoneByVAL As String
        Public Property MicMethod As String
        ''' <summary>Y (approved), P (provisional) or N, set from the action the result was saved with.</summary>
        Public Property ResultStatus As String
        Public Property HideResult As String
        Public Property Organisms As New List(Of MicrobiologyResultOrganism)
    End Class

    ''' <summary>
    ''' One organism tab (Slot 1 to 4) with its nine resistance markers and its antibiotic rows.
    ''' </summary>
    Public Class MicrobiologyResultOrganism
        Public Property Slot As Integer
        Public Property OrganismGroup As String
        Public Property OrganismGroupVAL As String
        Public Property OrganismName As String
        Public Property OrganismNameVAL As String
        Public Property GrowthColonyMl As String
        Public Property GrowthColonyMlVAL As String
        Public Property OrganismRemarks As String
        Public Property OrganismRemarksVAL As String
        Public Property Betalactamase As String
        Public Property ESBL As String
        Public Property ProbableContaminant As String
        Public Property VRE As String
        Public Property Carbapenemase As String
        Public Property AMPC As String
        Public Property MethicillinResistance As String
        Public Property Metallobetalactamase As String
        Public Property InducibleClindamycin As String
        Public Property Antibiotics As New List(Of MicrobiologyResultAntibiotic)
    End Class

    ''' <summary>
    ''' One antibiotic row of an organism: the MIC value, the choice S, M (the mic type) or R, and the ranges.
    ''' </summary>
    Public Class MicrobiologyResultAntibiotic
        Public Property AntibioticCode As String
        Public Property AntibioticName As String
        Public Property MicValue As String
        Public Property Sensitivity As String
        Public Property SensitiveRange As String
        Public Property ModerateRange As String
        Public Property ResistantRange As String
    End Class

End Namespace
