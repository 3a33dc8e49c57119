Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    Public Class MenuBLL

        ' The user's rights rows for the module.
        Public Function GetUserMenuData(hoCode As String, userCode As String, userName As String, moduleCode As String, text5 As String, text6 As String) As DataTable
            ' The column is aliased in quoted upper case so callers find it as CMENU_UNIQUEID.
            ' Only rows matching both the user code and the module code come back, and there may
            ' be none.
            Return GetTable(
                "select cmenu_uniqueid as ""CMENU_UNIQUEID""
                   from user_rights
                  where us_code = @user and module_code = @module",
                New NpgsqlParameter("user", userCode),
                New NpgsqlParameter("module", moduleCode))
        End Function

    End Class
End Namespace
