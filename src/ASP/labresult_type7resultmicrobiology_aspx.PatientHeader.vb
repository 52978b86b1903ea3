Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class labresult_type7resultmicrobiology_aspx
    Inherits Global.LabResult_Type7ResultMicrobiology

    ''' <summary>
    ''' Shared by every instance of the page: the constructor reads the string resource and builds
    ''' the file-dependency list only while this flag is False, and later instances reuse what the
    ''' first one stored.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Holds the page's string resource. __RenderHead1 writes slices of it by offset and length
    ''' through WriteUTF8ResourceString, so it must be loaded before any head rendering.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Wraps the .aspx file and its .vb code file, so ASP.NET can tell when either of them changes.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/LabResult/Type7ResultMicrobiology.aspx"
        ' Only the first construction fills the shared fields. Each instance still sets its own
        ' AppRelativeVirtualPath, because that property belongs to the instance.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' Dim dependencies(1) gives upper bound 1, so the array has two slots, 0 and 1, one
            ' for each file listed below.
            Dim dependencies(1) As String
            dependencies(0) = "~/LabResult/Type7ResultMicrobiology.aspx"
            dependencies(1) = "~/LabResult/Type7ResultMicrobiology.aspx.vb"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    ''' <summary>
    ''' Returning False turns off the automatic by-name wiring of page events such as Page_Load.
    ''' Handlers in the code-behind run only if they are attached explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Builds the first child of Head1, a meta tag that declares UTF-8 content. The http-equiv
    ''' attribute goes through IAttributeAccessor, so it is rendered exactly as written here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlMeta
        Dim ctrl As HtmlMeta = New HtmlMeta()
        CType(ctrl, IAttributeAccessor).SetAttribute("http-equiv", "Content-Type")
        ctrl.Content = "text/html; charset=utf-8"
        Return ctrl
    End Function

    ''' <summary>
    ''' The title text is added as a LiteralControl child rather than assigned as a property, so it
    ''' renders as the inner text of the title element.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlTitle
        Dim ctrl As HtmlTitle = New HtmlTitle()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Lab Result Entry :: Microbiology"))
        Return ctrl
    End Function

    ''' <summary>
    ''' This and the next link builders share one pattern: set Href, then add rel and type
    ''' attributes. The relative "../" paths resolve from the LabResult folder where the page lives.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../css/EMRStyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../css/EMRPatientRecord.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../css/NSStyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../CSS/jquery.datetimepicker.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../CSS/jquery.datetimepicker.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    ''' <summary>
    ''' Creates the page's head element, stores it in the Head1 member, and adds its children in a
    ''' fixed order: meta, title, then six links. __RenderHead1 reads the children by position, so
    ''' that order must not change.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        Dim ctrl As HtmlHead = New HtmlHead("head")
        Head1 = ctrl
        ctrl.ID = "Head1"
        Dim meta As HtmlMeta = __BuildControl__control2()
        Dim title As HtmlTitle
        Dim link1, link2, link3, link4, link5, link6 As HtmlLink
        ' AddParsedSubObject appends to ctrl.Controls in call order. The meta becomes index 0, the
        ' title index 1, and link1 to link6 become indexes 2 to 7.
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(meta)
        title = __BuildControl__control3()
        parser.AddParsedSubObject(title)
        link1 = __BuildControl__control4()
        parser.AddParsedSubObject(link1)
        link2 = __BuildControl__control5()
        parser.AddParsedSubObject(link2)
        link3 = __BuildControl__control6()
        parser.AddParsedSubObject(link3)
        link4 = __BuildControl__control7()
        parser.AddParsedSubObject(link4)
        link5 = __BuildControl__control8()
        parser.AddParsedSubObject(link5)
        link6 = __BuildControl__control9()
        parser.AddParsedSubObject(link6)
        ' A custom render delegate replaces the default child rendering. Without it, the script
        ' text from the string resource and the client IDs written in __RenderHead1 would never
        ' reach the output.
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderHead1))
        Return ctrl
    End Function

    ''' <summary>
    ''' Renders the head by alternating child controls, slices of the string resource, and values
    ''' computed at render time. Each slice begins where the previous one ends: 0+457=457,
    ''' 457+37178=37635, 37635+67793=105428, 105428+7942=113370.
    ''' </summary>
    Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        ' Indexes 0 to 6 are the meta, the title and link1 to link5, in the order
        ' __BuildControlHead1 added them. Adding or removing a head child shifts these indexes.
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        parameterContainer.Controls(3).RenderControl(__w)
        parameterContainer.Controls(4).RenderControl(__w)
        parameterContainer.Controls(5).RenderControl(__w)
        parameterContainer.Controls(6).RenderControl(__w)
        ' The last argument, True, marks the slice as ASCII-only, so it can be written without
        ' UTF-8 decoding.
        Me.WriteUTF8ResourceString(__w, 0, 457, True)
        ' Index 7 is link6, the last child added. It is written between two resource slices, not
        ' with the other links.
        parameterContainer.Controls(7).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 457, 37178, True)
        ' Writing ClientID instead of the literal "btnclose" keeps the script's selector matching
        ' the id that is actually rendered, even when ASP.NET changes the id.
        __w.Write(btnclose.ClientID)
        Me.WriteUTF8ResourceString(__w, 37635, 67793, True)
        __w.Write(btnclose.ClientID)
        ' The literal closes the quoted selector opened just before btnclose's id. It then starts
        ' a line that begins with //, so that line, including the id written next, is a JavaScript
        ' comment.
        __w.Write("').trigger(""click"");" & vbCrLf & "                        //                        $('#")
        __w.Write(BTNretriveOldData.ClientID)
        Me.WriteUTF8ResourceString(__w, 105428, 7942, True)
        ' The query-string value lands inside a single-quoted JavaScript literal.
        ' JavaScriptStringEncode escapes quotes, backslashes and control characters so the value
        ' stays within the string. A missing key gives Nothing, which becomes an empty string.
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("BmcSlno")))
        ' Each literal here closes the previous JavaScript string and opens the next variable's
        ' quoted value, so the encoded values for bmcCnt and Subpro go into BillNo and Test.
        __w.Write("');" & vbCrLf & "            var BillNo = $.trim('")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("bmcCnt")))
        __w.Write("');" & vbCrLf & "            var Test = $.trim('")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("Subpro")))
        Me.WriteUTF8ResourceString(__w, 113370, 36351, True)
    End Sub

    ''' <summary>
    ''' Creates the page's ScriptManager. ASP.NET AJAX controls and script services need exactly one
    ''' per page, ahead of the controls that use it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As ScriptManager = New ScriptManager()
        ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the gross-template check box list. RepeatColumns = 1 with table layout puts each item
    ''' in its own row of a single-column table.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkListGrossTemplates() As CheckBoxList
        Dim ctrl As CheckBoxList = New CheckBoxList()
        chkListGrossTemplates = ctrl
        ctrl.TemplateControl = Me
        ' ApplyStyleSheetSkin runs before the properties below are set, so the CssClass and layout
        ' values here override any matching stylesheet-theme skin settings.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkListGrossTemplates"
        ctrl.CssClass = "chkBoxList"
        ctrl.RepeatColumns = 1
        ctrl.RepeatLayout = RepeatLayout.Table
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Retrieve button as an input of type "button" rather than "submit". Clicking it
    ''' does not submit the form by itself.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnRetrive() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnRetrive = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 2%; margin-top: 0%;")
        ctrl.ID = "btnRetrive"
        ctrl.Value = "Retrieve"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return ctrl
    End Function

    ''' <summary>
    ''' The bill-number display div starts with only a line break and indentation as its literal
    ''' child. The hidden fields that follow keep their values across form posts.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDivBillNo() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivBillNo = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivBillNo"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Each HtmlInputHidden posts its value with the form, so whatever client script or server code
    ''' puts here is read back on postback.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnBillBookNo() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnBillBookNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnBillBookNo"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnBillNo() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnBillNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnBillNo"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivPtId() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivPtId = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivPtId"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnPatientNo() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnPatientNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnPatientNo"
        Return ctrl
    End Function

    ''' <summary>
    ''' The name and hospital/department divs are 57% wide, and the sample, age and location divs
    ''' are 50%. Together with the DivAsTXT class, these widths set the header layout.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDivPtName() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivPtName = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivPtName"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 57%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    ''' <summary>
    ''' The legend div has no border, floats left and is pulled up 10px, so it sits beside the
    ''' content before it instead of below it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivLgnd() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        divLgnd = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "divLgnd"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 57%; border: none; float: left; margin-top: -10px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivDoctor() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivDoctor = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivDoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnDoctorCode() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnDoctorCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnDoctorCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivSex() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivSex = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivSex"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSex() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnSex = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnSex"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivHospitalClinic() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivHospitalClinic = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivHospitalClinic"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 57%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnHospitalCode() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnHospitalCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnHospitalCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivSampleno() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivSampleno = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivSampleno"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivAge() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivAge = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivAge"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Three hidden fields hold the age split into days, months and years. Each part posts back as
    ''' a separate string.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnDayAge() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnDayAge = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnDayAge"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnMothAge() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnMothAge = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnMothAge"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnYearAge() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnYearAge = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnYearAge"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivDepartment() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivDepartment = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivDepartment"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 57%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivLocationType() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivLocationType = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivLocationType"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivLocationName() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivLocationName = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivLocationName"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivUnitName() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivUnitName = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivUnitName"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 57%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Rendered with display:none, so the work-list number is in the page but not visible.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDivWorklistno() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivWorklistno = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivWorklistno"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%; display: none;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    ''' <summary>
    ''' The label starts with empty text. Style is set through IAttributeAccessor, so it goes into
    ''' the label's attribute collection instead of a strongly typed style property.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBLtest() As Label
        Dim ctrl As Label = New Label()
        LBLtest = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 2px;")
        ctrl.ID = "LBLtest"
        ctrl.Text = ""
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the lab-number input box.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtLabNo() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtLabNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ' MaxLength is rendered as the maxlength attribute, so browsers stop input after 25
        ' characters. A posted value is not limited by this setting.
        ctrl.MaxLength = 25
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Lab No")
        ctrl.ID = "txtLabNo"
        Return ctrl
    End Function

    ''' <summary>
    ''' The receipt date-time box is read-only, so its value comes only from the picker that opens
    ''' on click. The Mandatory class marks it for the page's styling and checks.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDateTimeOfReceipt() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtDateTimeOfReceipt = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Date and time of Receipt")
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        ctrl.ID = "txtDateTimeOfReceipt"
        ' The handler is given the literal id 'txtDateTimeOfReceipt', not ClientID. Changing
        ' ctrl.ID, or placing the box inside a naming container, means changing this string as
        ' well.
        CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript:NewDTTimeCal('txtDateTimeOfReceipt','ddmmyyyy')")
        Return ctrl
    End Function

    ''' <summary>
    ''' A date-only receipt box with the same read-only, click-to-pick setup, but it uses NewCal
    ''' instead of NewDTTimeCal and is hidden with display:none.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDateOfReceipt() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        txtDateOfReceipt = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%; display: none;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Date of Receipt")
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        ctrl.ID = "txtDateOfReceipt"
        ' As with the date-time box, the id passed to NewCal has to match the rendered id for the
        ' picker to find this input.
        CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript:NewCal('txtDateOfReceipt','ddmmyyyy')")
        Return ctrl
    End Function
End Class
End Namespace
