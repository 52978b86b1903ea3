Namespace Cylaza.Mediware.CAS.Domain

    Public Class MenuBLL

        ''' <summary>
        ''' The rights (CMENU_UNIQUEID) of the user in the hospital and module.
        ''' </summary>
        Public Function GetUserMenuData(ByVal HoCode As String, ByVal UserCode As String, ByVal UserName As String, ByVal ModuleCode As String, ByVal MenuType As String, ByVal ParentMenu As String) As DataTable
            Return Query("select cmenu_uniqueid from user_menu where ho_code = @p0 and us_code = @p1 and module = @p2", HoCode, UserCode, ModuleCode)
        End Function

    End Class

End Namespace
