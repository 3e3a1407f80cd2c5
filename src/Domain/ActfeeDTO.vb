Namespace Cylaza.Mediware.CAS.Domain
    'One past doctor visit of an old patient.
    Public Class ActfeeDTO
        Public Property DO_CODE As String
        Public Property ATN_VISITS As Integer
        Public Property VSD_DATE As Date
        Public Property VSC_SLNO As String
        Public Property ATC_ENT As String
        Public Property PT_NO As String
        Public Property VSC_MHCODE As String
    End Class
End Namespace
