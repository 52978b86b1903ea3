' Reads the lab result module's mandatory field settings. When organism growth is required, it
' adds a Mandatory CSS class to the first organism and growth inputs, and it sets a Y/N hidden
' flag.
Imports System.Data.SqlClient
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Cylaza
Imports Cylaza.Mediware.CAS.Domain

Partial Public Class LabResult_Type7ResultMicrobiology
    Inherits System.Web.UI.Page

    Private Sub LoadMandatoryFields()
        Dim Obj As New GenFunction
        Try
            Dim objBLL As New SettingsBLL
            Dim dt As DataTable = objBLL.GetMandatoryFieldsForModule("LR")
            If dt.Rows.Count > 0 Then
                ' Caching the whole settings table in ViewState keeps it across postbacks.
                ViewState.Item("Mandatory") = dt
                ' A row counts only if its screen and field text match these literals exactly.
                Dim totalCount As Integer = dt.Select("[MDC_SCREEN]='MICROBOLOGY RESULT ENTRY' AND [MDC_FIELD]='ORG_GROWTH'").Count

                If totalCount > 0 Then
                    Obj.RunScript(Me, "$('#txtOrganismName1').addClass('Mandatory'); $('#txtGrowthColonyMl1').addClass('Mandatory');", True)
                    hidOrgIsoMandatory.Value = "Y"
                Else
                    Obj.RunScript(Me, "$('#txtOrganismName1').removeClass('Mandatory'); $('#txtGrowthColonyMl1').removeClass('Mandatory');", True)
                    hidOrgIsoMandatory.Value = "N"
                End If
            Else
                ' With no settings rows, the cached table is cleared and both classes are removed,
                ' but hidOrgIsoMandatory keeps its previous value.
                ViewState.Item("Mandatory") = Nothing
                Obj.RunScript(Me, "$('#txtOrganismName1').removeClass('Mandatory'); $('#txtGrowthColonyMl1').removeClass('Mandatory');", True)
            End If
        Catch ex As Exception
            ' Any failure in the query or filter shows a client error dialog and is logged with
            ' method name, message and source rather than rethrown.
            Obj.RunScript(Me, "ShowError('Error','Failed to load mandatory fields !');", True)
            Obj.AddToLogFile("Method Name : " & System.Reflection.MethodBase.GetCurrentMethod().Name & ", Exception Name: " & ex.Message & " Exception Source : " & ex.Source, Nothing, "", "")
        End Try
    End Sub

End Class 'LabResult_Type7ResultMicrobiology
