Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    Friend Module DataAccess

        ''' <summary>
        ''' Opens a new connection from the "CAS" connection string in the configuration. The caller
        ''' owns it and must dispose it, and every caller here does so with Using.
        ''' </summary>
        Friend Function Connect() As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            con.Open()
            Return con
        End Function

        ''' <summary>
        ''' Fills a DataTable from the query and returns it. The connection, command and adapter are
        ''' all disposed before it returns, so the table stays usable after the connection is
        ''' closed.
        ''' </summary>
        Friend Function GetTable(sql As String, ParamArray prms() As NpgsqlParameter) As DataTable
            Dim dt As New DataTable
            Using con As NpgsqlConnection = Connect(), cmd As New NpgsqlCommand(sql, con)
                cmd.Parameters.AddRange(prms)
                Using da As New NpgsqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Runs the statement on a connection of its own, outside any transaction, and returns the
        ''' number of affected rows.
        ''' </summary>
        Friend Function Execute(sql As String, ParamArray prms() As NpgsqlParameter) As Integer
            Using con As NpgsqlConnection = Connect()
                Return Execute(con, sql, prms)
            End Using
        End Function

        ' Runs on an open connection, inside its transaction when one is begun.
        Friend Function Execute(con As NpgsqlConnection, sql As String, ParamArray prms() As NpgsqlParameter) As Integer
            Using cmd As New NpgsqlCommand(sql, con)
                cmd.Parameters.AddRange(prms)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

    End Module
End Namespace
