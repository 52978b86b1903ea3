Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class labresult_type7resultmicrobiology_aspx
    Inherits Global.LabResult_Type7ResultMicrobiology

    ''' <summary>
    ''' Builds the specimen text box, stores it in the page field txtSpecimen and returns that same
    ''' instance, so the field and the returned control are one object. TemplateControl = Me ties
    ''' the control to this page. DebuggerNonUserCode makes the debugger step over this builder and
    ''' every one like it below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtSpecimen() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        ' The field is set before any attribute, so it refers to the control while the remaining
        ' steps configure that same object.
        txtSpecimen = ctrl
        ctrl.TemplateControl = Me
        ' Each SetAttribute call stores a fixed string that is written out as an HTML attribute
        ' when the control renders. Changing a style, class or placeholder means changing these
        ' literals.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Specimen")
        ' The ID is the control's server name. Any script or CSS that finds the element by id
        ' depends on this exact string.
        ctrl.ID = "txtSpecimen"
        ' The width is a percentage, so the box sizes against its containing element rather than
        ' to a fixed number of pixels.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ' result is the same object as ctrl, so returning it changes nothing about the control.
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the first of two hidden inputs that sit beside txtSpecimen. It sets only a type and
    ''' an ID, so its value comes from posted data or from other code, never from this builder.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTspecimen() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTspecimen = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTspecimen"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the second hidden input beside txtSpecimen, in the same way as hdnTXTspecimen. None
    ''' of these three builders links the controls to each other, so keeping their values in step is
    ''' left to other code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALspecimen() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALspecimen = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALspecimen"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the specimen type box. MaxLength 250 is rendered as a maxlength attribute, so the
    ''' browser stops input at 250 characters. The limit is applied only in the browser.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtFluidType() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtFluidType = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 250
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 93%; margin-left: 1px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Specimen Type")
        ctrl.ID = "txtFluidType"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        ' pasteable is not a standard HTML attribute. A browser does nothing with it on its own,
        ' so it takes effect only where client script reads it.
        CType(ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden input beside txtFluidType. Its ID uses lower-case "txt", while the specimen
    ''' pair uses "TXT", so any lookup by ID must match the exact case given here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdntxtFluidType() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdntxtFluidType = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdntxtFluidType"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the second hidden input beside txtFluidType, with only a type and an ID set.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALFluidType() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALFluidType = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALFluidType"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the sample volume box. MaxLength 6 caps input at six characters, so "1250.5" fits
    ''' exactly, while the seventh character of "12500.5" cannot be entered.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtSampleVolume() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtSampleVolume = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 6
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; margin-left: 1px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Sample Volume")
        ctrl.ID = "txtSampleVolume"
        CType(ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        ' The inline handler returns whatever numDotOnly returns. A browser cancels the keystroke
        ' when an inline keypress handler returns false, so that function decides which typed
        ' characters are kept. Text pasted with the mouse raises no keypress event and is not
        ' checked here.
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event);")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the anatomical site box. It has the same 250-character limit, clsDictList class and
    ''' pasteable marker as txtFluidType, but a 90% width instead of 93%.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtAnatomicalSite() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtAnatomicalSite = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 250
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; margin-left: 1px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Anatomical Site")
        ctrl.ID = "txtAnatomicalSite"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden input beside txtAnatomicalSite, using lower-case "txt" in its ID like the
    ''' fluid type pair.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdntxtAnatomicalSite() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdntxtAnatomicalSite = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdntxtAnatomicalSite"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the second hidden input beside txtAnatomicalSite.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALAnatomicalSite() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALAnatomicalSite = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALAnatomicalSite"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the investigation box. Unlike the specimen type and site boxes, it sets no MaxLength,
    ''' so the browser imposes no length limit on it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtInvestigation() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtInvestigation = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Investigation")
        ctrl.ID = "txtInvestigation"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden input beside txtInvestigation. Its ID follows the specimen spelling, with
    ''' upper-case "TXT" and lower-case "investigation".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTinvestigation() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTinvestigation = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTinvestigation"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the second hidden input beside txtInvestigation.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALinvestigation() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALinvestigation = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALinvestigation"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the smear/deposit box, which has the largest length limit of these boxes at 1000
    ''' characters.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtSmearORDeposit() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtSmearORDeposit = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 1000
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Smear/Deposit")
        ctrl.ID = "txtSmearORDeposit"
        ' display: none keeps the box out of sight when the page first renders. An input hidden by
        ' style is still part of the form and posts its value, so showing it depends on script or
        ' a style change.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        CType(ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden input beside txtSmearORDeposit. Both hidden IDs spell the name
    ''' "smearORdeposit", which differs in case from the text box's "SmearORDeposit".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTsmearORdeposit() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTsmearORdeposit = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTsmearORdeposit"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the second hidden input beside txtSmearORDeposit.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALsmearORdeposit() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALsmearORdeposit = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALsmearORdeposit"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a date-and-time box that cannot be typed into. A click opens the calendar script
    ''' instead.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtReportDateTime() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtReportDateTime = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Date and time of positivity")
        ' readonly blocks keyboard input but, unlike disabled, still lets the browser submit the
        ' value with the form.
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        ctrl.ID = "txtReportDateTime"
        ' The onclick passes the literal 'txtReportDateTime' and the format 'ddmmyyyy'. Renaming
        ' the ID without changing this string would point the calendar call at a different
        ' element.
        CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript:NewDTTimeCal('txtReportDateTime','ddmmyyyy')")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the culture box, with the clsDictList class and 90% width but no length limit.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCulture() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtCulture = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Culture")
        ctrl.ID = "txtCulture"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden input beside txtCulture.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTculture() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTculture = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTculture"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the second hidden input beside txtCulture.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALculture() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALculture = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALculture"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' The placeholder reads "Result", although code refers to this box and its hidden inputs by
    ''' the name Isolation.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtIsolation() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtIsolation = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Result")
        ctrl.ID = "txtIsolation"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' The hidden inputs beside txtIsolation keep the capital I, as hdnTXTIsolation and
    ''' hdnVALIsolation.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTIsolation() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTIsolation = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTIsolation"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALIsolation() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALIsolation = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALIsolation"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Starts organism row 1, whose boxes all end in the suffix 1. These boxes set no style
    ''' attribute, so their width comes from CSS or the browser default rather than a percentage.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismGroup1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismGroup1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Organism Group")
        ctrl.ID = "txtOrganismGroup1"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden input beside txtOrganismGroup1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismGroup1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismGroup1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismGroup1"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the second hidden input beside txtOrganismGroup1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismGroup1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismGroup1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismGroup1"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the organism name box for row 1, in the same way as the group box, with its own pair
    ''' of hidden inputs after it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismName1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismName1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Name of Organism")
        ctrl.ID = "txtOrganismName1"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismName1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismName1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismName1"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismName1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismName1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismName1"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the growth box for row 1, again with the clsDictList class and a hidden pair.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtGrowthColonyMl1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtGrowthColonyMl1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Growth/Colony/Ml")
        ctrl.ID = "txtGrowthColonyMl1"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTgrowthColonyMl1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTgrowthColonyMl1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTgrowthColonyMl1"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALgrowthColonyMl1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALgrowthColonyMl1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALgrowthColonyMl1"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the remarks box for row 1, the one box in the row without the clsDictList class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismRemarks1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismRemarks1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' The class is set to an empty string, so this box matches no clsDictList selector, unlike
        ' its neighbours.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Remarks")
        ' MaxLength 75 limits remarks to 75 characters in the browser.
        ctrl.MaxLength = 75
        ctrl.ID = "txtOrganismRemarks1"
        CType(ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismRemarks1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismRemarks1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismRemarks1"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismRemarks1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismRemarks1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismRemarks1"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Starts row 2, which repeats row 1's settings with the suffix 2. The two rows render alike
    ''' only as long as both sets of builders are edited together.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismGroup2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismGroup2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Organism Group")
        ctrl.ID = "txtOrganismGroup2"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismGroup2() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismGroup2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismGroup2"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismGroup2() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismGroup2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismGroup2"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the organism name box for row 2, matching txtOrganismName1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtOrganismName2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOrganismName2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Name of Organism")
        ctrl.ID = "txtOrganismName2"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTorganismName2() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnTXTorganismName2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTorganismName2"
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALorganismName2() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnVALorganismName2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALorganismName2"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the growth box for row 2, with the same class and placeholder as txtGrowthColonyMl1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtGrowthColonyMl2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtGrowthColonyMl2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Growth/Colony/Ml")
        ctrl.ID = "txtGrowthColonyMl2"
        result = ctrl
        Return result
    End Function

End Class
End Namespace
