Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' Each property name is an upper-cased dialyser_usages column as the tests query it, among
    ''' them du_slno, dv_slno, dud_date, dt_code, db_code, duc_dialyserid and dun_fbv.
    ''' </summary>
    Public Class DialyserUsageDTO
        Public Property DU_SLNO As Integer
        Public Property DV_SLNO As Integer
        Public Property PT_NO As String
        Public Property DUD_DATE As DateTime
        Public Property DT_CODE As String
        Public Property DB_CODE As String
        Public Property DUC_DIALYSERID As String
        Public Property DUN_BLOODTUBINGS As Double
        Public Property DUN_FBV As Double
        Public Property DUN_VOLPERCENTAGE As Double
        Public Property US_CODE As String
        Public Property Saved As String
        Public Property Removed As String
    End Class
End Namespace
