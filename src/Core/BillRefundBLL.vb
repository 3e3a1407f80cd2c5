Namespace Cylaza.Mediware.CAS.Core
    Public Class BillRefundBLL
        'The database server's current date as dd/MM/yyyy.
        Public Function GetDate() As String
            Return GetTable("SELECT to_char(current_date, 'DD/MM/YYYY')").Rows(0)(0).ToString()
        End Function
    End Class
End Namespace
