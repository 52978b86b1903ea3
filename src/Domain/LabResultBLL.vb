Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Reads and writes the laboratory tables for the result entry screens.
    ''' </summary>
    Public Class LabResultBLL

        ''' <summary>The condition that picks one test's saved result in the micro_result tables.</summary>
        Private Const ResultKeys As String = " where billbookno = @p0 and billno = @p1 and testname = @p2"

        ''' <summary>
        ''' Returns the setting for the hospital code as text, or "" when no row matches. A NULL
        ''' column also becomes "", because DBNull converts to an empty string.
        ''' </summary>
        Public Function GetMicTypeFormat(ByVal HoCode As String) As String
            Dim dt As DataTable = Query("select mhc_mictypeformat from multihosp_parameter where ho_code = @p0", HoCode)
            Return If(dt.Rows.Count > 0, dt.Rows(0)(0).ToString(), "")
        End Function

        Public Function GetMultiHospParameters(ByVal HoCode As String) As DataTable
            ' The table is returned as read and may have no rows, so callers must check Rows.Count
            ' before reading row 0.
            Return Query("select mhc_micronormalvalue from multihosp_parameter where ho_code = @p0", HoCode)
        End Function

        Public Function GetType7HeaderDetailsForResultScreen(ByVal BillBookNo As String) As DataTable
            ' patientage joins the three age parts, so 5, 3 and 2 give "5Y 3M 2D". In PostgreSQL,
            ' || with any NULL operand yields NULL, so one missing part empties the whole text,
            ' while the separate age columns are still returned.
            Return Query("select bm_no, patientno, patientname, doctorcode, doctorname, patientsexcode, patientsexname, " &
                         "ptn_yearage || 'Y ' || ptn_monthage || 'M ' || ptn_dayage || 'D' as patientage, ptn_yearage, ptn_monthage, ptn_dayage, " &
                         "hospitalcode, hospitalname, locationtype, locationname, specialityname, department from bill_master where bmc_slno = @p0", BillBookNo)
        End Function

        Public Function GetHeaderResultScreenSampleNo(ByVal BillBookNo As String, ByVal BillNo As String, ByVal TestCode As String) As DataTable
            Return Query("select sampleno, worklistno from test_result where bmc_slno = @p0 and bmc_cnt = @p1 and tsc_pdcodesub = @p2", BillBookNo, BillNo, TestCode)
        End Function

        Public Function GetDefaultSpecimenAndInvstgn(ByVal TestCode As String) As DataTable
            Return Query("select specimencode, specimenname, invgstcode, invgstname from lab_test where tsc_pdcodesub = @p0", TestCode)
        End Function

        Public Function GetComonRemarks(ByVal RemarkCode As String) As DataTable
            ' An empty RemarkCode makes the first condition true for every row, listing all
            ' remarks in code order, while a code returns only its own row. Nothing is bound as
            ' NULL, which satisfies neither condition and so returns no rows.
            Return Query("select cr_code, crc_desc from common_remarks where @p0 = '' or cr_code = @p0 order by cr_code", RemarkCode)
        End Function

        ''' <summary>
        ''' ProvisionalResult (Y, P or N) and HideResult of the saved result; no row when none is saved.
        ''' </summary>
        Public Function GetProvionalAndHideStatus(ByVal BillBookNo As String, ByVal BillNo As String, ByVal TestCode As String, ByVal TestGroup As String) As DataTable
            ' A saved result whose hideresult is NULL reads as 'N'. resultstatus is returned
            ' unchanged under the name provisionalresult.
            Return Query("select resultstatus as provisionalresult, coalesce(hideresult, 'N') as hideresult from micro_result" & ResultKeys, BillBookNo, BillNo, TestCode)
        End Function

        ''' <summary>
        ''' The choices (MA_CODE, MAC_DESC) of one list, such as "GS" for gram stain, whose text starts with SearchText.
        ''' </summary>
        Public Function GetMicroAgents(ByVal AgentType As String, ByVal SearchText As String) As DataTable
            ' SearchText is used as a prefix: "Sta" matches descriptions starting with "Sta", and
            ' an empty text matches every choice of the type. A % or _ inside it acts as a LIKE
            ' wildcard, and LIKE is case-sensitive in PostgreSQL.
            Return Query("select ma_code, mac_desc from micro_agent where ma_type = @p0 and mac_desc like @p1 || '%' order by ma_code", AgentType, SearchText)
        End Function

        Public Function GetAntibioticsWithOrganismCode(ByVal OrganismCode As String) As DataTable
            ' Lists only the antibiotics linked to the organism, each with that link's sensitive,
            ' moderate and resistant ranges, sorted by description.
            Return Query("select a.an_code, a.anc_desc, a.anc_alias, a.anc_minim, a.us_code, a.anc_minimum, o.aoc_sensrange, o.aoc_moderange, o.aoc_resirange " &
                         "from antibiotic_organism o join antibiotic a on a.an_code = o.an_code where o.organism_code = @p0 order by a.anc_desc", OrganismCode)
        End Function

        Public Function GetDefaultLabTechnician(ByVal UserCode As String) As DataTable
            Return Query("select lt_code, ltc_desc from lab_technician where us_code = @p0", UserCode)
        End Function

        ''' <summary>
        ''' The tests of a bill in the lab and hospital, narrowed by the SQL condition in Filter, which
        ''' names the test table as testresult.
        ''' </summary>
        Public Function GetResultVerification(ByVal FromDate As String, ByVal LbCode As String, ByVal Filter As String, ByVal HoCode As String, ByVal BillBookNo As String, ByVal ToDate As String, ByVal Verified As Boolean, ByVal Printed As Boolean, ByVal Cancelled As Boolean, ByVal PatientNo As String) As DataTable
            ' Filter is appended as raw SQL after the bound conditions. It must therefore begin
            ' with a joining word such as "and", and may only use the names testresult and
            ' bill_master. An empty Filter returns every test of the bill for that lab and
            ' hospital.
            Return Query("select testresult.* from test_result testresult join bill_master on bill_master.bmc_slno = testresult.bmc_slno " &
                         "where testresult.lb_code = @p0 and bill_master.ho_code = @p1 and testresult.bmc_slno = @p2 " & Filter, LbCode, HoCode, BillBookNo)
        End Function

        Public Function GetPROGROUPcodeName(ByVal BillBookNo As String, ByVal BillNo As String, ByVal TestCode As String, ByVal TestGroup As String) As DataTable
            Return Query("select pg_code from test_result where bmc_slno = @p0 and bmc_cnt = @p1 and tsc_pdcodesub = @p2 and pd_code = @p3", BillBookNo, BillNo, TestCode, TestGroup)
        End Function

        ''' <summary>
        ''' The tests of the bill that have a result and are not cancelled.
        ''' </summary>
        Public Function GetSelectedResultForTempPrint(ByVal BillBookNo As String) As DataTable
            ' Results are sorted by bill count and then by test code, so the printout order is the
            ' same on every call.
            Return Query("select t.bmc_slno, t.bmc_cnt, b.bm_no, t.pd_code, t.tsc_pdcodesub, t.pdc_testreptype, t.pg_code, t.tsc_printed, t.tsc_resulthideparam " &
                         "from test_result t join bill_master b on b.bmc_slno = t.bmc_slno where t.bmc_slno = @p0 and t.tsc_resultentered = 'Y' and t.tsc_cancelled = 'N' order by t.bmc_cnt, t.tsc_pdcodesub", BillBookNo)
        End Function

        ''' <summary>
        ''' The saved result with its organisms and antibiotic rows, or Nothing when none is saved.
        ''' </summary>
        Public Function GetExistingMicrobiologyResultType7(ByVal BillBookNo As String, ByVal BillNo As String, ByVal TestCode As String) As MicrobiologyResultMaster
            ' A test with no master row returns Nothing before the organism and antibiotic queries
            ' run.
            Dim dt As DataTable = Query("select * from micro_result" & ResultKeys, BillBookNo, BillNo, TestCode)
            If dt.Rows.Count = 0 Then Return Nothing
            Dim master As MicrobiologyResultMaster = Load(Of MicrobiologyResultMaster)(dt.Rows(0))
            ' All antibiotic rows of the test are read in one query and then split per organism
            ' below.
            Dim antibiotics As DataTable = Query("select * from micro_result_antibiotic" & ResultKeys & " order by slot, seq", BillBookNo, BillNo, TestCode)
            For Each row As DataRow In Query("select * from micro_result_organism" & ResultKeys & " order by slot", BillBookNo, BillNo, TestCode).Rows
                Dim organism As MicrobiologyResultOrganism = Load(Of MicrobiologyResultOrganism)(row)
                ' The slot number is placed in a DataTable filter expression, so the organism in
                ' slot 2 takes the rows where slot = 2. An organism with no matching rows gets an
                ' empty list.
                organism.Antibiotics = antibiotics.Select("slot = " & organism.Slot).Select(Function(r) Load(Of MicrobiologyResultAntibiotic)(r)).ToList()
                master.Organisms.Add(organism)
            Next
            Return master
        End Function

        ''' <summary>
        ''' Saves the whole result, replacing a saved one, and answers "I" (new) or "U" (replaced);
        ''' "V", saving nothing, when the saved result is approved; "F" on failure. RequiredAction
        ''' "A" approves, "P" marks provisional, "S" saves. CancelFurther "Y" cancels the bill's other
        ''' tests that have no result; CompleteResult "Y" with chkWebKey "Y" marks the test completed.
        ''' </summary>
        Public Function SaveMicrobiologyResultType7(ByVal master As MicrobiologyResultMaster, ByVal RequiredAction As String, ByVal CancelFurther As String, ByVal CompleteResult As String, ByVal chkWebKey As String) As String
            Try
                Dim keys() As Object = {master.BillBookNo, master.BillNo, master.TestName}
                Dim saved As DataTable = Query("select resultstatus from micro_result" & ResultKeys, keys)
                ' Only a saved status of "Y" blocks the save. A result saved as "P" or "N" is
                ' replaced.
                If saved.Rows.Count > 0 AndAlso saved.Rows(0)(0).ToString() = "Y" Then Return "V"
                ' Action "A" maps to "Y" and "P" maps to "P"; any other action, including "S",
                ' maps to "N".
                master.ResultStatus = If(RequiredAction = "A", "Y", If(RequiredAction = "P", "P", "N"))
                Using connection As NpgsqlConnection = Connect(), transaction As NpgsqlTransaction = connection.BeginTransaction()
                    ' The child tables are emptied before the master, the reverse of the insert
                    ' order below, which rewrites all three tables for this test.
                    For Each table As String In {"micro_result_antibiotic", "micro_result_organism", "micro_result"}
                        Execute(connection, "delete from " & table & ResultKeys, keys)
                    Next
                    ' The master row takes its key columns from its own fields. Organism and
                    ' antibiotic rows get the three key columns added in front of their fields.
                    Insert(connection, "micro_result", master, {}, {})
                    Dim keyNames() As String = {"billbookno", "billno", "testname"}
                    For Each organism As MicrobiologyResultOrganism In master.Organisms
                        Insert(connection, "micro_result_organism", organism, keyNames, keys)
                        For i As Integer = 0 To organism.Antibiotics.Count - 1
                            ' seq is the antibiotic's position in the list. An organism in slot 2
                            ' with three antibiotics writes (2,0), (2,1) and (2,2), so reloading
                            ' by slot and seq returns them in the same order.
                            Insert(connection, "micro_result_antibiotic", organism.Antibiotics(i), keyNames.Concat({"slot", "seq"}).ToArray(), keys.Concat({organism.Slot, i}).ToArray())
                        Next
                    Next
                    ' @p3 is "Y" only when HideResult is exactly "Y"; an empty value, "N" or
                    ' anything else stores "N".
                    Execute(connection, "update test_result set tsc_resultentered = 'Y', tsc_resulthideparam = @p3 where bmc_slno = @p0 and bmc_cnt = @p1 and tsc_pdcodesub = @p2", keys.Concat({If(master.HideResult = "Y", "Y", "N")}).ToArray())
                    If CancelFurther = "Y" Then
                        ' Cancels the bill's other tests that still have no result. The test being
                        ' saved is excluded by tsc_pdcodesub <> @p2.
                        Execute(connection, "update test_result set tsc_cancelled = 'Y' where bmc_slno = @p0 and bmc_cnt = @p1 and tsc_pdcodesub <> @p2 and tsc_resultentered = 'N'", keys)
                    End If
                    If CompleteResult = "Y" AndAlso chkWebKey = "Y" Then
                        ' Both flags must be "Y". Either one alone leaves the completed flag
                        ' unchanged.
                        Execute(connection, "update test_result set tsc_completed = 'Y' where bmc_slno = @p0 and bmc_cnt = @p1 and tsc_pdcodesub = @p2", keys)
                    End If
                    ' If any step throws before this commit, disposing the uncommitted transaction
                    ' rolls back the deletes as well. The catch then returns "F", and the
                    ' previously saved result stays in place.
                    transaction.Commit()
                End Using
                ' The answer depends on whether a row existed at the approval check, read before
                ' the transaction began.
                Return If(saved.Rows.Count > 0, "U", "I")
            Catch ex As Exception
                ' Only the message is logged; the exception is passed as Nothing, so no stack
                ' trace reaches the log.
                Call New GenFunction().AddToLogFile("SaveMicrobiologyResultType7 Error : " & ex.Message, Nothing, "", "")
                Return "F"
            End Try
        End Function

    End Class

End Namespace
