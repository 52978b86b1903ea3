' Builds the child controls of one container on a microbiology result-entry page, appending static
' markup and server controls in the exact order they will render. Short fragments such as
' whitespace and table cells are passed inline as LiteralControl text, while longer blocks are
' read from the page's resource by offset and length. Each server control comes from its own
' builder call and is held in a local only until it is handed to the container's parser accessor.
' The sequence runs from patient header fields, through receipt and specimen inputs, four organism
' rows, organism tabs, stain selects, remarks and result checkboxes, to buttons and a closing
' block of hidden inputs. Changing the order of the calls changes the order of the rendered page.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class labresult_type7resultmicrobiology_aspx
        Inherits Global.LabResult_Type7ResultMicrobiology

        ''' <summary>
        ''' The attribute makes the debugger step over this method, so a breakpoint placed inside a
        ''' builder called from here is still hit, but stepping through this body is skipped by
        ''' default.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As System.Web.UI.Control)
            ' Every local below holds exactly one control between its builder call and the
            ' AddParsedSubObject call that follows it. None is read again afterwards, so the
            ' declaration order here has no effect on output; only the order of the add calls
            ' matters.
            Dim ctlChkListGrossTemplates As CheckBoxList
            Dim ctlDivDoctor As HtmlGenericControl
            Dim ctlHdnVALorganismRemarks4 As HtmlInputHidden
            Dim ctlPNLmicMethod As Panel
            Dim ctlTabOrg1, ctlTabOrg2, ctlTabOrg3, ctlTabOrg4 As HtmlGenericControl
            Dim ctlTxtSrchAntibiotic As HtmlInputText
            Dim ctlDivTab1, ctlDivTab2, ctlDivTab3 As HtmlGenericControl
            Dim ctlHdnDoctorCode As HtmlInputHidden
            Dim ctlDivTab4 As HtmlGenericControl
            Dim ctlCmbFluorescent, ctlCmbSpecialstain, ctlCmbMicroscopy, ctlCmbPusCells, ctlCmbEpithelialCells, ctlCmbGramStain, ctlCmbZiehlNeelsen, ctlCmbGrading As HtmlSelect
            Dim ctlTxtCommonRemarks As HtmlTextArea
            Dim ctlDivSex As HtmlGenericControl
            Dim ctlPNLdoneBy As Panel
            Dim ctlTxtCommonComment As HtmlTextArea
            Dim ctlChkApproveResult, ctlChkProvisionalResult, ctlChkHideResult As HtmlInputCheckBox
            Dim ctlSpnResultCompletd As HtmlGenericControl
            Dim ctlChkCancelOtherTests As HtmlInputCheckBox
            Dim ctlBtnViewpreResult, ctlBtnclose, ctlBTNretriveOldData As HtmlInputButton
            Dim ctlHdnSex As HtmlInputHidden
            Dim ctlBtnAntibioticSearch, ctlBtnListAntibiotics As HtmlInputButton
            Dim ctlHdnCurrentTab, ctlHdnLabTechName, ctlHdnLabTechCode, ctlHdnOutletCode, ctlHdnRequiredAction, ctlHdnUserCode, ctlHdnTestGroup, ctlHdnTestCode As HtmlInputHidden
            Dim ctlDivHospitalClinic As HtmlGenericControl
            Dim ctlHdntestname, ctlHdnExistingSerial, ctlHidRights, ctlHdnMicType, ctlHdnMicrobiologyParameterType, ctlHidCancelStatus, ctlHidOrgIsoMandatory, ctlHdnRsltCompltd, ctlHdnHospitalCode As HtmlInputHidden
            Dim ctlDivSampleno, ctlDivAge As HtmlGenericControl
            Dim ctlHdnDayAge, ctlHdnMothAge As HtmlInputHidden
            Dim ctlBtnRetrive As HtmlInputButton
            Dim ctlHdnYearAge As HtmlInputHidden
            Dim ctlDivDepartment, ctlDivLocationType, ctlDivLocationName, ctlDivUnitName, ctlDivWorklistno As HtmlGenericControl
            Dim ctlLBLtest As Label
            Dim ctlTxtLabNo, ctlTxtDateTimeOfReceipt, ctlTxtDateOfReceipt As HtmlInputText
            Dim ctlDivBillNo As HtmlGenericControl
            Dim ctlTxtSpecimen As HtmlInputText
            Dim ctlHdnTXTspecimen, ctlHdnVALspecimen As HtmlInputHidden
            Dim ctlTxtFluidType As HtmlInputText
            Dim ctlHdntxtFluidType, ctlHdnVALFluidType As HtmlInputHidden
            Dim ctlTxtSampleVolume, ctlTxtAnatomicalSite As HtmlInputText
            Dim ctlHdntxtAnatomicalSite, ctlHdnVALAnatomicalSite, ctlHdnBillBookNo As HtmlInputHidden
            Dim ctlTxtInvestigation As HtmlInputText
            Dim ctlHdnTXTinvestigation, ctlHdnVALinvestigation As HtmlInputHidden
            Dim ctlTxtSmearORDeposit As HtmlInputText
            Dim ctlHdnTXTsmearORdeposit, ctlHdnVALsmearORdeposit As HtmlInputHidden
            Dim ctlTxtReportDateTime, ctlTxtCulture As HtmlInputText
            Dim ctlHdnTXTculture, ctlHdnVALculture, ctlHdnBillNo As HtmlInputHidden
            Dim ctlTxtIsolation As HtmlInputText
            Dim ctlHdnTXTIsolation, ctlHdnVALIsolation As HtmlInputHidden
            Dim ctlTxtOrganismGroup1 As HtmlInputText
            Dim ctlHdnTXTorganismGroup1, ctlHdnVALorganismGroup1 As HtmlInputHidden
            Dim ctlTxtOrganismName1 As HtmlInputText
            Dim ctlHdnTXTorganismName1, ctlHdnVALorganismName1 As HtmlInputHidden
            Dim ctlTxtGrowthColonyMl1 As HtmlInputText
            Dim ctlDivPtId As HtmlGenericControl
            Dim ctlHdnTXTgrowthColonyMl1, ctlHdnVALgrowthColonyMl1 As HtmlInputHidden
            Dim ctlTxtOrganismRemarks1 As HtmlInputText
            Dim ctlHdnTXTorganismRemarks1, ctlHdnVALorganismRemarks1 As HtmlInputHidden
            Dim ctlTxtOrganismGroup2 As HtmlInputText
            Dim ctlHdnTXTorganismGroup2, ctlHdnVALorganismGroup2 As HtmlInputHidden
            Dim ctlTxtOrganismName2 As HtmlInputText
            Dim ctlHdnTXTorganismName2, ctlHdnPatientNo, ctlHdnVALorganismName2 As HtmlInputHidden
            Dim ctlTxtGrowthColonyMl2 As HtmlInputText
            Dim ctlHdnTXTgrowthColonyMl2, ctlHdnVALgrowthColonyMl2 As HtmlInputHidden
            Dim ctlTxtOrganismRemarks2 As HtmlInputText
            Dim ctlHdnTXTorganismRemarks2, ctlHdnVALorganismRemarks2 As HtmlInputHidden
            Dim ctlTxtOrganismGroup3 As HtmlInputText
            Dim ctlHdnTXTorganismGroup3, ctlHdnVALorganismGroup3 As HtmlInputHidden
            Dim ctlDivPtName As HtmlGenericControl
            Dim ctlTxtOrganismName3 As HtmlInputText
            Dim ctlHdnTXTorganismName3, ctlHdnVALorganismName3 As HtmlInputHidden
            Dim ctlTxtGrowthColonyMl3 As HtmlInputText
            Dim ctlHdnTXTgrowthColonyMl3, ctlHdnVALgrowthColonyMl3 As HtmlInputHidden
            Dim ctlTxtOrganismRemarks3 As HtmlInputText
            Dim ctlHdnTXTorganismRemarks3, ctlHdnVALorganismRemarks3 As HtmlInputHidden
            Dim ctlTxtOrganismGroup4 As HtmlInputText
            Dim ctlDivLgnd As HtmlGenericControl
            Dim ctlHdnTXTorganismGroup4, ctlHdnVALorganismGroup4 As HtmlInputHidden
            Dim ctlTxtOrganismName4 As HtmlInputText
            Dim ctlHdnTXTorganismName4, ctlHdnVALorganismName4 As HtmlInputHidden
            Dim ctlTxtGrowthColonyMl4 As HtmlInputText
            Dim ctlHdnTXTgrowthColonyMl4, ctlHdnVALgrowthColonyMl4 As HtmlInputHidden
            Dim ctlTxtOrganismRemarks4 As HtmlInputText
            Dim ctlHdnTXTorganismRemarks4 As HtmlInputHidden
            ' Casting the container to IParserAccessor gives access to AddParsedSubObject, which
            ' appends each object to the container's child collection. Children render in the
            ' order they are added, so the sequence of calls below is the sequence of the markup.
            Dim parser As IParserAccessor = __ctrl
            ' Emits a markup block read from the page resource starting at offset 169325 and
            ' spanning 297 characters; True marks it as ASCII-only text. The blocks are laid end
            ' to end: 169325 + 297 = 169622, which is exactly where the next block begins.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(169325, 297, True))
            ' The checkbox list is the first server control in the container, so any markup placed
            ' before it must come from the preceding resource block.
            ctlChkListGrossTemplates = __BuildControlchkListGrossTemplates()
            parser.AddParsedSubObject(ctlChkListGrossTemplates)
            ' Continues the resource run at 169622 for 369 characters, ending at 169991, the start
            ' offset of the block after the retrieve button. If one block's length changes without
            ' shifting every later offset, adjacent blocks would overlap or skip text.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(169622, 369, True))
            ctlBtnRetrive = __BuildControlbtnRetrive()
            parser.AddParsedSubObject(ctlBtnRetrive)
            ' A 994-character block, the third largest in the header area, taking the offset from
            ' 169991 to 170985 before the bill number control.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(169991, 994, True))
            ctlDivBillNo = __BuildControlDivBillNo()
            parser.AddParsedSubObject(ctlDivBillNo)
            ' Inline literals like this one carry only a line break and indentation between two
            ' controls, so they change the whitespace of the output but not the layout of the
            ' table.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ' The bill book number and bill number hidden inputs are placed directly after the
            ' visible bill number element and inside the same table cell, closed by the literal
            ' that follows.
            ctlHdnBillBookNo = __BuildControlhdnBillBookNo()
            parser.AddParsedSubObject(ctlHdnBillBookNo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnBillNo = __BuildControlhdnBillNo()
            parser.AddParsedSubObject(ctlHdnBillNo)
            ' Closes the bill cell and opens the next one with a caption div reading Patient#, so
            ' the patient id element and its hidden input fall beneath that caption.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                <div class=""bedshift_popup_txt1"">" & vbCrLf & "                                    Patient#</div>" & vbCrLf & "                                "))
            ctlDivPtId = __BuildControlDivPtId()
            parser.AddParsedSubObject(ctlDivPtId)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnPatientNo = __BuildControlhdnPatientNo()
            parser.AddParsedSubObject(ctlHdnPatientNo)
            ' Same cell pattern as the patient number: the previous cell is closed, a new cell
            ' opens, and a caption div is written before the value element is added.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                <div class=""bedshift_popup_txt1"">" & vbCrLf & "                                    Patient Name</div>" & vbCrLf & "                                "))
            ctlDivPtName = __BuildControlDivPtName()
            parser.AddParsedSubObject(ctlDivPtName)
            ' Opens a cell with no caption, so the legend element that follows stands alone in its
            ' column.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
            ctlDivLgnd = __BuildControldivLgnd()
            parser.AddParsedSubObject(ctlDivLgnd)
            ' The resource block here ends at 170985 + 281 = 171266 and must provide whatever
            ' opens the row and cell containing the doctor element, since the inline literals
            ' nearby only close and open single cells.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(170985, 281, True))
            ctlDivDoctor = __BuildControlDivDoctor()
            parser.AddParsedSubObject(ctlDivDoctor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnDoctorCode = __BuildControlhdnDoctorCode()
            parser.AddParsedSubObject(ctlHdnDoctorCode)
            ' Gender caption precedes the sex display element and its matching hidden input,
            ' keeping the visible value and its hidden counterpart in one cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                <div class=""bedshift_popup_txt1"">" & vbCrLf & "                                    Gender</div>" & vbCrLf & "                                "))
            ctlDivSex = __BuildControlDivSex()
            parser.AddParsedSubObject(ctlDivSex)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnSex = __BuildControlhdnSex()
            parser.AddParsedSubObject(ctlHdnSex)
            ' Caption for the billed hospital or clinic, followed by its display element and the
            ' hospital code hidden input in the same cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                <div class=""bedshift_popup_txt1"">" & vbCrLf & "                                    Billed Hospital/Clinic</div>" & vbCrLf & "                                "))
            ctlDivHospitalClinic = __BuildControlDivHospitalClinic()
            parser.AddParsedSubObject(ctlDivHospitalClinic)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnHospitalCode = __BuildControlhdnHospitalCode()
            parser.AddParsedSubObject(ctlHdnHospitalCode)
            ' Resource block from 171266 for 385 characters, ending at 171651, sitting between the
            ' hospital cell and the sample number element.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(171266, 385, True))
            ctlDivSampleno = __BuildControlDivSampleno()
            parser.AddParsedSubObject(ctlDivSampleno)
            ' Closes the sample number cell and opens the Age cell; the three age hidden inputs
            ' that follow share this cell with the visible age element.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                <div class=""bedshift_popup_txt1"">" & vbCrLf & "                                    Age</div>" & vbCrLf & "                                "))
            ctlDivAge = __BuildControlDivAge()
            parser.AddParsedSubObject(ctlDivAge)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ' Day, month and year values are each held in their own hidden input, added in that
            ' order, after the single visible age element.
            ctlHdnDayAge = __BuildControlhdnDayAge()
            parser.AddParsedSubObject(ctlHdnDayAge)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnMothAge = __BuildControlhdnMothAge()
            parser.AddParsedSubObject(ctlHdnMothAge)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlHdnYearAge = __BuildControlhdnYearAge()
            parser.AddParsedSubObject(ctlHdnYearAge)
            ' The next four resource blocks alternate with single display elements: 171651 + 258 =
            ' 171909, 171909 + 420 = 172329, 172329 + 285 = 172614 and 172614 + 258 = 172872, each
            ' length leading exactly to the next offset.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(171651, 258, True))
            ctlDivDepartment = __BuildControlDivDepartment()
            parser.AddParsedSubObject(ctlDivDepartment)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(171909, 420, True))
            ctlDivLocationType = __BuildControlDivLocationType()
            parser.AddParsedSubObject(ctlDivLocationType)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(172329, 285, True))
            ctlDivLocationName = __BuildControlDivLocationName()
            parser.AddParsedSubObject(ctlDivLocationName)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(172614, 258, True))
            ctlDivUnitName = __BuildControlDivUnitName()
            parser.AddParsedSubObject(ctlDivUnitName)
            ' Only whitespace separates the unit name and worklist number elements, so both render
            ' in the same cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            ctlDivWorklistno = __BuildControlDivWorklistno()
            parser.AddParsedSubObject(ctlDivWorklistno)
            ' A 952-character block from 172872 to 173824 that precedes the test label, the last
            ' element of the header section before the receipt fields.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(172872, 952, True))
            ctlLBLtest = __BuildControlLBLtest()
            parser.AddParsedSubObject(ctlLBLtest)
            ' The largest block in this area, 1035 characters from 173824 to 174859, written
            ' before the lab number input.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(173824, 1035, True))
            ctlTxtLabNo = __BuildControltxtLabNo()
            parser.AddParsedSubObject(ctlTxtLabNo)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(174859, 462, True))
            ' Two receipt inputs follow: the date-and-time input closes its cell, and an inline
            ' literal opens a cell styled at 37% width for the date-only input.
            ctlTxtDateTimeOfReceipt = __BuildControltxtDateTimeOfReceipt()
            parser.AddParsedSubObject(ctlTxtDateTimeOfReceipt)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""width: 37%;"">" & vbCrLf & "                                                "))
            ctlTxtDateOfReceipt = __BuildControltxtDateOfReceipt()
            parser.AddParsedSubObject(ctlTxtDateOfReceipt)
            ' An 872-character block, 175321 to 176193, that opens the specimen section.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(175321, 872, True))
            ' Specimen uses the same triple found throughout this section: a visible text input
            ' followed by a hidden input named for text and one named for value. Fluid type,
            ' anatomical site, investigation, smear or deposit, culture and isolation repeat this
            ' pattern.
            ctlTxtSpecimen = __BuildControltxtSpecimen()
            parser.AddParsedSubObject(ctlTxtSpecimen)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnTXTspecimen = __BuildControlhdnTXTspecimen()
            parser.AddParsedSubObject(ctlHdnTXTspecimen)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnVALspecimen = __BuildControlhdnVALspecimen()
            parser.AddParsedSubObject(ctlHdnVALspecimen)
            ' 176193 + 445 = 176638, the start of the block after the fluid type triple.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(176193, 445, True))
            ctlTxtFluidType = __BuildControltxtFluidType()
            parser.AddParsedSubObject(ctlTxtFluidType)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdntxtFluidType = __BuildControlhdntxtFluidType()
            parser.AddParsedSubObject(ctlHdntxtFluidType)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnVALFluidType = __BuildControlhdnVALFluidType()
            parser.AddParsedSubObject(ctlHdnVALFluidType)
            ' Sample volume is a single text input with no hidden pair, between a 982-character
            ' block (176638 to 177620) and a 416-character one (177620 to 178036).
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(176638, 982, True))
            ctlTxtSampleVolume = __BuildControltxtSampleVolume()
            parser.AddParsedSubObject(ctlTxtSampleVolume)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(177620, 416, True))
            ctlTxtAnatomicalSite = __BuildControltxtAnatomicalSite()
            parser.AddParsedSubObject(ctlTxtAnatomicalSite)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdntxtAnatomicalSite = __BuildControlhdntxtAnatomicalSite()
            parser.AddParsedSubObject(ctlHdntxtAnatomicalSite)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnVALAnatomicalSite = __BuildControlhdnVALAnatomicalSite()
            parser.AddParsedSubObject(ctlHdnVALAnatomicalSite)
            ' 178036 + 433 = 178469. After this block the investigation and smear-or-deposit
            ' triples follow with only whitespace literals between them, so both sit in the same
            ' cell.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(178036, 433, True))
            ctlTxtInvestigation = __BuildControltxtInvestigation()
            parser.AddParsedSubObject(ctlTxtInvestigation)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnTXTinvestigation = __BuildControlhdnTXTinvestigation()
            parser.AddParsedSubObject(ctlHdnTXTinvestigation)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnVALinvestigation = __BuildControlhdnVALinvestigation()
            parser.AddParsedSubObject(ctlHdnVALinvestigation)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlTxtSmearORDeposit = __BuildControltxtSmearORDeposit()
            parser.AddParsedSubObject(ctlTxtSmearORDeposit)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnTXTsmearORdeposit = __BuildControlhdnTXTsmearORdeposit()
            parser.AddParsedSubObject(ctlHdnTXTsmearORdeposit)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnVALsmearORdeposit = __BuildControlhdnVALsmearORdeposit()
            parser.AddParsedSubObject(ctlHdnVALsmearORdeposit)
            ' A 1288-character block, 178469 to 179757, before the report date-time input, which
            ' like sample volume has no hidden pair.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(178469, 1288, True))
            ctlTxtReportDateTime = __BuildControltxtReportDateTime()
            parser.AddParsedSubObject(ctlTxtReportDateTime)
            ' 179757 + 971 = 180728, where the block before the isolation triple begins, after the
            ' culture triple.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(179757, 971, True))
            ctlTxtCulture = __BuildControltxtCulture()
            parser.AddParsedSubObject(ctlTxtCulture)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnTXTculture = __BuildControlhdnTXTculture()
            parser.AddParsedSubObject(ctlHdnTXTculture)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnVALculture = __BuildControlhdnVALculture()
            parser.AddParsedSubObject(ctlHdnVALculture)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(180728, 426, True))
            ctlTxtIsolation = __BuildControltxtIsolation()
            parser.AddParsedSubObject(ctlTxtIsolation)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnTXTIsolation = __BuildControlhdnTXTIsolation()
            parser.AddParsedSubObject(ctlHdnTXTIsolation)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ctlHdnVALIsolation = __BuildControlhdnVALIsolation()
            parser.AddParsedSubObject(ctlHdnVALIsolation)
            ' The largest block in the container, 1433 characters from 181154 to 182587, which
            ' comes before the first organism row.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(181154, 1433, True))
            ' Organism row 1 has four columns (group, name, growth colony, remarks), each a
            ' visible input plus text and value hidden inputs. Rows 2 to 4 repeat the same twelve
            ' controls with their index suffix changed.
            ctlTxtOrganismGroup1 = __BuildControltxtOrganismGroup1()
            parser.AddParsedSubObject(ctlTxtOrganismGroup1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismGroup1 = __BuildControlhdnTXTorganismGroup1()
            parser.AddParsedSubObject(ctlHdnTXTorganismGroup1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismGroup1 = __BuildControlhdnVALorganismGroup1()
            parser.AddParsedSubObject(ctlHdnVALorganismGroup1)
            ' Closes the group column and opens the name column with an empty style attribute; the
            ' same literal separates name from remarks in every organism row.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style="""">" & vbCrLf & "                                    "))
            ctlTxtOrganismName1 = __BuildControltxtOrganismName1()
            parser.AddParsedSubObject(ctlTxtOrganismName1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismName1 = __BuildControlhdnTXTorganismName1()
            parser.AddParsedSubObject(ctlHdnTXTorganismName1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismName1 = __BuildControlhdnVALorganismName1()
            parser.AddParsedSubObject(ctlHdnVALorganismName1)
            ' A 267-character block between the name and growth columns. Every row uses this
            ' length at this position: 182587, 183391, 184195 and 184999, each followed by 267
            ' characters.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(182587, 267, True))
            ctlTxtGrowthColonyMl1 = __BuildControltxtGrowthColonyMl1()
            parser.AddParsedSubObject(ctlTxtGrowthColonyMl1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTgrowthColonyMl1 = __BuildControlhdnTXTgrowthColonyMl1()
            parser.AddParsedSubObject(ctlHdnTXTgrowthColonyMl1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALgrowthColonyMl1 = __BuildControlhdnVALgrowthColonyMl1()
            parser.AddParsedSubObject(ctlHdnVALgrowthColonyMl1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style="""">" & vbCrLf & "                                    "))
            ctlTxtOrganismRemarks1 = __BuildControltxtOrganismRemarks1()
            parser.AddParsedSubObject(ctlTxtOrganismRemarks1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismRemarks1 = __BuildControlhdnTXTorganismRemarks1()
            parser.AddParsedSubObject(ctlHdnTXTorganismRemarks1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismRemarks1 = __BuildControlhdnVALorganismRemarks1()
            parser.AddParsedSubObject(ctlHdnVALorganismRemarks1)
            ' A 537-character block separating row 1 from row 2, from 182854 to 183391. Rows 2 to
            ' 3 and 3 to 4 use the same length, at 183658 and 184462.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(182854, 537, True))
            ctlTxtOrganismGroup2 = __BuildControltxtOrganismGroup2()
            parser.AddParsedSubObject(ctlTxtOrganismGroup2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismGroup2 = __BuildControlhdnTXTorganismGroup2()
            parser.AddParsedSubObject(ctlHdnTXTorganismGroup2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismGroup2 = __BuildControlhdnVALorganismGroup2()
            parser.AddParsedSubObject(ctlHdnVALorganismGroup2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style="""">" & vbCrLf & "                                    "))
            ctlTxtOrganismName2 = __BuildControltxtOrganismName2()
            parser.AddParsedSubObject(ctlTxtOrganismName2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismName2 = __BuildControlhdnTXTorganismName2()
            parser.AddParsedSubObject(ctlHdnTXTorganismName2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismName2 = __BuildControlhdnVALorganismName2()
            parser.AddParsedSubObject(ctlHdnVALorganismName2)
            ' Row 2 mirrors row 1: 183391 + 267 = 183658, the start of the block that ends this
            ' row.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(183391, 267, True))
            ctlTxtGrowthColonyMl2 = __BuildControltxtGrowthColonyMl2()
            parser.AddParsedSubObject(ctlTxtGrowthColonyMl2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTgrowthColonyMl2 = __BuildControlhdnTXTgrowthColonyMl2()
            parser.AddParsedSubObject(ctlHdnTXTgrowthColonyMl2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALgrowthColonyMl2 = __BuildControlhdnVALgrowthColonyMl2()
            parser.AddParsedSubObject(ctlHdnVALgrowthColonyMl2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style="""">" & vbCrLf & "                                    "))
            ctlTxtOrganismRemarks2 = __BuildControltxtOrganismRemarks2()
            parser.AddParsedSubObject(ctlTxtOrganismRemarks2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismRemarks2 = __BuildControlhdnTXTorganismRemarks2()
            parser.AddParsedSubObject(ctlHdnTXTorganismRemarks2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismRemarks2 = __BuildControlhdnVALorganismRemarks2()
            parser.AddParsedSubObject(ctlHdnVALorganismRemarks2)
            ' Starts row 3; 183658 + 537 = 184195, where its name-to-growth block begins.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(183658, 537, True))
            ctlTxtOrganismGroup3 = __BuildControltxtOrganismGroup3()
            parser.AddParsedSubObject(ctlTxtOrganismGroup3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismGroup3 = __BuildControlhdnTXTorganismGroup3()
            parser.AddParsedSubObject(ctlHdnTXTorganismGroup3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismGroup3 = __BuildControlhdnVALorganismGroup3()
            parser.AddParsedSubObject(ctlHdnVALorganismGroup3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style="""">" & vbCrLf & "                                    "))
            ctlTxtOrganismName3 = __BuildControltxtOrganismName3()
            parser.AddParsedSubObject(ctlTxtOrganismName3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismName3 = __BuildControlhdnTXTorganismName3()
            parser.AddParsedSubObject(ctlHdnTXTorganismName3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismName3 = __BuildControlhdnVALorganismName3()
            parser.AddParsedSubObject(ctlHdnVALorganismName3)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(184195, 267, True))
            ctlTxtGrowthColonyMl3 = __BuildControltxtGrowthColonyMl3()
            parser.AddParsedSubObject(ctlTxtGrowthColonyMl3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTgrowthColonyMl3 = __BuildControlhdnTXTgrowthColonyMl3()
            parser.AddParsedSubObject(ctlHdnTXTgrowthColonyMl3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALgrowthColonyMl3 = __BuildControlhdnVALgrowthColonyMl3()
            parser.AddParsedSubObject(ctlHdnVALgrowthColonyMl3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style="""">" & vbCrLf & "                                    "))
            ctlTxtOrganismRemarks3 = __BuildControltxtOrganismRemarks3()
            parser.AddParsedSubObject(ctlTxtOrganismRemarks3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismRemarks3 = __BuildControlhdnTXTorganismRemarks3()
            parser.AddParsedSubObject(ctlHdnTXTorganismRemarks3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismRemarks3 = __BuildControlhdnVALorganismRemarks3()
            parser.AddParsedSubObject(ctlHdnVALorganismRemarks3)
            ' Starts row 4, the last organism row; 184462 + 537 = 184999.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(184462, 537, True))
            ctlTxtOrganismGroup4 = __BuildControltxtOrganismGroup4()
            parser.AddParsedSubObject(ctlTxtOrganismGroup4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismGroup4 = __BuildControlhdnTXTorganismGroup4()
            parser.AddParsedSubObject(ctlHdnTXTorganismGroup4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismGroup4 = __BuildControlhdnVALorganismGroup4()
            parser.AddParsedSubObject(ctlHdnVALorganismGroup4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style="""">" & vbCrLf & "                                    "))
            ctlTxtOrganismName4 = __BuildControltxtOrganismName4()
            parser.AddParsedSubObject(ctlTxtOrganismName4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismName4 = __BuildControlhdnTXTorganismName4()
            parser.AddParsedSubObject(ctlHdnTXTorganismName4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALorganismName4 = __BuildControlhdnVALorganismName4()
            parser.AddParsedSubObject(ctlHdnVALorganismName4)
            ' 184999 + 267 = 185266, the start of the block that follows row 4.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(184999, 267, True))
            ctlTxtGrowthColonyMl4 = __BuildControltxtGrowthColonyMl4()
            parser.AddParsedSubObject(ctlTxtGrowthColonyMl4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTgrowthColonyMl4 = __BuildControlhdnTXTgrowthColonyMl4()
            parser.AddParsedSubObject(ctlHdnTXTgrowthColonyMl4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnVALgrowthColonyMl4 = __BuildControlhdnVALgrowthColonyMl4()
            parser.AddParsedSubObject(ctlHdnVALgrowthColonyMl4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style="""">" & vbCrLf & "                                    "))
            ctlTxtOrganismRemarks4 = __BuildControltxtOrganismRemarks4()
            parser.AddParsedSubObject(ctlTxtOrganismRemarks4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ctlHdnTXTorganismRemarks4 = __BuildControlhdnTXTorganismRemarks4()
            parser.AddParsedSubObject(ctlHdnTXTorganismRemarks4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            ' The final hidden input of row 4 closes the organism grid; together the four rows add
            ' forty-eight controls, twelve per row.
            ctlHdnVALorganismRemarks4 = __BuildControlhdnVALorganismRemarks4()
            parser.AddParsedSubObject(ctlHdnVALorganismRemarks4)
            ' 185266 + 439 = 185705, the start of the block that follows the method panel.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(185266, 439, True))
            ' The method panel is a WebControls Panel, which renders as a div around whatever
            ' children its builder gives it.
            ctlPNLmicMethod = __BuildControlPNLmicMethod()
            parser.AddParsedSubObject(ctlPNLmicMethod)
            ' 185705 + 468 = 186173. This block leads into the list of four organism tab elements.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(185705, 468, True))
            ' Four tab elements, one per organism row, are added with whitespace between them so
            ' they render next to each other in the same list.
            ctlTabOrg1 = __BuildControltabOrg1()
            parser.AddParsedSubObject(ctlTabOrg1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlTabOrg2 = __BuildControltabOrg2()
            parser.AddParsedSubObject(ctlTabOrg2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlTabOrg3 = __BuildControltabOrg3()
            parser.AddParsedSubObject(ctlTabOrg3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlTabOrg4 = __BuildControltabOrg4()
            parser.AddParsedSubObject(ctlTabOrg4)
            ' Opens one more list item after the four tabs to hold the antibiotic search input, so
            ' the search box renders inside the tab strip.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <li>" & vbCrLf & "                            "))
            ctlTxtSrchAntibiotic = __BuildControltxtSrchAntibiotic()
            parser.AddParsedSubObject(ctlTxtSrchAntibiotic)
            ' 186173 + 293 = 186466. This block comes before the four tab body divs that follow.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(186173, 293, True))
            ' The four tab body divs match the four tab headers by index; they are added
            ' consecutively, so they are siblings in the output.
            ctlDivTab1 = __BuildControldivTab1()
            parser.AddParsedSubObject(ctlDivTab1)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            ctlDivTab2 = __BuildControldivTab2()
            parser.AddParsedSubObject(ctlDivTab2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            ctlDivTab3 = __BuildControldivTab3()
            parser.AddParsedSubObject(ctlDivTab3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            ctlDivTab4 = __BuildControldivTab4()
            parser.AddParsedSubObject(ctlDivTab4)
            ' 186466 + 597 = 187063. This block opens the stain and microscopy area.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(186466, 597, True))
            ' Eight HtmlSelect controls follow, each preceded by a block of 372 to 381 characters
            ' that runs from 187063 to 189696 without gaps.
            ctlCmbFluorescent = __BuildControlcmbFluorescent()
            parser.AddParsedSubObject(ctlCmbFluorescent)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(187063, 378, True))
            ctlCmbSpecialstain = __BuildControlcmbSpecialstain()
            parser.AddParsedSubObject(ctlCmbSpecialstain)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(187441, 375, True))
            ctlCmbMicroscopy = __BuildControlcmbMicroscopy()
            parser.AddParsedSubObject(ctlCmbMicroscopy)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(187816, 374, True))
            ctlCmbPusCells = __BuildControlcmbPusCells()
            parser.AddParsedSubObject(ctlCmbPusCells)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(188190, 381, True))
            ctlCmbEpithelialCells = __BuildControlcmbEpithelialCells()
            parser.AddParsedSubObject(ctlCmbEpithelialCells)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(188571, 375, True))
            ctlCmbGramStain = __BuildControlcmbGramStain()
            parser.AddParsedSubObject(ctlCmbGramStain)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(188946, 378, True))
            ctlCmbZiehlNeelsen = __BuildControlcmbZiehlNeelsen()
            parser.AddParsedSubObject(ctlCmbZiehlNeelsen)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(189324, 372, True))
            ctlCmbGrading = __BuildControlcmbGrading()
            parser.AddParsedSubObject(ctlCmbGrading)
            ' 189696 + 788 = 190484, after which the common remarks text area is added.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(189696, 788, True))
            ctlTxtCommonRemarks = __BuildControltxtCommonRemarks()
            parser.AddParsedSubObject(ctlTxtCommonRemarks)
            ' Closes the remarks cell and opens a two-column bold cell for the panel that follows.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td colspan=""2"" style=""font-weight: bold;"">" & vbCrLf & "                                "))
            ctlPNLdoneBy = __BuildControlPNLdoneBy()
            parser.AddParsedSubObject(ctlPNLdoneBy)
            ' 190484 + 391 = 190875, the start of the block before the common comment text area.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(190484, 391, True))
            ctlTxtCommonComment = __BuildControltxtCommonComment()
            parser.AddParsedSubObject(ctlTxtCommonComment)
            ' A 1297-character block, 190875 to 192172, which opens the result status area holding
            ' the approve, provisional and hide checkboxes.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(190875, 1297, True))
            ctlChkApproveResult = __BuildControlchkApproveResult()
            parser.AddParsedSubObject(ctlChkApproveResult)
            ' The label's for attribute points at the id chkApproveResult, so clicking the text
            ' toggles the box only while the checkbox renders with that exact client id. The
            ' provisional and hide labels below rely on the same match.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <label style=""font-weight: bold; cursor: pointer;"" for=""chkApproveResult"">" & vbCrLf & "                            Approve Result</label>" & vbCrLf & "                        "))
            ctlChkProvisionalResult = __BuildControlchkProvisionalResult()
            parser.AddParsedSubObject(ctlChkProvisionalResult)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <label style=""font-weight: bold; cursor: pointer;"" for=""chkProvisionalResult"">" & vbCrLf & "                            Provisional Result</label>" & vbCrLf & "                        "))
            ctlChkHideResult = __BuildControlchkHideResult()
            parser.AddParsedSubObject(ctlChkHideResult)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <label style=""font-weight: bold; cursor: pointer;"" for=""chkHideResult"">" & vbCrLf & "                            Hide Result</label>" & vbCrLf & "                        "))
            ' The result-completed span sits after the three labelled checkboxes and before the
            ' cancel-other-tests checkbox, which has no label literal of its own in this method.
            ctlSpnResultCompletd = __BuildControlspnResultCompletd()
            parser.AddParsedSubObject(ctlSpnResultCompletd)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlChkCancelOtherTests = __BuildControlchkCancelOtherTests()
            parser.AddParsedSubObject(ctlChkCancelOtherTests)
            ' The last resource block, 1098 characters starting at 192172 and ending at 193270.
            ' Every later piece of markup is inline.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(192172, 1098, True))
            ' Five HtmlInputButton controls follow with whitespace between them, so they render on
            ' one line in this order: view previous result, close, retrieve old data, antibiotic
            ' search, list antibiotics.
            ctlBtnViewpreResult = __BuildControlbtnViewpreResult()
            parser.AddParsedSubObject(ctlBtnViewpreResult)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlBtnclose = __BuildControlbtnclose()
            parser.AddParsedSubObject(ctlBtnclose)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlBTNretriveOldData = __BuildControlBTNretriveOldData()
            parser.AddParsedSubObject(ctlBTNretriveOldData)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlBtnAntibioticSearch = __BuildControlbtnAntibioticSearch()
            parser.AddParsedSubObject(ctlBtnAntibioticSearch)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlBtnListAntibiotics = __BuildControlbtnListAntibiotics()
            parser.AddParsedSubObject(ctlBtnListAntibiotics)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ' From here to the end, only hidden inputs are added. They post back with the form but
            ' take no space on the page, so their order affects only the markup order.
            ctlHdnCurrentTab = __BuildControlhdnCurrentTab()
            parser.AddParsedSubObject(ctlHdnCurrentTab)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnLabTechName = __BuildControlhdnLabTechName()
            parser.AddParsedSubObject(ctlHdnLabTechName)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnLabTechCode = __BuildControlhdnLabTechCode()
            parser.AddParsedSubObject(ctlHdnLabTechCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnOutletCode = __BuildControlhdnOutletCode()
            parser.AddParsedSubObject(ctlHdnOutletCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ' The required action hidden input is added in the middle of the hidden block, between
            ' the outlet code and the user code.
            ctlHdnRequiredAction = __BuildControlhdnRequiredAction()
            parser.AddParsedSubObject(ctlHdnRequiredAction)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnUserCode = __BuildControlhdnUserCode()
            parser.AddParsedSubObject(ctlHdnUserCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnTestGroup = __BuildControlhdnTestGroup()
            parser.AddParsedSubObject(ctlHdnTestGroup)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnTestCode = __BuildControlhdnTestCode()
            parser.AddParsedSubObject(ctlHdnTestCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ' The test name hidden input follows the test group and test code inputs, and comes
            ' before the existing serial input.
            ctlHdntestname = __BuildControlhdntestname()
            parser.AddParsedSubObject(ctlHdntestname)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnExistingSerial = __BuildControlhdnExistingSerial()
            parser.AddParsedSubObject(ctlHdnExistingSerial)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHidRights = __BuildControlhidRights()
            parser.AddParsedSubObject(ctlHidRights)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnMicType = __BuildControlhdnMicType()
            parser.AddParsedSubObject(ctlHdnMicType)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnMicrobiologyParameterType = __BuildControlhdnMicrobiologyParameterType()
            parser.AddParsedSubObject(ctlHdnMicrobiologyParameterType)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ' The cancel status, organism isolation mandatory and result completed hidden inputs
            ' are the last three controls, in that order.
            ctlHidCancelStatus = __BuildControlhidCancelStatus()
            parser.AddParsedSubObject(ctlHidCancelStatus)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHidOrgIsoMandatory = __BuildControlhidOrgIsoMandatory()
            parser.AddParsedSubObject(ctlHidOrgIsoMandatory)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            ctlHdnRsltCompltd = __BuildControlhdnRsltCompltd()
            parser.AddParsedSubObject(ctlHdnRsltCompltd)
            ' Closes one div opened in markup and two opened earlier, in resource blocks, which is
            ' why this literal ends with three closing tags. Adding or removing a div in any
            ' earlier block would unbalance this count.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub
    End Class
End Namespace
