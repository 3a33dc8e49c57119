Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' The seven properties line up with the seven columns NewVisit supplies when it inserts a
    ''' dialysis_visits row; start and end times and staff are not here.
    ''' </summary>
    Public Class DialysisVisit
        Public Property PatientNo As String
        Public Property DialPrescSLNO As Integer
        Public Property DialVisitDate As DateTime
        Public Property DSCode As String
        Public Property DialVisitStatus As String
        Public Property FinYear As String
        Public Property UserCode As String
    End Class
End Namespace
