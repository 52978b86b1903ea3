Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace ASP
Partial Public Class labresult_type7resultmicrobiology_aspx
    Inherits Global.LabResult_Type7ResultMicrobiology

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbMetallobetalactamase() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        ' The page field is set to the new control before anything else is configured, so other
        ' members of the page can reach this select directly rather than searching divTab1's child
        ' list.
        Me.cmbMetallobetalactamase = __ctrl
        ' The style goes through IAttributeAccessor, so it is kept as a plain attribute and
        ' renders verbatim as width 97%. Every select in this file gets the same value, so
        ' changing the column width means editing each builder.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ' IDs must differ within the naming container. The unsuffixed name is the first tab's
        ' copy, and the copies in divTab2, divTab3 and divTab4 end in 1, 2 and 3.
        __ctrl.ID = "cmbMetallobetalactamase"
        Return __ctrl
    End Function

    ''' <summary>
    ''' divTab1 calls this builder last among its selects. After this control it appends only the
    ''' inline closing literal, so this select ends the first tab's table.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbInducibleClindamycin() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        ' As with every select builder here, the field is assigned first and the ID later. The
        ' field points at the same object that divTab1 adds, so settings made through either path
        ' affect the rendered control.
        Me.cmbInducibleClindamycin = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbInducibleClindamycin"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Assembles the first tab's div by alternating slices of the page's resource text with server
    ''' controls: one PlaceHolder, then nine selects. AddParsedSubObject appends in call order, so
    ''' the order of these lines is the order of the rendered markup. Swapping two lines would move
    ''' a select into another row's HTML.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivTab1() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.divTab1 = __ctrl
        ' Records this page as the template that owns the div. The select builders in this file
        ' leave that property unset, and only the unnumbered selects at the end set it.
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divTab1"
        ' The style attribute is written with an empty value, so the div carries a style entry
        ' that is initially blank.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "")
        Dim __ctrl1 As Global.System.Web.UI.WebControls.PlaceHolder
        ' There are nine select locals, one per control the tab holds, in the order they are
        ' appended below. Each receives the instance its builder also stored in a page field.
        Dim __ctrl2, __ctrl3, __ctrl4, __ctrl5, __ctrl6, __ctrl7, __ctrl8, __ctrl9, __ctrl10 As Global.System.Web.UI.HtmlControls.HtmlSelect
        ' The cast exposes AddParsedSubObject, the same append entry point the page parser uses.
        ' Every child below goes through it, so they all share one ordering.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        ' Each literal is a slice of the page's resource text, given as offset and length, and the
        ' last argument marks the text as ASCII-only. This slice runs from 150086 for 278
        ' characters and ends at 150364, exactly where the next slice begins.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(150086, 278, True))
        ' The PlaceHolder sits between the first two slices. Its own builder stores it in the page
        ' field and fills it before it is appended here.
        __ctrl1 = Me.__BuildControlPLHOrganism1()
        __parser.AddParsedSubObject(__ctrl1)
        ' This is the longest slice in the tab: 150364 + 707 = 151071, which is the offset of the
        ' following slice. The literals of one tab form an unbroken run of resource text, cut only
        ' where controls are inserted.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(150364, 707, True))
        __ctrl2 = Me.__BuildControlcmbBetalactamase()
        __parser.AddParsedSubObject(__ctrl2)
        ' The slices keep chaining: 151071 + 433 = 151504, then 151504 + 449 = 151953. Changing a
        ' length without the next offset would duplicate or drop markup.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(151071, 433, True))
        __ctrl3 = Me.__BuildControlcmbESBL()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(151504, 449, True))
        __ctrl4 = Me.__BuildControlcmbProbableContaminant()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(151953, 432, True))
        __ctrl5 = Me.__BuildControlcmbVRE()
        __parser.AddParsedSubObject(__ctrl5)
        ' 152385 + 442 = 152827, the next offset. The same lengths (433, 449, 432, 442, 434, 451,
        ' 449, 461) repeat in the other three tabs, so the tabs share one markup shape.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(152385, 442, True))
        __ctrl6 = Me.__BuildControlcmbCarbapenemase()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(152827, 434, True))
        __ctrl7 = Me.__BuildControlcmbAMPC()
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(153261, 451, True))
        __ctrl8 = Me.__BuildControlcmbMethicillinResistance()
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(153712, 449, True))
        __ctrl9 = Me.__BuildControlcmbMetallobetalactamase()
        __parser.AddParsedSubObject(__ctrl9)
        ' The last resource slice runs 154161 + 461 = 154622. That is where PLHOrganism2's text
        ' starts, so the resource continues straight from this tab into the next tab's
        ' placeholder.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(154161, 461, True))
        __ctrl10 = Me.__BuildControlcmbInducibleClindamycin()
        __parser.AddParsedSubObject(__ctrl10)
        ' The closing markup is written inline rather than read from the resource. It closes the
        ' cell, row, table and div whose opening tags came from the resource slices above.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & "                        </div>" & vbCrLf & "                    "))
        ' The caller receives the fully populated div and adds it to its own parent. Nothing in
        ' this method adds the div anywhere.
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the organism placeholder that divTab2 places first. Its number runs one ahead of the
    ''' select suffixes in the same tab, which end in 1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlPLHOrganism2() As Global.System.Web.UI.WebControls.PlaceHolder
        Dim __ctrl As Global.System.Web.UI.WebControls.PlaceHolder = New Global.System.Web.UI.WebControls.PlaceHolder()
        Me.PLHOrganism2 = __ctrl
        __ctrl.ID = "PLHOrganism2"
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        ' This is the placeholder's only child, a 365-character slice at 154622. 154622 + 365 =
        ' 154987, the offset divTab2 reads next, so placeholder text and tab text sit back to back
        ' in the resource.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(154622, 365, True))
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the second tab's cmbBetalactamase copy. divTab2 appends it right after its
    ''' 707-character slice at 155265.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbBetalactamase1() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        ' The suffixed field keeps this tab's selection apart from divTab1's cmbBetalactamase.
        ' Code that handles all four tabs has to address four separate fields.
        Me.cmbBetalactamase1 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbBetalactamase1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the second tab's cmbESBL copy, appended after the 433-character slice at 155972.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbESBL1() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbESBL1 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbESBL1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the second tab's cmbProbableContaminant copy, appended after the slice at 156405
    ''' (156405 + 449 = 156854).
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbProbableContaminant1() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbProbableContaminant1 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbProbableContaminant1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the second tab's cmbVRE copy. It follows the 432-character slice at 156854 and ends
    ''' before the slice at 157286.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbVRE1() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbVRE1 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbVRE1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the second tab's cmbCarbapenemase copy, appended after the slice at 157286, whose
    ''' length is 442.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbCarbapenemase1() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbCarbapenemase1 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbCarbapenemase1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the second tab's cmbAMPC copy, appended after the slice at 157728.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbAMPC1() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbAMPC1 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbAMPC1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the second tab's cmbMethicillinResistance copy, appended after the 451-character
    ''' slice at 158162.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbMethicillinResistance1() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbMethicillinResistance1 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbMethicillinResistance1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the second tab's cmbMetallobetalactamase copy. Only the ID suffix and the field it
    ''' sets distinguish it from the first tab's builder.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbMetallobetalactamase1() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbMetallobetalactamase1 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbMetallobetalactamase1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the last select of divTab2. The slice before it, 159062 + 461 = 159523, ends where
    ''' PLHOrganism3's text begins.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbInducibleClindamycin1() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbInducibleClindamycin1 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbInducibleClindamycin1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Same layout as divTab1, shifted by 4901 characters of resource text. The tab's slices total
    ''' 278+707+433+449+432+442+434+451+449+461 = 4536, plus 365 for the placeholder, and 150086 +
    ''' 4901 = 154987.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivTab2() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.divTab2 = __ctrl
        ' Like divTab1, the div records this page as its template control. The selects it contains
        ' do not.
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divTab2"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "")
        Dim __ctrl1 As Global.System.Web.UI.WebControls.PlaceHolder
        Dim __ctrl2, __ctrl3, __ctrl4, __ctrl5, __ctrl6, __ctrl7, __ctrl8, __ctrl9, __ctrl10 As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        ' The first slice is again 278 characters, now at 154987. The stride of 4901 holds for
        ' every offset in this tab, so 150364 + 4901 = 155265 below.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(154987, 278, True))
        ' divTab2 takes PLHOrganism2 and the selects suffixed 1. Mixing up these pairs would put a
        ' placeholder or select into the wrong tab without any error at build time.
        __ctrl1 = Me.__BuildControlPLHOrganism2()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(155265, 707, True))
        __ctrl2 = Me.__BuildControlcmbBetalactamase1()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(155972, 433, True))
        __ctrl3 = Me.__BuildControlcmbESBL1()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(156405, 449, True))
        __ctrl4 = Me.__BuildControlcmbProbableContaminant1()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(156854, 432, True))
        __ctrl5 = Me.__BuildControlcmbVRE1()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(157286, 442, True))
        __ctrl6 = Me.__BuildControlcmbCarbapenemase1()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(157728, 434, True))
        __ctrl7 = Me.__BuildControlcmbAMPC1()
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(158162, 451, True))
        __ctrl8 = Me.__BuildControlcmbMethicillinResistance1()
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(158613, 449, True))
        __ctrl9 = Me.__BuildControlcmbMetallobetalactamase1()
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(159062, 461, True))
        __ctrl10 = Me.__BuildControlcmbInducibleClindamycin1()
        __parser.AddParsedSubObject(__ctrl10)
        ' This closing literal is identical to the one in divTab1. It closes the tags opened by
        ' this tab's resource slices, not by the previous tab's.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & "                        </div>" & vbCrLf & "                    "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the third tab's organism placeholder. Its text is the 365-character slice at 159523,
    ''' and 159523 + 365 = 159888, which is divTab3's first offset.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlPLHOrganism3() As Global.System.Web.UI.WebControls.PlaceHolder
        Dim __ctrl As Global.System.Web.UI.WebControls.PlaceHolder = New Global.System.Web.UI.WebControls.PlaceHolder()
        Me.PLHOrganism3 = __ctrl
        __ctrl.ID = "PLHOrganism3"
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(159523, 365, True))
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the third tab's cmbBetalactamase copy. The suffix is 2 because the unsuffixed set
    ''' belongs to divTab1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbBetalactamase2() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbBetalactamase2 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbBetalactamase2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the third tab's cmbESBL copy, appended after the slice at 160873.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbESBL2() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbESBL2 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbESBL2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the third tab's cmbProbableContaminant copy. Its preceding slice starts at 161306,
    ''' which is 156405 + 4901.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbProbableContaminant2() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbProbableContaminant2 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbProbableContaminant2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the third tab's cmbVRE copy, appended after the slice at 161755.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbVRE2() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbVRE2 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbVRE2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the third tab's cmbCarbapenemase copy, appended after the 442-character slice at
    ''' 162187.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbCarbapenemase2() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbCarbapenemase2 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbCarbapenemase2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the third tab's cmbAMPC copy. Its preceding slice at 162629 is 434 characters long.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbAMPC2() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbAMPC2 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbAMPC2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the third tab's cmbMethicillinResistance copy, appended after the slice at 163063.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbMethicillinResistance2() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbMethicillinResistance2 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbMethicillinResistance2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the third tab's cmbMetallobetalactamase copy, appended after the slice at 163514.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbMetallobetalactamase2() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbMetallobetalactamase2 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbMetallobetalactamase2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the last select of divTab3. The slice before it ends at 163963 + 461 = 164424, where
    ''' PLHOrganism4 begins.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbInducibleClindamycin2() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbInducibleClindamycin2 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbInducibleClindamycin2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the third tab the same way, starting at 154987 + 4901 = 159888. It uses PLHOrganism3
    ''' and the selects suffixed 2.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivTab3() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.divTab3 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divTab3"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "")
        Dim __ctrl1 As Global.System.Web.UI.WebControls.PlaceHolder
        Dim __ctrl2, __ctrl3, __ctrl4, __ctrl5, __ctrl6, __ctrl7, __ctrl8, __ctrl9, __ctrl10 As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        ' The offsets continue the chain: 159888 + 278 = 160166, the next slice.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(159888, 278, True))
        __ctrl1 = Me.__BuildControlPLHOrganism3()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(160166, 707, True))
        __ctrl2 = Me.__BuildControlcmbBetalactamase2()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(160873, 433, True))
        __ctrl3 = Me.__BuildControlcmbESBL2()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(161306, 449, True))
        __ctrl4 = Me.__BuildControlcmbProbableContaminant2()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(161755, 432, True))
        __ctrl5 = Me.__BuildControlcmbVRE2()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(162187, 442, True))
        __ctrl6 = Me.__BuildControlcmbCarbapenemase2()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(162629, 434, True))
        __ctrl7 = Me.__BuildControlcmbAMPC2()
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(163063, 451, True))
        __ctrl8 = Me.__BuildControlcmbMethicillinResistance2()
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(163514, 449, True))
        __ctrl9 = Me.__BuildControlcmbMetallobetalactamase2()
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(163963, 461, True))
        __ctrl10 = Me.__BuildControlcmbInducibleClindamycin2()
        __parser.AddParsedSubObject(__ctrl10)
        ' This inline literal again closes only the structure opened within this tab.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & "                        </div>" & vbCrLf & "                    "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the fourth tab's organism placeholder. Its single slice at 164424 runs to 164424 +
    ''' 365 = 164789, divTab4's first offset.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlPLHOrganism4() As Global.System.Web.UI.WebControls.PlaceHolder
        Dim __ctrl As Global.System.Web.UI.WebControls.PlaceHolder = New Global.System.Web.UI.WebControls.PlaceHolder()
        Me.PLHOrganism4 = __ctrl
        __ctrl.ID = "PLHOrganism4"
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(164424, 365, True))
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the fourth tab's cmbBetalactamase copy. Suffix 3 marks the last of the four copies.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbBetalactamase3() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbBetalactamase3 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbBetalactamase3"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the fourth tab's cmbESBL copy, appended after the slice at 165774.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbESBL3() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbESBL3 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbESBL3"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the fourth tab's cmbProbableContaminant copy, appended after the slice at 166207.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbProbableContaminant3() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbProbableContaminant3 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbProbableContaminant3"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the fourth tab's cmbVRE copy, appended after the 432-character slice at 166656.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbVRE3() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbVRE3 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbVRE3"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the fourth tab's cmbCarbapenemase copy, appended after the slice at 167088.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbCarbapenemase3() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbCarbapenemase3 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbCarbapenemase3"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the fourth tab's cmbAMPC copy, appended after the slice at 167530.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbAMPC3() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbAMPC3 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbAMPC3"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the fourth tab's cmbMethicillinResistance copy, appended after the slice at 167964.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbMethicillinResistance3() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbMethicillinResistance3 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbMethicillinResistance3"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the fourth tab's cmbMetallobetalactamase copy, appended after the slice at 168415.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbMetallobetalactamase3() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbMetallobetalactamase3 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbMetallobetalactamase3"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the last select of the last tab. The final resource slice before it ends at 168864 +
    ''' 461 = 169325.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbInducibleClindamycin3() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbInducibleClindamycin3 = __ctrl
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbInducibleClindamycin3"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the fourth tab from offset 159888 + 4901 = 164789, using PLHOrganism4 and the selects
    ''' suffixed 3. It keeps the same ten-control, ten-slice shape as the other tabs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivTab4() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.divTab4 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divTab4"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "")
        Dim __ctrl1 As Global.System.Web.UI.WebControls.PlaceHolder
        Dim __ctrl2, __ctrl3, __ctrl4, __ctrl5, __ctrl6, __ctrl7, __ctrl8, __ctrl9, __ctrl10 As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        ' Every offset in this tab equals divTab1's offset plus 3 × 4901 = 14703. For example,
        ' 150086 + 14703 = 164789.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(164789, 278, True))
        __ctrl1 = Me.__BuildControlPLHOrganism4()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(165067, 707, True))
        __ctrl2 = Me.__BuildControlcmbBetalactamase3()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(165774, 433, True))
        __ctrl3 = Me.__BuildControlcmbESBL3()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(166207, 449, True))
        __ctrl4 = Me.__BuildControlcmbProbableContaminant3()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(166656, 432, True))
        __ctrl5 = Me.__BuildControlcmbVRE3()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(167088, 442, True))
        __ctrl6 = Me.__BuildControlcmbCarbapenemase3()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(167530, 434, True))
        __ctrl7 = Me.__BuildControlcmbAMPC3()
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(167964, 451, True))
        __ctrl8 = Me.__BuildControlcmbMethicillinResistance3()
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(168415, 449, True))
        __ctrl9 = Me.__BuildControlcmbMetallobetalactamase3()
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(168864, 461, True))
        __ctrl10 = Me.__BuildControlcmbInducibleClindamycin3()
        __parser.AddParsedSubObject(__ctrl10)
        ' This closing literal ends the fourth tab's table and div, like the matching line in each
        ' earlier tab.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & "                        </div>" & vbCrLf & "                    "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' This select differs from the tab selects: it also sets TemplateControl to this page. No
    ''' method in this file appends it to a parent, so placing it is up to its caller.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbFluorescent() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbFluorescent = __ctrl
        ' The template owner is set before the style and ID, matching the order used by the divTab
        ' builders.
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbFluorescent"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Built the same way as cmbFluorescent: the page field, template owner, 97% width and ID are
    ''' set, and the unattached control is returned.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbSpecialstain() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbSpecialstain = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbSpecialstain"
        Return __ctrl
    End Function

    ''' <summary>
    ''' This is the third unsuffixed select that sets TemplateControl. It has a single instance
    ''' because it is not tied to any of the four tabs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlcmbMicroscopy() As Global.System.Web.UI.HtmlControls.HtmlSelect
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlSelect = New Global.System.Web.UI.HtmlControls.HtmlSelect()
        Me.cmbMicroscopy = __ctrl
        __ctrl.TemplateControl = Me
        ' The width matches every other select here, so this select lines up with the tab columns
        ' when it shares their table layout.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 97%;")
        __ctrl.ID = "cmbMicroscopy"
        Return __ctrl
    End Function
End Class
End Namespace
