Imports System.Configuration
Imports Npgsql

Namespace Datamate.Mediware.CAS.Core
    ''' <summary>Runs the business layer's SQL on the PostgreSQL database of the connection string "CAS".</summary>
    Friend Module DataAccess
        Friend Function OpenConnection() As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            con.Open()
            Return con
        End Function

        ''' <param name="nameValues">parameter names and their values, in pairs; Nothing is stored as NULL</param>
        Friend Function NewCommand(ByVal con As NpgsqlConnection, ByVal sql As String, ByVal ParamArray nameValues() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, con)
            For i = 0 To nameValues.Length - 1 Step 2
                cmd.Parameters.AddWithValue(nameValues(i), If(nameValues(i + 1), DBNull.Value))
            Next
            Return cmd
        End Function

        Friend Function GetDataTable(ByVal sql As String, ByVal ParamArray nameValues() As Object) As DataTable
            Dim dt As New DataTable
            Using con = OpenConnection(), da As New NpgsqlDataAdapter(NewCommand(con, sql, nameValues))
                da.Fill(dt)
            End Using
            Return dt
        End Function
    End Module
End Namespace
