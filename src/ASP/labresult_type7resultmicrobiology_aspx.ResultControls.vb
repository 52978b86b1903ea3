Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class labresult_type7resultmicrobiology_aspx
    Inherits Global.LabResult_Type7ResultMicrobiology

    ''' <summary>
    ''' Builds the server-side HTML controls of a microbiology lab result form: select lists, text
    ''' areas, text and hidden inputs, checkboxes and buttons. Each builder creates one control,
    ''' stores it in the matching page field so that page code works with the same instance that
    ''' gets rendered, usually points TemplateControl at the page, sets attributes and the ID, and
    ''' returns the control. The Panel and span builders call their child builders and append each
    ''' child between literal whitespace through IParserAccessor, so the order of those calls is the
    ''' rendered order. No builder reads state beyond the page fields it assigns, so each can run on
    ''' its own.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbPusCells() As HtmlSelect
        Dim buildResult As HtmlSelect
        Dim ctrl As HtmlSelect = New HtmlSelect()
        cmbPusCells = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbPusCells"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Like cmbPusCells, the select builders from here through cmbGrading add no option items, so
    ''' each list renders empty unless its Items collection is filled before rendering. The 97%
    ''' inline width sizes it against its containing element, not the window.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbEpithelialCells() As HtmlSelect
        Dim buildResult As HtmlSelect
        Dim ctrl As HtmlSelect = New HtmlSelect()
        ' The field is assigned before any property is set, so the page field and the returned
        ' object are the same instance from the start, and settings made later through either one
        ' reach the rendered control.
        cmbEpithelialCells = ctrl
        ctrl.TemplateControl = Me
        ' SetAttribute through IAttributeAccessor stores the pair in the control's Attributes
        ' collection, which is written into the tag as given; the server does not parse or check
        ' the style text.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ' Postback values are matched back to this control by its UniqueID, which is built from
        ' this ID, so renaming the ID also changes the name and id that client script and posted
        ' form data use.
        ctrl.ID = "cmbEpithelialCells"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbGramStain() As HtmlSelect
        Dim buildResult As HtmlSelect
        Dim ctrl As HtmlSelect = New HtmlSelect()
        cmbGramStain = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbGramStain"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbZiehlNeelsen() As HtmlSelect
        Dim buildResult As HtmlSelect
        Dim ctrl As HtmlSelect = New HtmlSelect()
        cmbZiehlNeelsen = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbZiehlNeelsen"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmbGrading() As HtmlSelect
        Dim buildResult As HtmlSelect
        Dim ctrl As HtmlSelect = New HtmlSelect()
        cmbGrading = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        ctrl.ID = "cmbGrading"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Builds the free-text remarks box. It is sized by inline style and carries a placeholder that
    ''' the browser shows only while the box is empty.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCommonRemarks() As HtmlTextArea
        Dim buildResult As HtmlTextArea
        Dim ctrl As HtmlTextArea = New HtmlTextArea()
        txtCommonRemarks = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%; float: left;")
        ' maxlength is set only as an HTML attribute, so the browser limits typing to 500
        ' characters, but nothing in this builder limits the Value posted back. Server code should
        ' not assume the text is at most 500 characters long.
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "500")
        ctrl.ID = "txtCommonRemarks"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Remarks")
        ' Cols and Rows render as the textarea's cols and rows attributes. The inline width of 98%
        ' overrides cols for the visible width, while Rows=3 still sets the initial height to
        ' three lines.
        ctrl.Cols = 20
        ctrl.Rows = 3
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Builds the visible Done by text input that is placed inside PNLdoneBy. No TemplateControl is
    ''' set here, so once the input is added to the panel, the TemplateControl getter falls back to
    ''' the parent chain and reaches the page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDoneBy() As HtmlInputText
        Dim buildResult As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtDoneBy = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 60%;")
        ' The class and placeholder are the only client-facing markers on this input besides its
        ' ID. Both are written verbatim into the input tag, and nothing on the server reads them
        ' back.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "clsDictList")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Done by")
        ctrl.ID = "txtDoneBy"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' hdnTXTdoneBy and hdnVALdoneBy are hidden inputs placed next to txtDoneBy in the same panel.
    ''' On each postback their Value is reloaded from the posted form under their rendered names,
    ''' independently of the text box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTXTdoneBy() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnTXTdoneBy = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTXTdoneBy"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnVALdoneBy() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnVALdoneBy = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnVALdoneBy"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Builds the container that renders as a div. It holds the Done By caption, the text input and
    ''' the two hidden inputs, in that order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPNLdoneBy() As Panel
        Dim buildResult As Panel
        Dim ctrl As Panel = New Panel()
        PNLdoneBy = ctrl
        ctrl.TemplateControl = Me
        ' Applies the Panel skin from the page's style sheet theme, if a theme defines one, before
        ' any child is added. The skin's values can later be overridden by properties set in code.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PNLdoneBy"
        Dim doneByText As HtmlInputText
        Dim doneByTextHidden As HtmlInputHidden, doneByValueHidden As HtmlInputHidden
        ' Children are appended through IParserAccessor, the same path used when markup is parsed.
        ' Each LiteralControl therefore renders its exact text, including the Done By: caption and
        ' the CRLF-plus-spaces indentation.
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Done By:" & vbCrLf & "                                    "))
        ' Each child builder runs just before its add call, so that child's page field is already
        ' assigned when the panel receives it. Swapping these pairs reorders the rendered inputs.
        doneByText = __BuildControltxtDoneBy()
        parser.AddParsedSubObject(doneByText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        doneByTextHidden = __BuildControlhdnTXTdoneBy()
        parser.AddParsedSubObject(doneByTextHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        doneByValueHidden = __BuildControlhdnVALdoneBy()
        parser.AddParsedSubObject(doneByValueHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Comment box built the same way as txtCommonRemarks but with maxlength 3990. As there, the
    ''' limit applies only while typing in the browser; a posted Value longer than 3990 characters
    ''' is not cut short by anything here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCommonComment() As HtmlTextArea
        Dim buildResult As HtmlTextArea
        Dim ctrl As HtmlTextArea = New HtmlTextArea()
        txtCommonComment = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%; float: left;")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "3990")
        ctrl.ID = "txtCommonComment"
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Comment")
        ctrl.Cols = 20
        ctrl.Rows = 3
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Approve checkbox. On postback Checked is loaded from the posted form. A browser sends
    ''' nothing for an unchecked box, so an unchecked box reads as False after postback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkApproveResult() As HtmlInputCheckBox
        Dim buildResult As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkApproveResult = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkApproveResult"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' The provisional and hide checkboxes follow the approve pattern. An inline left margin of
    ''' 10px spaces each one from the element before it on the same line.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkProvisionalResult() As HtmlInputCheckBox
        Dim buildResult As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkProvisionalResult = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkProvisionalResult"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkHideResult() As HtmlInputCheckBox
        Dim buildResult As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkHideResult = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkHideResult"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Builds the Result Completed checkbox. Like txtDoneBy, it gets no TemplateControl of its own
    ''' and takes it from spnResultCompletd once it is added there.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkComplResult() As HtmlInputCheckBox
        Dim buildResult As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkComplResult = ctrl
        ctrl.ID = "chkComplResult"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Builds a span that wraps the Result Completed checkbox and its label. Through
    ''' spnResultCompletd the pair can be styled, shown or hidden as one element.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlspnResultCompletd() As HtmlGenericControl
        Dim buildResult As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
        spnResultCompletd = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "spnResultCompletd"
        Dim completedCheckBox As HtmlInputCheckBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        ' The checkbox is built and added between two literals, so it renders before its label
        ' text inside the span.
        completedCheckBox = __BuildControlchkComplResult()
        parser.AddParsedSubObject(completedCheckBox)
        ' The label's for attribute is a fixed string. Clicking the label toggles the checkbox
        ' only while the box's rendered client id is exactly chkComplResult, so renaming the ID or
        ' moving it into a naming container breaks that link.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <label style=""font-weight: bold; cursor: pointer;"" for=""chkComplResult"">" & vbCrLf & "                                Result Completed" & vbCrLf & "                            </label>" & vbCrLf & "                        "))
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Rendered with display:none, so the checkbox stays in the markup and, if checked by client
    ''' script, is still posted with the form, even though the user cannot see it until its style
    ''' changes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkCancelOtherTests() As HtmlInputCheckBox
        Dim buildResult As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkCancelOtherTests = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkCancelOtherTests"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px; display: none;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' An input of type button does not submit the form when clicked. Value becomes the visible
    ''' caption and title the tooltip. No server click handler is attached in this builder.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnViewpreResult() As HtmlInputButton
        Dim buildResult As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnViewpreResult = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnViewpreResult"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 31%;")
        ctrl.Value = "Other Results in Bill"
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Click Here To View Other entered result in  same bill")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton BtnStyle")
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' The close button uses the eventNew class alongside NewButton. Like the other buttons, it
    ''' renders as a plain button that does not post the form on its own.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnclose() As HtmlInputButton
        Dim buildResult As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnclose = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnclose"
        ctrl.Value = "Close [Alt+D]"
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Close Window")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton eventNew")
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' display:none hides this button but keeps it in the rendered markup, where client script can
    ''' still find it by id. Setting Visible to False instead would leave it out of the page
    ''' entirely.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlBTNretriveOldData() As HtmlInputButton
        Dim buildResult As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        BTNretriveOldData = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "BTNretriveOldData"
        ctrl.Value = "RetriveOldData"
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "RetriveOldData")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Hidden the same way as BTNretriveOldData, with no caption or class. This button exists only
    ''' as an id-bearing element in the markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnAntibioticSearch() As HtmlInputButton
        Dim buildResult As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnAntibioticSearch = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnAntibioticSearch"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Same hidden, caption-less pattern as btnAntibioticSearch, under its own ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnListAntibiotics() As HtmlInputButton
        Dim buildResult As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnListAntibiotics = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnListAntibiotics"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' From here on, each hidden input carries a single string between the server and the browser.
    ''' The server sets Value to render it into the page, and on postback Value is reloaded from the
    ''' posted form under the control's rendered name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnCurrentTab() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnCurrentTab = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnCurrentTab"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' hdnLabTechName and hdnLabTechCode are separate inputs, each posted back on its own. Nothing
    ''' in these builders keeps their two values consistent with each other.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLabTechName() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnLabTechName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnLabTechName"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLabTechCode() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnLabTechCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnLabTechCode"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Like every hidden input in this file, this value is written into the page source and comes
    ''' back as whatever the browser posts, so server code reading it gets plain text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnOutletCode() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnOutletCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnOutletCode"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' Built exactly like the other hidden inputs. Only its ID sets it apart, and that ID is the
    ''' key under which its value is posted back.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnRequiredAction() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnRequiredAction = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnRequiredAction"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnUserCode() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnUserCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnUserCode"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTestGroup() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnTestGroup = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTestGroup"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTestCode() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnTestCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTestCode"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdntestname() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdntestname = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdntestname"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' hdnExistingSerial starts with no value here. Any value it carries comes from code that sets
    ''' Value before rendering or from what the browser posts.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnExistingSerial() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnExistingSerial = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnExistingSerial"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' hidRights and hidCancelStatus use the hid prefix rather than hdn, but they are built the
    ''' same way. Code that refers to them must use these exact IDs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidRights() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hidRights = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidRights"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnMicType() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnMicType = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnMicType"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' The ID is long but is used as given. Client script must refer to the same string, or the
    ''' value it sets will not post back to this control.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnMicrobiologyParameterType() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnMicrobiologyParameterType = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnMicrobiologyParameterType"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidCancelStatus() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hidCancelStatus = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCancelStatus"
        buildResult = ctrl
        Return buildResult
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidOrgIsoMandatory() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hidOrgIsoMandatory = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidOrgIsoMandatory"
        buildResult = ctrl
        Return buildResult
    End Function

    ''' <summary>
    ''' hdnRsltCompltd is a separate posted value from the chkComplResult checkbox. Neither builder
    ''' links the two, so their states are not kept in step by anything here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnRsltCompltd() As HtmlInputHidden
        Dim buildResult As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnRsltCompltd = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnRsltCompltd"
        buildResult = ctrl
        Return buildResult
    End Function

End Class
End Namespace
