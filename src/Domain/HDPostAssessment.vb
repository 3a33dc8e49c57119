Namespace Cylaza.Sysatro.CAS.Domain
    Public Class HDPostAssessment
        Public Property DvSlno As Integer
        ''' <summary>
        ''' For these weights, the tests' ClculateWeightLoss page method gives 2.5 for 72.5 before
        ''' and 70 after, the plain difference.
        ''' </summary>
        Public Property PreWeight As Double
        Public Property PostWeight As Double
        ''' <summary>
        ''' The blood-pressure values are whole numbers, so a reading with decimals has no place
        ''' here.
        ''' </summary>
        Public Property SBP As Integer
        Public Property DBP As Integer
        Public Property SiSBP As Integer
        Public Property SiDBP As Integer
        Public Property StSBP As Integer
        Public Property StDBP As Integer
        Public Property Temprature As Double
        Public Property Pulse As Integer
        Public Property Respiration As Integer
        Public Property FinalStatus As String
        Public Property NurseNotes As String
        Public Property UFtaken As String
        Public Property AVCannulatedby As String
        Public Property DialProcessedBy As String
        Public Property BleedFluidLosss As String
        Public Property HeparinQty As Decimal
        Public Property Epo As Decimal
        Public Property Iron As Decimal
        Public Property BloodTransfusionDetails As String
        Public Property UrineOutputDetails As String
        Public Property AVFRemovedBy As String
        Public Property CatheterDoneBy As String
        Public Property ProcedureDoneByDOCode As String
        Public Property PreUrea As Decimal
        Public Property PostUrea As Decimal
        ''' <summary>
        ''' Nothing here derives UrrPer. In the tests' assessment, PreUrea 110 and PostUrea 35 come
        ''' with 68.18, which is (110 − 35) / 110 × 100 rounded to two places.
        ''' </summary>
        Public Property UrrPer As Decimal
    End Class
End Namespace
