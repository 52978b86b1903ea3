Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class labresult_type7resultmicrobiology_aspx
    Inherits Global.LabResult_Type7ResultMicrobiology

    ''' <summary>
    ''' Builds the server-side HTML controls for part of a microbiology result entry form: text and
    ''' hidden inputs for organism entries 2 to 4, a checked MIC Method checkbox inside a panel,
    ''' four hidden organism tab headers, an antibiotic search box, a placeholder filled from the
    ''' page's string resource, and seven dropdowns that start empty. Every builder creates one
    ''' control, stores it in the page field of the same name, sets its attributes and ID, and
    ''' returns it to the caller that places it in the control tree. Most builders also set
    ''' TemplateControl to the page, but the checkbox, placeholder and dropdown builders do not. The
    ''' MIC panel builder is the only one that calls another builder, so the checkbox is built as
    ''' the panel's child. Each builder writes its ID string and its page field separately, so
    ''' renaming one does not rename the other.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTgrowthColonyMl2() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ' The page field is assigned before any property is set, so it points at the same instance
        ' that is returned, and code reading the field afterwards sees the fully configured
        ' control.
        hdnTXTgrowthColonyMl2 = ctrl
        ' Makes this page the control's owning template, which ASP.NET uses when it resolves
        ' template-relative paths for the control.
        ctrl.TemplateControl = Me
        ' Attributes from the markup are copied through IAttributeAccessor, the same path every
        ' builder here uses for its attributes.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID is set last, after the attributes; it is a fixed literal, so the page field and
        ' the ID only agree because both are written by hand in this builder.
        ctrl.ID = "hdnTXTgrowthColonyMl2"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the hdnVAL companion for growth entry 2, the same hidden-input pattern as the hdnTXT
    ''' builder above it, differing only in field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALgrowthColonyMl2() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALgrowthColonyMl2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALgrowthColonyMl2"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the visible remarks box for organism entry 2. Unlike the group, name and growth
    ''' boxes, it gets an empty class instead of clsDictList, plus a length limit and a pasteable
    ''' attribute.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismRemarks2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismRemarks2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' An explicit empty class attribute is written, so the rendered input carries class=""
        ' rather than leaving the attribute out.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Remarks")
        ' MaxLength renders as the maxlength attribute, so the browser stops typing at 75
        ' characters; a 76th keystroke is ignored. This control does not itself cut a longer value
        ' that is posted.
        ctrl.MaxLength = 75
        ctrl.ID = "txtOrganismRemarks2"
        ' Written as a plain custom attribute pasteable="true"; the server control gives it no
        ' meaning and only renders it for client code to read.
        CType(ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Hidden hdnTXT input paired with remarks entry 2; it is created empty here, so any value it
    ''' holds comes from the client or from later page code.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismRemarks2() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismRemarks2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismRemarks2"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Hidden hdnVAL input for remarks entry 2, built the same way as its hdnTXT partner.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismRemarks2() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismRemarks2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismRemarks2"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Starts the set of builders for organism entry 3: group, name and growth text boxes, each
    ''' followed by an hdnTXT and an hdnVAL hidden input, then remarks with its two hidden inputs.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismGroup3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismGroup3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' clsDictList is shared by the group, name and growth boxes of each entry, so client
        ' script or styles selecting by this class reach all of them at once.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        ' The placeholder text is only a browser hint shown while the box is empty; it is never
        ' submitted as the value.
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Organism Group")
        ctrl.ID = "txtOrganismGroup3"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismGroup3() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismGroup3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismGroup3"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismGroup3() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismGroup3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismGroup3"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Name box for organism entry 3, configured exactly like the group box except for its
    ''' placeholder and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismName3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismName3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Name of Organism")
        ctrl.ID = "txtOrganismName3"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismName3() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismName3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismName3"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismName3() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismName3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismName3"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Growth box for organism entry 3; it also carries clsDictList, so it is handled like the
    ''' group and name boxes rather than like the free-text remarks box.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtGrowthColonyMl3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtGrowthColonyMl3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Growth/Colony/Ml")
        ctrl.ID = "txtGrowthColonyMl3"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTgrowthColonyMl3() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTgrowthColonyMl3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTgrowthColonyMl3"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALgrowthColonyMl3() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALgrowthColonyMl3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALgrowthColonyMl3"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Remarks box for organism entry 3, with the same empty class, 75-character browser limit and
    ''' pasteable attribute as entry 2.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismRemarks3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismRemarks3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Remarks")
        ' Same 75-character limit as the other remarks boxes; changing one without the others
        ' would let entries differ in how much text they accept.
        ctrl.MaxLength = 75
        ctrl.ID = "txtOrganismRemarks3"
        CType(ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismRemarks3() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismRemarks3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismRemarks3"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismRemarks3() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismRemarks3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismRemarks3"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Organism entry 4 repeats entry 3 field for field; only the numeric suffix in the field names
    ''' and IDs changes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismGroup4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismGroup4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Organism Group")
        ctrl.ID = "txtOrganismGroup4"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismGroup4() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismGroup4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismGroup4"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismGroup4() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismGroup4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismGroup4"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Name box for organism entry 4, same class and placeholder as the name boxes of the other
    ''' entries.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismName4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismName4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Name of Organism")
        ctrl.ID = "txtOrganismName4"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismName4() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismName4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismName4"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismName4() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismName4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismName4"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Growth box for organism entry 4, the last of the clsDictList inputs in this part of the
    ''' form.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtGrowthColonyMl4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtGrowthColonyMl4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Growth/Colony/Ml")
        ctrl.ID = "txtGrowthColonyMl4"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTgrowthColonyMl4() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTgrowthColonyMl4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTgrowthColonyMl4"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALgrowthColonyMl4() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALgrowthColonyMl4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALgrowthColonyMl4"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Remarks box for organism entry 4, the last remarks input built here, with the same limit and
    ''' pasteable attribute as the others.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismRemarks4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismRemarks4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Remarks")
        ctrl.MaxLength = 75
        ctrl.ID = "txtOrganismRemarks4"
        CType(ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismRemarks4() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismRemarks4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismRemarks4"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismRemarks4() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismRemarks4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismRemarks4"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the MIC Method checkbox. It is called only from the panel builder, which adds it as
    ''' the panel's child.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkMicMethod() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkMicMethod = ctrl
        ' The fixed 13px width is written as an inline style attribute, so it overrides stylesheet
        ' widths for this one input.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 13px;")
        ctrl.ID = "chkMicMethod"
        ' Checked is set to True here, so the box starts ticked when the page first builds it.
        ctrl.Checked = True
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the panel around the MIC checkbox: leading whitespace, then the checkbox, then a
    ''' label, added in that order so they render in that order.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlPNLmicMethod() As Panel
        Dim result As Panel
        Dim ctrl As New Panel()
        PNLmicMethod = ctrl
        ctrl.TemplateControl = Me
        ' Applies the page's stylesheet theme skin to the panel before its children are added; the
        ' other controls built here do not call this.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PNLmicMethod"
        Dim checkBox As HtmlInputCheckBox
        ' IParserAccessor.AddParsedSubObject is how parsed children are attached, so each call
        ' adds one child in sequence.
        Dim parser As IParserAccessor = ctrl
        ' The literal keeps the markup's line break and indentation, so the rendered HTML has the
        ' same whitespace as the page markup.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        ' The checkbox builder runs here, between the two literals, which places the checkbox
        ' after the whitespace and before its label.
        checkBox = __BuildControlchkMicMethod()
        parser.AddParsedSubObject(checkBox)
        ' The label's for attribute is the literal text chkMicMethod, matching the checkbox's
        ' server ID, so clicking the label toggles the box only while the rendered id stays that
        ' same string.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <label style=""cursor: pointer;"" for=""chkMicMethod"">" & vbCrLf & "                                            MIC Method</label>" & vbCrLf & "                                    "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the first of four li tab headers; all start hidden with display: none, so they appear
    ''' only if page or client code later changes their style.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltabOrg1() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("li")
        tabOrg1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "tab")
        ctrl.ID = "tabOrg1"
        ' Only this first tab adds margin-left: -40px, shifting it left; the other three tabs have
        ' display: none alone.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none; margin-left: -40px;")
        Dim parser As IParserAccessor = ctrl
        ' The anchor targets #divTab1, so tab n points at the element with id divTabn, for example
        ' tab 3 links to #divTab3.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <a href='#divTab1'>Organism-1</a>"))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Second tab header, pointing at #divTab2, built the same way as the first but without the
    ''' negative margin.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltabOrg2() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("li")
        tabOrg2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "tab")
        ctrl.ID = "tabOrg2"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Dim parser As IParserAccessor = ctrl
        ' Here the literal starts with the anchor and puts the line break inside it, so whitespace
        ' falls within the link text rather than before it as in the first tab.
        parser.AddParsedSubObject(New LiteralControl("<a href='#divTab2'>" & vbCrLf & "                            Organism-2</a>"))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Third tab header, pointing at #divTab3 and labelled Organism-3.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltabOrg3() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("li")
        tabOrg3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "tab")
        ctrl.ID = "tabOrg3"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("<a href='#divTab3'>" & vbCrLf & "                            Organism-3</a>"))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Fourth and last tab header, pointing at #divTab4; the four tabs line up with the four
    ''' organism entries by their number.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltabOrg4() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("li")
        tabOrg4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "tab")
        ctrl.ID = "tabOrg4"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("<a href='#divTab4'>" & vbCrLf & "                            Organism-4</a>"))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the antibiotic search box. It has no clsDictList class and no maxlength, unlike the
    ''' organism inputs.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSrchAntibiotic() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtSrchAntibiotic = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' Inline width of 24% is taken from the width of its containing element, not from the
        ' page.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 24%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Antibiotic Name")
        ctrl.ID = "txtSrchAntibiotic"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the placeholder for organism entry 1. Its only child is a literal block taken from
    ''' the page's string resource rather than from a string in this code.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlPLHOrganism1() As PlaceHolder
        Dim result As PlaceHolder
        Dim ctrl As New PlaceHolder()
        PLHOrganism1 = ctrl
        ctrl.ID = "PLHOrganism1"
        Dim parser As IParserAccessor = ctrl
        ' CreateResourceBasedLiteralControl reads a span of the page's string resource: 365
        ' characters starting at offset 149721, flagged ASCII-only. Changing the page markup that
        ' this span comes from must keep these numbers in step.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(149721, 365, True))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the first of seven dropdowns. Each gets the same 97% inline width and an ID, and none
    ''' has options added in its builder, so each starts with no items.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlcmbBetalactamase() As HtmlSelect
        Dim result As HtmlSelect
        Dim ctrl As New HtmlSelect()
        cmbBetalactamase = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbBetalactamase"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' ESBL dropdown, identical to the other dropdowns except for its field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlcmbESBL() As HtmlSelect
        Dim result As HtmlSelect
        Dim ctrl As New HtmlSelect()
        cmbESBL = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbESBL"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Probable-contaminant dropdown, same empty, 97%-wide setup as the others.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlcmbProbableContaminant() As HtmlSelect
        Dim result As HtmlSelect
        Dim ctrl As New HtmlSelect()
        cmbProbableContaminant = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbProbableContaminant"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' VRE dropdown, built the same way; no TemplateControl is set on any of the dropdowns.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlcmbVRE() As HtmlSelect
        Dim result As HtmlSelect
        Dim ctrl As New HtmlSelect()
        cmbVRE = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbVRE"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Carbapenemase dropdown, same pattern as the other dropdowns.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlcmbCarbapenemase() As HtmlSelect
        Dim result As HtmlSelect
        Dim ctrl As New HtmlSelect()
        cmbCarbapenemase = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbCarbapenemase"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' AMPC dropdown, same pattern; its ID is the literal cmbAMPC, which client code must use as
    ''' written.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlcmbAMPC() As HtmlSelect
        Dim result As HtmlSelect
        Dim ctrl As New HtmlSelect()
        cmbAMPC = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbAMPC"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Methicillin-resistance dropdown, the last control built in this part of the form, with the
    ''' same 97% width and no items.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlcmbMethicillinResistance() As HtmlSelect
        Dim result As HtmlSelect
        Dim ctrl As New HtmlSelect()
        cmbMethicillinResistance = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbMethicillinResistance"
        result = ctrl
        Return result
    End Function

End Class
End Namespace
