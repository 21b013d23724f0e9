Namespace Datamate.Mediware.CAS.Core
    Friend Module DataAccess
        ''' <summary>
        ''' Runs sQuery with the given parameters against the ConnectionString entry and returns all
        ''' rows in a new table, which is empty rather than Nothing when none match.
        ''' </summary>
        Friend Function GetDataTable(ByVal sQuery As String, ByVal ParamArray parameters() As NpgsqlParameter) As DataTable
            Dim _DataTable As New DataTable
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("ConnectionString").ConnectionString)
                Using adapter As New NpgsqlDataAdapter(sQuery, connection)
                    adapter.SelectCommand.Parameters.AddRange(parameters)
                    ' Fill opens the closed connection itself and closes it afterwards.
                    adapter.Fill(_DataTable)
                End Using
            End Using
            Return _DataTable
        End Function
    End Module
End Namespace
