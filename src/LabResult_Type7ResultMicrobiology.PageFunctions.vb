Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Reflection
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain


Partial Public Class LabResult_Type7ResultMicrobiology
    Inherits System.Web.UI.Page

#Region "Page Components"
#End Region

#Region "Page Functions"
    ''' <summary>
    ''' Returns one entry per antibiotic row found for the organism code, for client-side script
    ''' that calls this page method. Each nullable column becomes an empty string, so the client
    ''' never receives a null field.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function FillAntibioticList(OrganismCode As String) As AntibioticList()

        Dim genFunction As New GenFunction
        ' The list is declared outside the Try, so the catch block can return the entries built
        ' before a failure. When no rows exist, it is returned empty.
        Dim antiDtoItems As New List(Of AntibioticList)

        Try

            Dim tmpDt As DataTable

            ' An organism code with no matching antibiotics yields zero rows, which produces an
            ' empty array rather than an error.
            tmpDt = New LabResultBLL().GetAntibioticsWithOrganismCode(OrganismCode)

            If tmpDt.Rows.Count > 0 Then

                For Each row As DataRow In tmpDt.Rows

                    Dim tmpDTO As New AntibioticList

                    ' The same pattern repeats for each column below: a DBNull becomes an empty
                    ' string, and any other value is converted on assignment to the property.
                    If Not IsDBNull(row("AN_CODE")) = True Then
                        tmpDTO.AntibioticCode = row("AN_CODE")
                    Else
                        tmpDTO.AntibioticCode = ""
                    End If

                    If Not IsDBNull(row("ANC_DESC")) = True Then
                        tmpDTO.AntibioticName = row("ANC_DESC")
                    Else
                        tmpDTO.AntibioticName = ""
                    End If

                    If Not IsDBNull(row("ANC_ALIAS")) = True Then
                        tmpDTO.AntibioticAlias = row("ANC_ALIAS")
                    Else
                        tmpDTO.AntibioticAlias = ""
                    End If

                    If Not IsDBNull(row("ANC_MINIM")) = True Then
                        tmpDTO.AntibioticValueMinimum = row("ANC_MINIM")
                    Else
                        tmpDTO.AntibioticValueMinimum = ""
                    End If

                    If Not IsDBNull(row("US_CODE")) = True Then
                        tmpDTO.AntibioticCreatedUser = row("US_CODE")
                    Else
                        tmpDTO.AntibioticCreatedUser = ""
                    End If

                    If Not IsDBNull(row("ANC_MINIMUM")) = True Then
                        tmpDTO.AntibioticRangeMinimum = row("ANC_MINIMUM")
                    Else
                        tmpDTO.AntibioticRangeMinimum = ""
                    End If

                    If Not IsDBNull(row("AOC_SENSRANGE")) = True Then
                        tmpDTO.AntiSesnsitiveRange = row("AOC_SENSRANGE")
                    Else
                        tmpDTO.AntiSesnsitiveRange = ""
                    End If

                    If Not IsDBNull(row("AOC_MODERANGE")) = True Then
                        tmpDTO.AntiModSesnsitiveRange = row("AOC_MODERANGE")
                    Else
                        tmpDTO.AntiModSesnsitiveRange = ""
                    End If

                    If Not IsDBNull(row("AOC_RESIRANGE")) = True Then
                        tmpDTO.AntiResistiveRange = row("AOC_RESIRANGE")
                    Else
                        tmpDTO.AntiResistiveRange = ""
                    End If

                    ' An entry is added only after all nine columns are read, so a missing column
                    ' throws before this row is added and leaves only earlier rows in the result.
                    antiDtoItems.Add(tmpDTO)

                Next

                Return antiDtoItems.ToArray()

            Else

                Return antiDtoItems.ToArray()

            End If

        Catch ex As Exception
            ' A failure is only logged, and the caller cannot tell it apart from a short or empty
            ' list.
            genFunction.AddToLogFile("Microbiology FillAntibioticList Error : " + ex.Message, Nothing, "", "")
            Return antiDtoItems.ToArray()
        End Try

    End Function

    ''' <summary>
    ''' Only the first master entry is saved, and the string returned tells the client the outcome:
    ''' "F" for failure, "V" passed through as returned by the save, and any other value for a
    ''' completed save. An empty list throws on indexing and ends as "F".
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function saveMicrobiologyResult(tmpMastDtoItems As List(Of MicrobiologyResultMaster), RequiredAction As String, CancelFurther As String, CompleteResult As String, chkWebKey As String) As String

        Dim genFunction As New GenFunction

        Try

            Dim tmpResult As String
            Dim LabResultBLL As New Cylaza.Mediware.CAS.Domain.LabResultBLL
            Dim tmpMasterDTO As MicrobiologyResultMaster

            ' The same first entry supplies the keys used to reload the screen after a successful
            ' save.
            tmpMasterDTO = tmpMastDtoItems(0)

            tmpResult = LabResultBLL.SaveMicrobiologyResultType7(tmpMastDtoItems(0), RequiredAction, CancelFurther, CompleteResult, chkWebKey)

            ' The business layer's "F" is turned into an exception so it shares the logging path
            ' with real errors and still returns "F".
            If tmpResult = "F" Then

                Throw New Exception("Something went wrong, unable to save the result")

            ElseIf tmpResult = "V" Then

                ' A "V" result returns at once, without reloading data or re-checking print
                ' rights.
                Return ("V")

            Else

                ' After a save, the stored entry is read back, and scripts are queued to refresh
                ' the technician, status checkboxes and print button.
                LoadPreExistingData(tmpMasterDTO.BillBookNo, tmpMasterDTO.BillNo, tmpMasterDTO.TestName, tmpMasterDTO.TestGroup, tmpMasterDTO.UserCode)

                ' "U" is passed because a saved result now exists, so users holding the
                ' view-hidden right get the print button enabled.
                ConfirmWhetherEligibleToViewPreview("U")

                Return (tmpResult)

            End If

        Catch ex As Exception
            genFunction.AddToLogFile("Microbiology Result Saving Error : " + ex.Message, Nothing, "", "")
            Return ("F")

        End Try

    End Function

    ''' <summary>
    ''' Returns the stored result for the bill book, bill and test, or whatever the business layer
    ''' gives when none exists. No errors are caught here.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function GetExistingData(BillBookNo As String, BillNo As String, Test As String) As MicrobiologyResultMaster

        Return New LabResultBLL().GetExistingMicrobiologyResultType7(BillBookNo, BillNo, Test)

    End Function

    ''' <summary>
    ''' Queues client scripts that fill the default technician and set the provisional, approve and
    ''' hide checkboxes from stored status, then sets the print button. It returns True only when a
    ''' status row was found.
    ''' </summary>
    Public Shared Function LoadPreExistingData(Optional BillBookNo As String = "", Optional BillNo As String = "", Optional TestCode As String = "", Optional TestGroup As String = "", Optional UserCode As String = "") As Boolean

        Dim genFunction As New GenFunction

        Dim tmpDT, tmpDT2 As DataTable
        Dim DefaultTechName As String
        Dim IuString As String
        Dim lastRecordDetails As MicrobiologyResultMaster
        Dim DefaultTechCode As String

        DefaultTechCode = ""
        DefaultTechName = ""
        ' The first technician row linked to the user supplies the defaults. With no row, both
        ' stay empty and empty strings are passed to FillExistingDatas.
        tmpDT2 = New LabResultBLL().GetDefaultLabTechnician(UserCode)
        If tmpDT2.Rows.Count > 0 Then

            DefaultTechName = tmpDT2.Rows(0).Item("LTC_DESC")
            DefaultTechCode = tmpDT2.Rows(0).Item("LT_CODE")

        End If
        ' "I" means no stored result, and "U" means one exists. The value controls the print
        ' button in ConfirmWhetherEligibleToViewPreview.
        IuString = "I"

        ' If any of the three keys is empty, the lookup is skipped and this new object stays
        ' non-null, so IuString still becomes "U".
        lastRecordDetails = New MicrobiologyResultMaster

        If Len(BillBookNo) > 0 And Len(BillNo) > 0 And Len(TestCode) > 0 Then

            lastRecordDetails = New LabResultBLL().GetExistingMicrobiologyResultType7(BillBookNo, BillNo, TestCode)

        End If

        If lastRecordDetails IsNot Nothing Then

            IuString = "U"

        End If

        ' The technician code and name are placed inside single quotes in the script without
        ' escaping, so a quote in either value would end the string literal.
        genFunction.RunScript(HttpContext.Current.Handler, "FillExistingDatas('" + DefaultTechCode.Trim() + "','" + DefaultTechName.Trim() + "');", True)

        ' With no status row, the checkboxes are left as they are, the print button is not
        ' touched, and False is returned.
        tmpDT = New LabResultBLL().GetProvionalAndHideStatus(BillBookNo, BillNo, TestCode, TestGroup)

        If tmpDT.Rows.Count > 0 Then

            ' "P" checks only provisional and "Y" only approve. Any other value clears both.
            If tmpDT.Rows(0).Item("ProvisionalResult") = "P" Then

                genFunction.RunScript(HttpContext.Current.Handler, "$('#chkProvisionalResult').prop('checked', true);", True)
                genFunction.RunScript(HttpContext.Current.Handler, "$('#chkApproveResult').prop('checked', false);", True)

            ElseIf tmpDT.Rows(0).Item("ProvisionalResult") = "Y" Then

                genFunction.RunScript(HttpContext.Current.Handler, "$('#chkProvisionalResult').prop('checked', false);", True)
                genFunction.RunScript(HttpContext.Current.Handler, "$('#chkApproveResult').prop('checked', true);", True)

            Else

                genFunction.RunScript(HttpContext.Current.Handler, "$('#chkProvisionalResult').prop('checked', false);", True)
                genFunction.RunScript(HttpContext.Current.Handler, "$('#chkApproveResult').prop('checked', false);", True)

            End If

            ' A stored "Y" keeps the result hidden. Otherwise it is shown, unless ptType is VIP or
            ' VVIP, which hides it again on the client.
            If tmpDT.Rows(0).Item("HideResult") = "Y" Then

                genFunction.RunScript(HttpContext.Current.Handler, "$('#chkHideResult').prop('checked', true);", True)
                ConfirmWhetherEligibleToViewPreview(IuString)

            Else

                genFunction.RunScript(HttpContext.Current.Handler, "$('#chkHideResult').prop('checked', false);", True)

                If Len(HttpContext.Current.Request("ptType")) > 0 Then

                    If HttpContext.Current.Request("ptType").Trim().ToLower() = "vip" OrElse HttpContext.Current.Request("ptType").Trim().ToLower() = "vvip" Then

                        genFunction.RunScript(HttpContext.Current.Handler, "$('#chkHideResult').prop('checked', true);", True)
                        ' For VIP and VVIP patients, the rights check runs here and again just
                        ' below, so its scripts are queued twice.
                        ConfirmWhetherEligibleToViewPreview(IuString)

                    End If

                End If

                ConfirmWhetherEligibleToViewPreview(IuString)

            End If

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Reloads the stored state from the keys kept in hidden fields by the first page load.
    ''' </summary>
    Protected Sub BTNretriveOldData_ServerClick(sender As Object, e As System.EventArgs) Handles BTNretriveOldData.ServerClick

        LoadPreExistingData(hdnBillBookNo.Value.Trim, hdnBillNo.Value.Trim, hdnTestCode.Value.Trim, hdnTestGroup.Value.Trim, hdnUserCode.Value.Trim)

    End Sub

    ''' <summary>
    ''' Prepares a one-row print request in Session("PrintData") and returns "T". It returns "B"
    ''' when the first matching verification row is already marked "B", and "F" on any failure.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function printingInformation(BillBookNo As String, BillNo As String, BmNo As String, TestCode As String, TestGroup As String) As String

        Dim genFunction As New GenFunction

        Try
            ' The test code is trimmed and has its single quotes doubled before it is joined into
            ' the SQL filter, which restricts verification rows to report type M.
            Dim tmpdatatable As DataTable = New LabResultBLL().GetResultVerification("", HttpContext.Current.Session("lbCode"), " and TESTRESULT.PDC_TESTREPTYPE in ('M') and testresult.TSC_PDCODESUB='" + Trim(TestCode).Replace("'", "''") + "' ", HttpContext.Current.Session("HoCode"), BillBookNo, "", False, False, False, "")

            If tmpdatatable.Rows.Count > 0 Then

                ' Only the first row is inspected. A test whose first row is not "B" goes on to
                ' the print setup.
                If tmpdatatable.Rows(0).Item("tsc_printed") = "B" Then

                    Return ("B")

                End If

            End If

            ' The seven columns match the table built in btnViewpreResult_ServerClick, so both
            ' fill Session("PrintData") with the same layout.
            Dim bmTable As New DataTable

            bmTable.Columns.Add("BmcSlno")
            bmTable.Columns.Add("BmcCnt")
            bmTable.Columns.Add("BmNo")
            bmTable.Columns.Add("PdCode")
            bmTable.Columns.Add("PdSubCode")
            bmTable.Columns.Add("REPTYPE")
            bmTable.Columns.Add("PGCODE")

            Dim bmRow As DataRow

            bmRow = bmTable.NewRow()
            bmRow("BmcSlno") = BillBookNo
            bmRow("BmcCnt") = BillNo
            bmRow("BmNo") = BmNo
            bmRow("PdCode") = TestGroup
            bmRow("PdSubCode") = TestCode
            ' The report type is fixed as "M" to match the filter used in the verification query
            ' above.
            bmRow("REPTYPE") = "M"

            Dim tmpRegdescdt As DataTable = New LabResultBLL().GetPROGROUPcodeName(BillBookNo, BillNo, TestCode, TestGroup)

            ' A missing procedure-group row aborts with an exception, so "F" is returned and
            ' nothing is stored in the session.
            If tmpRegdescdt.Rows.Count > 0 Then

                bmRow("PGCODE") = tmpRegdescdt.Rows(0).Item("PG_CODE")

            Else
                Throw New Exception("Unable to filter information")
            End If

            bmTable.Rows.Add(bmRow)

            If bmTable.Rows.Count > 0 Then

                ' This replaces any print data an earlier request left in the session.
                HttpContext.Current.Session("PrintData") = bmTable
                Return ("T")

            Else
                Return ("F")
            End If

        Catch ex As Exception
            genFunction.AddToLogFile("Microbiology printing Error : " + ex.Message, Nothing, "", "")
            Return ("F")
        End Try

    End Function

    ''' <summary>
    ''' Enables the print button only when the user holds the view-hidden right and the result
    ''' already exists (IUstr is not "I"). Every other case disables it.
    ''' </summary>
    Public Shared Sub ConfirmWhetherEligibleToViewPreview(IUstr As String)

        Dim genFunction As New GenFunction

        Try

            Dim tmpMenuBll As New MenuBLL
            Dim ResultRights As DataTable

            ' The same menu-rights query as LoadRights is repeated here, because this shared
            ' method cannot read the page's ViewState.
            ResultRights = tmpMenuBll.GetUserMenuData(HttpContext.Current.Session("HoCode"), HttpContext.Current.Session("UserCode"), HttpContext.Current.Session("UserName"), "LR", "S", "")

            If ResultRights.Rows.Count > 0 Then

                Dim tmpRow As Integer

                ' A right counts as granted when at least one row carries this unique ID.
                ' Duplicate rows still count as one grant.
                tmpRow = ResultRights.Select("CMENU_UNIQUEID='ALLOW_TO_VIEW_HIDDEN_RESU'").Count

                If tmpRow > 0 Then

                    If IUstr <> "I" Then

                        genFunction.RunScript(HttpContext.Current.Handler, "$('#btnPrint').removeAttr('disabled');", True)

                    Else

                        genFunction.RunScript(HttpContext.Current.Handler, "$('#btnPrint').attr('disabled','disabled');", True)

                    End If

                Else

                    genFunction.RunScript(HttpContext.Current.Handler, "$('#btnPrint').attr('disabled','disabled');", True)

                End If

            Else

                ' An empty rights table is treated as an error, so the catch logs it and shows a
                ' warning instead of changing the button.
                Throw New Exception("Unable to access rights")

            End If

        Catch ex As Exception
            genFunction.AddToLogFile("Microbiology ConfirmWhetherEligibleToViewPreview Error : " + ex.Message, Nothing, "", "")
            genFunction.RunScript(HttpContext.Current.Handler, "ShowError('Warning','Unable to confirm rights');", True)

        End Try

    End Sub

    ''' <summary>
    ''' Fills the specimen and investigation boxes and their hidden text and code fields from the
    ''' test's defaults. Each pair is handled on its own, so one may be filled while the other is
    ''' cleared.
    ''' </summary>
    Sub SetDefaultSpecimenAndInvstgn()

        Dim specimenAndInvstgn As DataTable = New LabResultBLL().GetDefaultSpecimenAndInvstgn(hdnTestCode.Value)

        If specimenAndInvstgn.Rows.Count > 0 Then

            ' Both code and name must be non-null and non-blank after trimming. Otherwise all
            ' three specimen fields are cleared, so a code never appears without its name.
            If Not IsDBNull(specimenAndInvstgn.Rows(0)("SPECIMENCODE")) = True AndAlso Not IsDBNull(specimenAndInvstgn.Rows(0)("SPECIMENNAME")) = True AndAlso Len(Trim(specimenAndInvstgn.Rows(0)("SPECIMENCODE"))) > 0 AndAlso Len(Trim(specimenAndInvstgn.Rows(0)("SPECIMENNAME"))) > 0 Then
                txtSpecimen.Value = Trim(specimenAndInvstgn.Rows(0)("SPECIMENNAME"))
                hdnTXTspecimen.Value = Trim(specimenAndInvstgn.Rows(0)("SPECIMENNAME"))
                hdnVALspecimen.Value = Trim(specimenAndInvstgn.Rows(0)("SPECIMENCODE"))
            Else
                txtSpecimen.Value = ""
                hdnTXTspecimen.Value = ""
                hdnVALspecimen.Value = ""
            End If

            If Not IsDBNull(specimenAndInvstgn.Rows(0)("INVGSTCODE")) = True AndAlso Not IsDBNull(specimenAndInvstgn.Rows(0)("INVGSTNAME")) = True AndAlso Len(Trim(specimenAndInvstgn.Rows(0)("INVGSTCODE"))) > 0 AndAlso Len(Trim(specimenAndInvstgn.Rows(0)("INVGSTNAME"))) > 0 Then
                txtInvestigation.Value = Trim(specimenAndInvstgn.Rows(0)("INVGSTNAME"))
                hdnTXTinvestigation.Value = Trim(specimenAndInvstgn.Rows(0)("INVGSTNAME"))
                hdnVALinvestigation.Value = Trim(specimenAndInvstgn.Rows(0)("INVGSTCODE"))
            Else
                txtInvestigation.Value = ""
                hdnTXTinvestigation.Value = ""
                hdnVALinvestigation.Value = ""
            End If

        Else

            ' With no default row, all six fields are cleared, which overwrites any values left
            ' from an earlier load.
            txtSpecimen.Value = ""
            hdnTXTspecimen.Value = ""
            hdnVALspecimen.Value = ""

            txtInvestigation.Value = ""
            hdnTXTinvestigation.Value = ""
            hdnVALinvestigation.Value = ""

        End If

    End Sub

    ''' <summary>
    ''' Builds a print list from the bill book's results and opens the preview. Rows already marked
    ''' "B" are left out, and hidden results are kept only for users with the view-hidden right.
    ''' </summary>
    Protected Sub btnViewpreResult_ServerClick(sender As Object, e As EventArgs) Handles btnViewpreResult.ServerClick

        Dim genFunction As New GenFunction

        Try

            Dim ResultDt As DataTable
            Dim BmcSlno As String = Request("BmcSlno")
            Dim ReportType As String = Request("PdcReptype")
            Dim PtNo As String = Request("Ptno")

            Dim authRow As DataRow
            Dim ResultRights As DataTable
            Dim ResultCount As Integer
            Dim frmReason, urlStr As String

            ' The count is computed once before the loop and reused for every hidden row.
            ResultRights = New MenuBLL().GetUserMenuData(HttpContext.Current.Session("HoCode"), HttpContext.Current.Session("UserCode"), HttpContext.Current.Session("UserName"), "LR", "S", "")
            ResultCount = ResultRights.Select("CMENU_UNIQUEID='ALLOW_TO_VIEW_HIDDEN_RESU'").Count

            Dim authTable As New DataTable
            authTable.Columns.Add("BmcSlno")
            authTable.Columns.Add("BmcCnt")
            authTable.Columns.Add("BmNo")
            authTable.Columns.Add("PdCode")
            authTable.Columns.Add("PdSubCode")
            authTable.Columns.Add("REPTYPE")
            authTable.Columns.Add("PGCODE")

            ' Only BmcSlno from the query string filters the rows. ReportType and PtNo are read
            ' but not used later in this method.
            ResultDt = New LabResultBLL().GetSelectedResultForTempPrint(BmcSlno)

            For Each row In ResultDt.Rows

                ' A new row is created on each pass but added only when it qualifies. Rows that
                ' are skipped are never attached to the table.
                authRow = authTable.NewRow()

                ' Printed status "B" excludes the row whatever its hide flag or the user's rights.
                If Not row("tsc_printed") = "B" Then

                    If row("tsc_resulthideParam") = "Y" Then

                        ' For example, a hidden row is dropped for a user with no view-hidden rows
                        ' (count 0), and a visible row is added for any user.
                        If ResultCount > 0 Then

                            authRow("BmcSlno") = row("BMC_SLNO")
                            authRow("BmcCnt") = row("BMC_CNT")
                            authRow("BmNo") = row("BM_NO")
                            authRow("PdCode") = row("pd_code")
                            authRow("PdSubCode") = row("TSC_PDCODESUB")
                            authRow("REPTYPE") = row("PDC_TESTREPTYPE")
                            authRow("PGCODE") = row("PG_CODE")

                            authTable.Rows.Add(authRow)

                        End If

                    Else

                        authRow("BmcSlno") = row("BMC_SLNO")
                        authRow("BmcCnt") = row("BMC_CNT")
                        authRow("BmNo") = row("BM_NO")
                        authRow("PdCode") = row("pd_code")
                        authRow("PdSubCode") = row("TSC_PDCODESUB")
                        authRow("REPTYPE") = row("PDC_TESTREPTYPE")
                        authRow("PGCODE") = row("PG_CODE")

                        authTable.Rows.Add(authRow)
                    End If

                End If

            Next

            ' The preview opens only when at least one row qualified. Otherwise an error is shown
            ' and the session print data is left unchanged.
            If authTable.Rows.Count > 0 Then

                frmReason = "P"
                urlStr = "ResultPrintPreview.aspx?Page=ResultPreview"
                ' The resulting URL is
                ' "ResultPrintPreview.aspx?Page=ResultPreview&PrintStat=N&Mode=P".
                urlStr = urlStr + "&PrintStat=N&Mode=" + frmReason
                Session("PrintData") = authTable
                genFunction.RunScript(Me, "PrintPreview('" + urlStr + "');", False)

            Else
                genFunction.RunScript(Me, "ShowError('Error','No Result Found ! ');", False)
                Return
            End If

        Catch ex As Exception

            genFunction.RunScript(Me, "ShowError('Error','Failed to Load Previous Result Print !');", False)
            ' The log entry records the method name, request URL and exception source, so the
            ' failing preview can be traced to its query string.
            genFunction.AddToLogFile("Method Name : " + MethodBase.GetCurrentMethod.Name + " , Exception Name: " + ex.Message + " Exception Path : " + Request.RawUrl + " Exception Source : " + ex.Source, Nothing, "", "")

        End Try

    End Sub

#End Region

End Class
