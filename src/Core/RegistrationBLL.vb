Imports Cylaza.Mediware.CAS.Domain
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    Public Class RegistrationBLL
        'Salutations (SaCode, SaAlias, SAC_SEX): all for "", else the one of that code.
        Public Function GetSalutationForRegistration(ByVal code As String) As DataTable
            Return GetTable("SELECT sa_code AS ""SaCode"", sa_alias AS ""SaAlias"", sac_sex AS ""SAC_SEX"" FROM salutation" &
                            " WHERE @p0 = '' OR sa_code = @p0 ORDER BY sa_code", code)
        End Function

        'One row whose column cnt counts the patients of that number.
        Public Function Getpatientnoexistance(ByVal patientNo As String) As DataTable
            Return GetTable("SELECT count(*) AS cnt FROM patient WHERE pt_no = @p0", patientNo)
        End Function

        'The scheme (Sc_Code, Scc_Desc) of the patient type.
        Public Function CheckPatientFee(ByVal patientType As String) As DataTable
            Return GetTable("SELECT s.sc_code AS ""Sc_Code"", s.scc_desc AS ""Scc_Desc"" FROM patienttype t" &
                            " JOIN scheme s ON s.sc_code = t.sc_code WHERE t.pt_code = @p0", patientType)
        End Function

        'Writes the patient and each of its visits in one transaction; False, and logged, when anything fails.
        Public Function Saveoldpatient(ByVal oldpat As OldpatDto) As Boolean
            Try
                Using con As NpgsqlConnection = Connect(), tran As NpgsqlTransaction = con.BeginTransaction()
                    Insert(con, "patient", oldpat)
                    For Each visit As ActfeeDTO In oldpat.listoldpat
                        Insert(con, "visit", visit)
                    Next
                    tran.Commit()
                End Using
                Return True
            Catch ex As Exception
                Call New GenFunction().AddToLogFile("Method : Saveoldpatient , Exception: " & ex.Message, ex, "", "")
                Return False
            End Try
        End Function
    End Class
End Namespace
