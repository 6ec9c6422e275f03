Imports System.Configuration
Imports System.IO
Imports MySqlConnector

Namespace Global.TMS.GUI.LogixConnector

    ''' <summary>
    ''' The client's gateway to the application data: the MariaDB database named by the
    ''' "ConnectionString" setting and the attachment files under the "AttachmentRoot" folder.
    ''' </summary>
    Public Class UIProxy

        ''' <summary>An open connection to the database.</summary>
        Friend Shared Function OpenDb() As MySqlConnection
            Dim cn As New MySqlConnection(ConfigurationManager.AppSettings("ConnectionString"))
            cn.Open()
            Return cn
        End Function

        ''' <summary>
        ''' Runs sql, whose values are the parameters @p0, @p1... taken from args, into a new DataSet
        ''' whose one table is named tableName and carries the key columns, so UpdateDataSet can write
        ''' it back. The table gets its columns even when no row comes back.
        ''' </summary>
        Friend Shared Function FillDataSet(sql As String, tableName As String, ParamArray args As Object()) As DataSet
            Dim ds As New DataSet
            Using cn As MySqlConnection = OpenDb(), cmd As New MySqlCommand(sql, cn)
                For i As Integer = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, args(i))
                Next
                Using da As New MySqlDataAdapter(cmd)
                    da.MissingSchemaAction = MissingSchemaAction.AddWithKey
                    da.Fill(ds, tableName)
                End Using
            End Using
            Return ds
        End Function

        ''' <summary>The rows of tableName that match where (" AND ...", optionally "order by ...").</summary>
        Public Shared Function GetDataSet(tableName As String, where As String) As DataSet
            Return FillDataSet("SELECT * FROM " & tableName & " WHERE 1=1" & where, tableName)
        End Function

        ''' <summary>
        ''' Writes the pending inserts, updates and deletes of every table of ds to the database table
        ''' of the same name, all in one transaction. The changes are not accepted here: the caller
        ''' accepts them after True, so that after False they stay pending for a retry.
        ''' </summary>
        Public Shared Function UpdateDataSet(ds As DataSet) As Boolean
            Try
                Using cn As MySqlConnection = OpenDb(), tr As MySqlTransaction = cn.BeginTransaction()
                    For Each t As DataTable In ds.Tables
                        If t.GetChanges() Is Nothing Then Continue For
                        Using da As New MySqlDataAdapter(New MySqlCommand("SELECT * FROM " & t.TableName, cn, tr)),
                              cb As New MySqlCommandBuilder(da)
                            cb.ConflictOption = ConflictOption.OverwriteChanges
                            da.InsertCommand = cb.GetInsertCommand()
                            da.UpdateCommand = cb.GetUpdateCommand()
                            da.DeleteCommand = cb.GetDeleteCommand()
                            da.InsertCommand.Transaction = tr
                            da.UpdateCommand.Transaction = tr
                            da.DeleteCommand.Transaction = tr
                            da.AcceptChangesDuringUpdate = False
                            da.Update(t)
                        End Using
                    Next
                    tr.Commit()
                End Using
                Return True
            Catch ex As Exception
                Trace.WriteLine("UpdateDataSet: " & ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>A new unique key (32 hex digits), also safe as a file name.</summary>
        Public Shared Function GetPKID() As String
            Return Guid.NewGuid().ToString("N")
        End Function

        ''' <summary>The database server's current time.</summary>
        Public Shared Function GetAppServerDateTime() As Date
            Using cn As MySqlConnection = OpenDb(), cmd As New MySqlCommand("SELECT NOW()", cn)
                Return CDate(cmd.ExecuteScalar())
            End Using
        End Function

        ''' <summary>Runs a server business method; ("CommonBiz", "GetDataBySql", sql) answers the rows of sql in Tables(0).</summary>
        Public Shared Function ExecuteQuery(bizName As String, methodName As String, ParamArray args As Object()) As DataSet
            If methodName <> "GetDataBySql" Then Throw New NotSupportedException(bizName & "." & methodName)
            Return FillDataSet(CStr(args(0)), "Table")
        End Function

        ''' <summary>Runs a server business method; ("CommonBiz", "ExeSql", {sql}) executes sql.</summary>
        Public Shared Function ExecuteNonQuerySQL(bizName As String, methodName As String, ParamArray args As Object()) As Boolean
            If methodName <> "ExeSql" Then Return False
            Return ExeSql(CStr(args(0)))
        End Function

        ''' <summary>Executes an INSERT, UPDATE or DELETE; True on success.</summary>
        Public Shared Function ExeSql(sql As String) As Boolean
            Try
                Using cn As MySqlConnection = OpenDb(), cmd As New MySqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
                Return True
            Catch ex As Exception
                Trace.WriteLine("ExeSql: " & ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>A path written with \ or / as a path of this machine.</summary>
        Friend Shared Function NativePath(p As String) As String
            Return p.Replace("\"c, Path.DirectorySeparatorChar).Replace("/"c, Path.DirectorySeparatorChar)
        End Function

        ''' <summary>Where a server path such as "\Attachment\id.jpg" lives under the AttachmentRoot folder.</summary>
        Friend Shared Function ServerFilePath(serverPath As String) As String
            Dim rel As String = NativePath(serverPath).TrimStart(Path.DirectorySeparatorChar)
            Return Path.Combine(NativePath(ConfigurationManager.AppSettings("AttachmentRoot")), rel)
        End Function

        Private Shared Function CopyFile(source As String, target As String) As Boolean
            Try
                If Not File.Exists(source) Then Return False
                Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(target)))
                File.Copy(source, target, True)
                Return True
            Catch ex As Exception
                Trace.WriteLine("CopyFile: " & ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>Copies a local file to the server path, replacing what is there.</summary>
        Public Shared Function UploadFile(localFile As String, serverPath As String) As Boolean
            Return CopyFile(NativePath(localFile), ServerFilePath(serverPath))
        End Function

        ''' <summary>Copies a server file to localFile (creating its folder, overwriting); False when it is missing.</summary>
        Public Shared Function DownloadFile(serverPath As String, localFile As String) As Boolean
            Return CopyFile(ServerFilePath(serverPath), NativePath(localFile))
        End Function

        ''' <summary>Deletes a server file; True when it is gone.</summary>
        Public Shared Function DeleteServerFile(serverPath As String) As Boolean
            Try
                File.Delete(ServerFilePath(serverPath))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
