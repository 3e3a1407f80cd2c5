Namespace Cylaza.Mediware.CAS.Core
    Public Class SettingsBLL
        'The patient types (PT_CODE, PTC_DESC) of that code and description; "" stands for any.
        Public Function Getpatienttype(ByVal code As String, ByVal description As String) As DataTable
            Return GetTable("SELECT pt_code AS ""PT_CODE"", ptc_desc AS ""PTC_DESC"" FROM patienttype" &
                            " WHERE (@p0 = '' OR pt_code = @p0) AND (@p1 = '' OR ptc_desc = @p1) ORDER BY pt_code", code, description)
        End Function
    End Class
End Namespace
