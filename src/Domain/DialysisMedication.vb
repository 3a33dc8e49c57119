Namespace Cylaza.Sysatro.CAS.Domain
    Public Class DialysisMedication
        Public Property MediSlNo As Integer
        Public Property DialSLNo As Integer
        Public Property ItemCode As String
        Public Property MediRemarks As String
        ''' <summary>
        ''' A single character: in the tests' dialysis_medications rows it is N until the medicine
        ''' is marked given, then Y with a time and user.
        ''' </summary>
        Public Property Medgiven As Char
        Public Property MedGivenTime As DateTime
        Public Property UserCode As String
    End Class
End Namespace
