Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    Public Class VitalsBLL

        Public Function GetVitalsRange(ptNo As String, text2 As String, text3 As String, text4 As String, visitType As String) As DataTable
            ' Returns a min and a max column each for temperature, pulse, weight, respiration and
            ' both blood pressures, aliased in quoted upper case so callers read them by those
            ' names. The rows are those whose visit_type equals visitType; with no match the table
            ' is empty, and several matches all come back.
            Return GetTable(
                "select temp_norm_min as ""TEMP_NORM_MIN"", temp_norm_max as ""TEMP_NORM_MAX"",
                        pulse_norm_min as ""PULSE_NORM_MIN"", pulse_norm_max as ""PULSE_NORM_MAX"",
                        weight_min as ""WEIGHT_MIN"", weight_max as ""WEIGHT_MAX"",
                        resp_norm_min as ""RESP_NORM_MIN"", resp_norm_max as ""RESP_NORM_MAX"",
                        sbp_norm_min as ""SBP_NORM_MIN"", sbp_norm_max as ""SBP_NORM_MAX"",
                        dbp_norm_min as ""DBP_NORM_MIN"", dbp_norm_max as ""DBP_NORM_MAX""
                   from vitals_ranges
                  where visit_type = @type",
                New NpgsqlParameter("type", visitType))
        End Function

    End Class
End Namespace
