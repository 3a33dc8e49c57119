Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    Public Class PatientBLL

        Public Sub SavePatientDiseasesStatus(ptNo As String, diseaseCode As String, status As Char)
            ' This is an upsert: the first call for a patient and disease inserts a row, and a
            ' later call overwrites only pdc_status. The Char status is sent as a one-character
            ' string.
            Execute(
                "insert into patient_disease_status (pt_no, disease_code, pdc_status)
                 values (@pt, @disease, @status)
                 on conflict (pt_no, disease_code) do update set pdc_status = excluded.pdc_status",
                New NpgsqlParameter("pt", ptNo),
                New NpgsqlParameter("disease", diseaseCode),
                New NpgsqlParameter("status", status.ToString))
        End Sub

    End Class
End Namespace
