Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    'The one PostgreSQL database of web.config's connection string "OldRegistration"; values go as parameters @p0, @p1, ...
    Friend Module Database
        ''' <summary>
        ''' Every call opens a new connection from web.config's "OldRegistration" string; the caller
        ''' owns it and must dispose it, as GetTable and Saveoldpatient do with Using.
        ''' </summary>
        Friend Function Connect() As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("OldRegistration").ConnectionString)
            con.Open()
            Return con
        End Function

        Friend Function Command(ByVal con As NpgsqlConnection, ByVal sql As String, ByVal ParamArray values() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                ' The i-th value becomes parameter p{i}, so the SQL uses @p0, @p1, ... in argument
                ' order and may repeat a marker; Nothing is sent as DBNull.Value, which is SQL
                ' NULL.
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function

        Friend Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            Using con As NpgsqlConnection = Connect(), adapter As New NpgsqlDataAdapter(Command(con, sql, values))
                adapter.Fill(dt)
            End Using
            Return dt
        End Function

        'Inserts one row whose columns are the item's plain properties, named in lower case.
        Friend Sub Insert(ByVal con As NpgsqlConnection, ByVal table As String, ByVal item As Object)
            ' Generic-typed properties are left out, such as OldpatDto.listoldpat, whose visits
            ' Saveoldpatient inserts separately.
            Dim props = item.GetType().GetProperties().Where(Function(p) Not p.PropertyType.IsGenericType).ToArray()
            Dim names = props.Select(Function(p) p.Name.ToLowerInvariant())
            ' Names, markers and values all come from the one props array in one order, so a class
            ' with properties A and B gives "INSERT INTO t (a, b) VALUES (@p0, @p1)" with A's
            ' value in @p0.
            Dim marks = props.Select(Function(p, i) "@p" & i)
            Dim sql As String = "INSERT INTO " & table & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", marks) & ")"
            Command(con, sql, props.Select(Function(p) p.GetValue(item)).ToArray()).ExecuteNonQuery()
        End Sub
    End Module
End Namespace
