Namespace Cylaza.Mediware.CAS.Core
    Public Class SettingsBLL
        'The patient types (PT_CODE, PTC_DESC) of that code and description; "" stands for any.
        Public Function Getpatienttype(ByVal code As String, ByVal description As String) As DataTable
            Return GetTable("SELECT pt_code AS ""PT_CODE"", ptc_desc AS ""PTC_DESC"" FROM patienttype" &
                            " WHERE (@p0 = '' OR pt_code = @p0) AND (@p1 = '' OR ptc_desc = @p1) ORDER BY pt_code", code, description)
        End Function

        'The entries (code, name) of a master (region, relation, occupation, religion, organisation,
        'maritalstatus, customer or doctor) whose name starts with the term; none for another type.
        Public Function GetMaster(ByVal type As String, ByVal term As String) As DataTable
            Return GetTable("SELECT code, name FROM master WHERE type = @p0 AND name ILIKE @p1 || '%' ORDER BY name LIMIT 20", type, term)
        End Function
    End Class
End Namespace
