Namespace Cylaza.Mediware.CAS.Domain

    Public Class SettingsBLL

        ''' <summary>
        ''' The mandatory fields (MDC_SCREEN, MDC_FIELD) of a module.
        ''' </summary>
        Public Function GetMandatoryFieldsForModule(ByVal ModuleCode As String) As DataTable
            Return Query("select mdc_screen, mdc_field from mandatory_field where module = @p0", ModuleCode)
        End Function

    End Class

End Namespace
