' Builds the microbiology result-entry screen on its first, non-postback request. It reads the
' session and query string, stores the bill, test and patient identifiers in hidden fields, and
' fills the patient header and sample numbers from LabResultBLL lookups. It then sets checkbox and
' field availability from the user's menu rights, which LoadRights caches in ViewState. Hide,
' provisional and approved states come from stored result status, with VIP/VVIP patients forced to
' hidden. Client-side jQuery is queued through RunScript, so the visibility tweaks only take
' effect once the browser document is ready.
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Globalization
Imports System.Text

Partial Class LabResult_Type7ResultMicrobiology
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs on every request, postbacks included, before any session value is read below.
        objGenFun.CheckSession()
        If Not Page.IsPostBack Then
            Try
                ' The returned format code is kept in a hidden field for client use. It also picks
                ' the sensitivity label: "2" gives "Intermediate Sensitive", and any other value,
                ' empty included, gives "Moderately Sensitive".
                Dim microbio As String = New LabResultBLL().GetMicTypeFormat(Session("HoCode"))
                hdnMicrobiologyParameterType.Value = microbio
                Select Case microbio
                    Case "2"
                        hdnMicType.Value = "Intermediate Sensitive"
                    Case Else
                        hdnMicType.Value = "Moderately Sensitive"
                End Select
                ' Only the first row's MHC_MICRONORMALVALUE matters. "Y" disables the method
                ' checkbox, and a null table or empty table leaves the control as declared in
                ' markup.
                Dim MultiHospParameter As DataTable = New LabResultBLL().GetMultiHospParameters(Session("HoCode"))
                If Not IsNothing(MultiHospParameter) Then
                    If MultiHospParameter.Rows.Count > 0 Then
                        If MultiHospParameter.Rows(0)("MHC_MICRONORMALVALUE") = "Y" Then
                            chkMicMethod.Disabled = True
                        Else
                            chkMicMethod.Disabled = False
                        End If
                    End If
                End If
                ' All four query values must be non-empty for the header and saved data to load.
                ' Otherwise only the tab, rights and combo setup further down runs, with the
                ' identifier hidden fields left empty.
                If Len(Request("bmcCnt")) > 0 And Len(Request("BmcSlno")) > 0 And Len(Request("Mainpro")) > 0 And Len(Request("Subpro")) > 0 Then
                    LBLtest.Text = ""
                    hdnBillBookNo.Value = Request("BmcSlno").Trim()
                    hdnBillNo.Value = Request("bmcCnt").Trim()
                    hdnOutletCode.Value = Session("OutletCode")
                    hdnUserCode.Value = Session("UserCode")
                    hdnTestGroup.Value = Request("Mainpro").Trim()
                    hdnTestCode.Value = Request("Subpro").Trim()
                    If Len(Request("namemainproc")) > 0 Then
                        ' Query text is HTML-encoded before going into the label, while the raw
                        ' trimmed value goes into the hidden field.
                        LBLtest.Text += "Procedure Name : " & HttpUtility.HtmlEncode(Request("namemainproc").Trim()) & " | "
                    End If
                    If Len(Request("TestName")) > 0 Then
                        LBLtest.Text += "Test Name : " & HttpUtility.HtmlEncode(Request("TestName").Trim())
                        hdntestname.Value = Request("TestName").Trim()
                    Else
                        LBLtest.Text += "Test Name : "
                    End If
                    Dim BreakableProcedureGroups As String = ""
                    ' The setting is upper-cased and checked by substring containment, not by list
                    ' membership. For example, the setting "mic1, hem" becomes "MIC1, HEM", and a
                    ' test group "mic" is contained in it, so the breakable controls are shown. A
                    ' missing or blank setting leaves their display untouched.
                    Dim SearchKey As Object = ConfigurationManager.AppSettings("BreakableProcedureGroups")
                    If Not IsNothing(SearchKey) Then
                        If Len(Trim(SearchKey.ToString())) > 0 Then
                            BreakableProcedureGroups = UCase(Trim(SearchKey.ToString()))
                            If BreakableProcedureGroups.Contains(UCase(Trim(hdnTestGroup.Value))) Then
                                'chkCancelOtherTests
                                RunScript("$('#chkCancelOtherTests').css('display','');", True)
                                RunScript("$('.breakable').css('display','');", True)
                            Else
                                RunScript("$('#chkCancelOtherTests').css('display','none');", True)
                                RunScript("$('.breakable').css('display','none');", True)
                            End If
                        End If
                    End If

                    ' The header is keyed by the bill book number alone, and only its first row is
                    ' used. Each column is checked for DBNull separately, so one missing value
                    ' blanks just its own display.
                    Dim PatientHeaderDetails As DataTable = New LabResultBLL().GetType7HeaderDetailsForResultScreen(hdnBillBookNo.Value.Trim())
                    If PatientHeaderDetails.Rows.Count > 0 Then
                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("BM_NO")) Then
                            DivBillNo.InnerText = PatientHeaderDetails.Rows(0)("BM_NO").ToString().Trim()
                        Else
                            DivBillNo.InnerText = ""
                        End If

                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("PatientNo")) Then
                            DivPtId.InnerText = PatientHeaderDetails.Rows(0)("PatientNo").ToString().Trim()
                            hdnPatientNo.Value = DivPtId.InnerText.Trim
                        Else
                            DivPtId.InnerText = ""
                            hdnPatientNo.Value = ""
                        End If
                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("PatientName")) Then
                            DivPtName.InnerText = PatientHeaderDetails.Rows(0)("PatientName").ToString().Trim()
                            ' The legend is cleared first and set only for a case-insensitive,
                            ' trimmed "vip" or "vvip" ptType. Either value also pre-checks the
                            ' hide-result box, which the stored status below can confirm.
                            divLgnd.InnerHtml = Nothing
                            If Len(Trim(Request("ptType"))) > 0 Then
                                If Request("ptType").Trim().ToLower() = "vip" Then
                                    divLgnd.InnerHtml = "<div  class='vipStyle Legend LGShadow'>VIP</div>"
                                    chkHideResult.Checked = True
                                ElseIf Request("ptType").Trim().ToLower() = "vvip" Then
                                    divLgnd.InnerHtml = "<div  class='vvipStyle Legend LGShadow'>VVIP</div>"
                                    chkHideResult.Checked = True
                                End If
                            End If
                        Else
                            DivPtName.InnerText = ""
                        End If
                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("DoctorName")) Then
                            DivDoctor.InnerText = PatientHeaderDetails.Rows(0)("DoctorName").ToString().Trim()
                            ' DoctorCode is read only when DoctorName is not null, so both fields
                            ' are filled or cleared together.
                            hdnDoctorCode.Value = PatientHeaderDetails.Rows(0)("DoctorCode").ToString().Trim()
                        Else
                            DivDoctor.InnerText = ""
                            hdnDoctorCode.Value = ""
                        End If

                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("PatientSexName")) Then
                            DivSex.InnerText = PatientHeaderDetails.Rows(0)("PatientSexName").ToString().Trim()
                            hdnSex.Value = PatientHeaderDetails.Rows(0)("PatientSexCode").ToString().Trim()
                        Else
                            DivSex.InnerText = ""
                            hdnSex.Value = ""
                        End If
                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("PatientAge")) Then
                            DivAge.InnerText = PatientHeaderDetails.Rows(0)("PatientAge").ToString().Trim()
                            ' The three age-part hidden fields are set only in this branch. When
                            ' PatientAge is null they keep their prior values rather than being
                            ' cleared.
                            hdnYearAge.Value = PatientHeaderDetails.Rows(0)("PTN_YEARAGE").ToString().Trim()
                            hdnMothAge.Value = PatientHeaderDetails.Rows(0)("PTN_MONTHAGE").ToString().Trim()
                            hdnDayAge.Value = PatientHeaderDetails.Rows(0)("PTN_DAYAGE").ToString().Trim()
                        Else
                            DivAge.InnerText = ""
                        End If
                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("HospitalName")) Then
                            ' The replace is case-sensitive and touches only the exact substring
                            ' "Mes " followed by a space.
                            DivHospitalClinic.InnerText = PatientHeaderDetails.Rows(0)("HospitalName").ToString().Trim().Replace("Mes ", "MES ")
                            hdnHospitalCode.Value = PatientHeaderDetails.Rows(0)("HospitalCode").ToString().Trim()
                        Else
                            DivHospitalClinic.InnerText = ""
                            hdnHospitalCode.Value = ""
                        End If
                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("LOCATIONTYPE")) Then
                            DivLocationType.InnerText = Trim(PatientHeaderDetails.Rows(0)("LOCATIONTYPE").ToString())
                        Else
                            DivLocationType.InnerText = ""
                        End If
                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("LOCATIONNAME")) Then
                            DivLocationName.InnerText = Trim(PatientHeaderDetails.Rows(0)("LOCATIONNAME").ToString())
                        Else
                            DivLocationName.InnerText = ""
                        End If
                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("SPECIALITYNAME")) Then
                            DivUnitName.InnerText = Trim(PatientHeaderDetails.Rows(0)("SPECIALITYNAME").ToString())
                        Else
                            DivUnitName.InnerText = ""
                        End If
                        If Not IsDBNull(PatientHeaderDetails.Rows(0)("DEPARTMENT")) Then
                            DivDepartment.InnerText = Trim(PatientHeaderDetails.Rows(0)("DEPARTMENT").ToString())
                        Else
                            DivDepartment.InnerText = ""
                        End If
                    End If

                    ' Sample and worklist numbers are assigned only when present. A null or
                    ' missing row leaves the divs with their markup content instead of clearing
                    ' them.
                    Dim ResultScreenBarcodeNo As DataTable = New LabResultBLL().GetHeaderResultScreenSampleNo(hdnBillBookNo.Value, hdnBillNo.Value, hdnTestCode.Value)
                    If ResultScreenBarcodeNo.Rows.Count > 0 Then

                        If Not IsDBNull(ResultScreenBarcodeNo.Rows(0)("Sampleno")) Then
                            DivSampleno.InnerText = ResultScreenBarcodeNo.Rows(0)("Sampleno").ToString().Trim
                        End If
                        If Not IsDBNull(ResultScreenBarcodeNo.Rows(0)("Worklistno")) Then
                            DivWorklistno.InnerText = ResultScreenBarcodeNo.Rows(0)("Worklistno").ToString().Trim
                        End If
                    End If
                    SetDefaultSpecimenAndInvstgn()
                    ' Runs after the hidden fields are filled, because it takes their trimmed
                    ' values as the keys for the saved result.
                    LoadPreExistingData(hdnBillBookNo.Value.Trim, hdnBillNo.Value.Trim, hdnTestCode.Value.Trim, hdnTestGroup.Value.Trim, hdnUserCode.Value.Trim)

                End If

                ' Tabs are made visible even when the query string was incomplete.
                divTab1.Style("display") = "block"
                tabOrg1.Style("display") = "inline"
                tabOrg2.Style("display") = "inline"
                tabOrg3.Style("display") = "inline"
                tabOrg4.Style("display") = "inline"
                LoadRights()
                Dim flag As Int32 = 0
                ' Select with a filter expression counts the cached rights rows for that menu id.
                ' Any match, even one, enables the lab-tech field. LoadRights must run first, or
                ' the ViewState cast yields Nothing.
                flag = CType(ViewState("Rights"), DataTable).Select("CMENU_UNIQUEID='ALLOW_LABTECH_CHANGE'").Count
                If flag > 0 Then
                    txtDoneBy.Disabled = False
                Else
                    txtDoneBy.Disabled = True
                End If

                flag = CType(ViewState("Rights"), DataTable).Select("CMENU_UNIQUEID='PROVI_RESULTMARK_INENTRY'").Count
                If flag > 0 Then
                    ' Enabling works by removing the HTML disabled attribute rather than through a
                    ' server property, so the checkbox state travels in the rendered markup.
                    chkProvisionalResult.Attributes.Remove("disabled")
                Else
                    chkProvisionalResult.Attributes.Add("disabled", "disabled")
                End If

                flag = CType(ViewState("Rights"), DataTable).Select("CMENU_UNIQUEID='DIRCT_APRO_MICROBIO_ENTRY'").Count
                If flag > 0 Then
                    chkApproveResult.Attributes.Remove("disabled")
                Else
                    chkApproveResult.Attributes.Add("disabled", "disabled")
                End If
                loadWBKeys()
                LoadTemplates()
                ' Defaults to "Y" and only changes below when the hide-result box ends up checked.
                hidRights.Value = "Y"

                ' Status values map as follows: "P" checks provisional, "Y" checks approved, and
                ' anything else clears both, so the two boxes are never both checked from here.
                Dim dtHidden As DataTable = New LabResultBLL().GetProvionalAndHideStatus(hdnBillBookNo.Value.Trim, hdnBillNo.Value.Trim, hdnTestCode.Value.Trim, hdnTestGroup.Value.Trim)
                If dtHidden.Rows.Count > 0 Then
                    If dtHidden.Rows(0)("ProvisionalResult") = "P" Then
                        chkProvisionalResult.Checked = True
                        chkApproveResult.Checked = False
                    ElseIf dtHidden.Rows(0)("ProvisionalResult") = "Y" Then
                        chkProvisionalResult.Checked = False
                        chkApproveResult.Checked = True
                    Else
                        chkProvisionalResult.Checked = False
                        chkApproveResult.Checked = False
                    End If
                    ' When HideResult is not "Y", the box is cleared on the server and by a queued
                    ' client script. A VIP/VVIP ptType then sets it back on the server, so those
                    ' patients stay hidden.
                    If dtHidden.Rows(0)("HideResult") = "Y" Then
                        chkHideResult.Checked = True
                    Else
                        chkHideResult.Checked = False
                        objGenFun.RunScript(HttpContext.Current.Handler, "$('#chkHideResult').prop('checked', false);", True)
                        If Len(HttpContext.Current.Request("ptType")) > 0 Then
                            If HttpContext.Current.Request("ptType").Trim().ToLower() = "vip" Then
                                chkHideResult.Checked = True
                            ElseIf HttpContext.Current.Request("ptType").Trim().ToLower() = "vvip" Then
                                chkHideResult.Checked = True
                            End If
                        End If
                    End If
                End If
                LoadMandatoryFields()
                LoadRights()

                If chkHideResult.Checked Then
                    ' Only reached for hidden results. Users lacking ALLOW_TO_VIEW_HIDDEN_RESU get
                    ' "N" both in the hidden field and through setVIEW_HIDDEN on the client.
                    If CType(ViewState("Rights"), DataTable).Select("CMENU_UNIQUEID='ALLOW_TO_VIEW_HIDDEN_RESU'").Count > 0 Then
                        hidRights.Value = "Y"
                        objGenFun.RunScript(Me, "setVIEW_HIDDEN('Y');", True)
                    Else
                        hidRights.Value = "N"
                        objGenFun.RunScript(Me, "setVIEW_HIDDEN('N');", True)
                    End If
                End If
                LoadCombos()

                ' Uses a 12-hour clock with an AM/PM marker in invariant culture, so a receipt at
                ' 14:05 shows its time part as "02:05 PM".
                txtDateTimeOfReceipt.Value = DateTime.Now.ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture)

            Catch ex As Exception
                ' Only the message is logged, and the page still renders with whatever was set
                ' before the failure. Controls after the failing step keep their markup defaults.
                objGenFun.AddToLogFile("Microbiology Page Load Error : " & ex.Message, Nothing, "", "")
            End Try
        End If

        ' Queued on every request, postbacks included, outside the try block, so the tabs
        ' initialise even after a load error.
        RunScript("loadTabs();", True)
    End Sub

    Private Sub loadWBKeys()
        Dim flag As Int32 = 0
        ' CInt turns a missing setting into 0, which falls to the "N" branch. A non-numeric value
        ' throws, and Page_Load's catch logs it.
        flag = CInt(ConfigurationManager.AppSettings("MicroCompletedResult"))
        ' Only the exact value 1 shows the result-completed marker and sets its hidden flag to
        ' "Y".
        If flag = 1 Then
            hdnRsltCompltd.Value = "Y"
            spnResultCompletd.Visible = True
        Else
            hdnRsltCompltd.Value = "N"
            spnResultCompletd.Visible = False
        End If

    End Sub
    Private Sub LoadTemplates()
        ' Binds the remark codes as item values and their descriptions as display text. Any
        ' selection already on the list is lost when DataBind runs.
        Dim dtTemplates As DataTable = New LabResultBLL().GetComonRemarks("")
        chkListGrossTemplates.DataSource = dtTemplates
        chkListGrossTemplates.DataValueField = "cr_code"
        chkListGrossTemplates.DataTextField = "crc_desc"
        chkListGrossTemplates.DataBind()
    End Sub

    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag = True Then
            ' Wrapping in a document-ready handler delays the script until the page's elements
            ' exist, so selectors such as #chkCancelOtherTests find their targets.
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ' The key combines the current second with a pseudo-random suffix. Several scripts
        ' registered in one request therefore get distinct keys, because ScriptManager skips a
        ' second block registered under the same type and key.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType, DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub
    Private Sub LoadRights()
        Dim oBLLMenu As MenuBLL
        Dim odtGetGroup As DataTable
        oBLLMenu = New MenuBLL
        ' The rights table is keyed by the session's HoCode, UserCode and UserName. It is stored
        ' in ViewState so Page_Load's filter expressions can query it, and it survives in the
        ' page's state across postbacks.
        odtGetGroup = oBLLMenu.GetUserMenuData(Session("HoCode"), Session("UserCode"), Session("UserName"), "LR", "S", "")
        ViewState("Rights") = odtGetGroup
    End Sub


End Class
