Namespace Cylaza.Sysatro.CAS.Domain
    Public Class Dialysis
        ''' <summary>
        ''' This is an auto-property, so the list is Nothing until assigned.
        ''' </summary>
        Public Property lstScheduleDate As List(Of DialysisVisit)
    End Class
End Namespace
