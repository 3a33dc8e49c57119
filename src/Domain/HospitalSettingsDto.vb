Namespace Cylaza.Sysatro.CAS.Domain
    Public Class HospitalSettingsDto
        ''' <summary>
        ''' Left Nothing when GetHospitalSettings finds no hospital_settings row.
        ''' </summary>
        Public Property DefaultUnitOfTemp As String
    End Class
End Namespace
