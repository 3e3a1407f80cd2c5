Namespace Cylaza.Mediware.CAS.Domain
    'An old patient as the Old Registration screen saves it, with its past visits.
    Public Class OldpatDto
        ''' <summary>
        ''' Database.Insert writes each property to the patient column of its lower-cased name, so
        ''' PT_NO goes to pt_no, and adding, renaming or removing a property changes the INSERT.
        ''' </summary>
        Public Property PT_NO As String
        ''' <summary>
        ''' Date and Integer properties are value types, so one left unset is inserted as
        ''' Date.MinValue or 0, never as NULL.
        ''' </summary>
        Public Property PTD_DATE As Date
        Public Property PT_CODE As String
        Public Property PTC_TYPE As String
        Public Property SA_CODE As String
        Public Property PTC_PTNAME As String
        Public Property PTC_LOADD1 As String
        Public Property PTC_LOADD2 As String
        Public Property PTC_LOADD3 As String
        Public Property RG_CODE As String
        Public Property PTC_SEX As String
        Public Property PTD_DOB As Date
        Public Property PTN_YEARAGE As Integer
        Public Property PTN_MONTHAGE As Integer
        Public Property PTN_DAYAGE As Integer
        Public Property RE_CODE As String
        Public Property OC_CODE As String
        Public Property RL_CODE As String
        Public Property PTC_RELATION As String
        Public Property PTC_FILETYPE As String
        Public Property PTD_RENW As Date
        Public Property PTC_ENT As String
        ''' <summary>
        ''' The tests find the session's UserCode saved here, its OpCounter in CT_CODE and its
        ''' HoCode in mhcode.
        ''' </summary>
        Public Property US_CODE As String
        Public Property CT_CODE As String
        Public Property PTC_KIOSKVIEW As String
        Public Property PTC_LOPIN As String
        Public Property PTC_LOPHONE As String
        Public Property PTC_PRADD1 As String
        Public Property PTC_PRADD2 As String
        Public Property PTC_PRADD3 As String
        Public Property OR_CODE As String
        Public Property PTC_PRPIN As String
        Public Property PTC_PRPHONE As String
        Public Property PTC_EMAIL As String
        Public Property PTC_MOBILE As String
        Public Property MS_CODE As String
        Public Property mhcode As String
        Public Property CU_CODE As String
        Public Property SC_CODE As String
        ''' <summary>
        ''' A generic List, so Insert skips it; the New initializer means a freshly made patient
        ''' starts with an empty list rather than Nothing.
        ''' </summary>
        Public Property listoldpat As New List(Of ActfeeDTO)
    End Class
End Namespace
