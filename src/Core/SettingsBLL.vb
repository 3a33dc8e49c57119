Imports Cylaza.Sysatro.CAS.Domain

Namespace Cylaza.Sysatro.CAS.Core
    Public Class SettingsBLL

        Public Function GetHospitalSettings() As HospitalSettingsDto
            Dim dt As DataTable = GetTable("select default_unit_of_temp from hospital_settings")
            Dim settings As New HospitalSettingsDto
            ' With no settings row, the DTO comes back with DefaultUnitOfTemp still Nothing. With
            ' several rows, only the first row read is used, since the query sets no order.
            If dt.Rows.Count > 0 Then
                settings.DefaultUnitOfTemp = dt.Rows(0)("default_unit_of_temp").ToString
            End If
            Return settings
        End Function

    End Class
End Namespace
