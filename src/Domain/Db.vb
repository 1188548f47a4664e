Imports System.Configuration
Imports System.Data
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' The care desk database (connection string "CareDesk" in web.config). Values go in as
    ''' parameters @p0, @p1, … in the order given; Nothing and Date.MinValue go in as NULL.
    ''' </summary>
    Friend Module Db
        Friend Function Open() As NpgsqlConnection
            Dim conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CareDesk").ConnectionString)
            conn.Open()
            Return conn
        End Function

        Friend Function Command(ByVal conn As NpgsqlConnection, ByVal sql As String, ByVal args As Object()) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, conn)
            For i As Integer = 0 To args.Length - 1
                Dim value As Object = args(i)
                If value Is Nothing OrElse (TypeOf value Is Date AndAlso CDate(value) = Date.MinValue) Then value = DBNull.Value
                cmd.Parameters.AddWithValue("p" & i, value)
            Next
            Return cmd
        End Function

        Friend Function Query(ByVal sql As String, ByVal ParamArray args As Object()) As DataTable
            Using conn As NpgsqlConnection = Open(), adapter As New NpgsqlDataAdapter(Command(conn, sql, args))
                Dim table As New DataTable
                adapter.Fill(table)
                Return table
            End Using
        End Function
    End Module
End Namespace
