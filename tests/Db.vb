Imports MySqlConnector

''' <summary>Test data straight into the database of host/App.config, and what the screens wrote there.</summary>
Public Module Db
    Private Function Command(cn As MySqlConnection, sql As String, args As Object()) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, cn)
        For i As Integer = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, args(i))
        Next
        Return cmd
    End Function

    Private Function Open() As MySqlConnection
        Dim cn As New MySqlConnection(Configuration.ConfigurationManager.AppSettings("ConnectionString"))
        cn.Open()
        Return cn
    End Function

    ''' <summary>Runs sql with its values as @p0, @p1...</summary>
    Public Function Exec(sql As String, ParamArray args As Object()) As Integer
        Using cn = Open(), cmd = Command(cn, sql, args)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Query(sql As String, ParamArray args As Object()) As DataTable
        Dim dt As New DataTable
        Using cn = Open(), cmd = Command(cn, sql, args), reader = cmd.ExecuteReader()
            dt.Load(reader)
        End Using
        Return dt
    End Function

    Public Function Scalar(sql As String, ParamArray args As Object()) As Object
        Using cn = Open(), cmd = Command(cn, sql, args)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A value no other test run uses, for keys and names.</summary>
    Public Function Unique(prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function
End Module
