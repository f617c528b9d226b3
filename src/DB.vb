' Runs SQL text against SQLite, each call opening its own connection from ConStr, working inside a
' transaction and disposing it all before returning. The three functions differ in result:
' affected rows or new row id, a DataTable, or one value; query errors become 0, an empty table or
' Nothing.
Imports System.Data.SQLite

Public Class DB

    ''' <summary>
    ''' ReturnID swaps the row count for the new rowid, e.g. inserting one row returns its id, say
    ''' 42; if no row changed, nothing commits and the function ends returning Integer's default 0.
    ''' </summary>
    Public Shared Function ExecuteQuery(query As String, Optional ReturnID As Boolean = False) As Integer
        Dim cnt As SQLiteConnection = Nothing
        Try
            cnt = New SQLiteConnection(ConStr)
            cnt.Open()
            Dim A As Integer
            Dim tnx As SQLiteTransaction = cnt.BeginTransaction

            Dim cmd As SQLiteCommand = New SQLiteCommand(query, cnt)
            Try
                If ReturnID = False Then
                    A = cmd.ExecuteNonQuery
                    tnx.Commit()
                    Return A
                Else
                    A = cmd.ExecuteNonQuery
                    If A > 0 Then
                        ' Reuses the same command on the same connection so last_insert_rowid()
                        ' sees the insert just run.
                        cmd.CommandText = "SELECT last_insert_rowid()"
                        A = CInt(cmd.ExecuteScalar)
                        tnx.Commit()
                        Return A
                    End If
                End If
            Catch ex As Exception
                tnx.Rollback()
                Return 0
            Finally
                tnx.Dispose()
                cmd.Dispose()
            End Try

        Catch ex As Exception
            Return 0
        Finally
            cnt.Dispose()
        End Try
    End Function

    Public Shared Function ExecuteDataQuery(Query As String) As DataTable
        Dim cnt As SQLiteConnection = Nothing
        Dim da As SQLiteDataAdapter
        Dim DT As DataTable = New DataTable
        Try
            cnt = New SQLiteConnection(ConStr)
            da = New SQLiteDataAdapter(Query, cnt)
            cnt.Open()
            Dim Tnx As SQLiteTransaction = cnt.BeginTransaction

            da.SelectCommand.Transaction = Tnx
            Try
                da.Fill(DT)
                Tnx.Commit()
            Catch ex As Exception
                Tnx.Rollback()
            Finally
                Tnx.Dispose()
                da.Dispose()
            End Try

        Catch ex As Exception

        Finally
            cnt.Dispose()
        End Try
        ' Errors are swallowed, so an empty table can mean failure or simply no rows.
        Return DT
    End Function

    Public Shared Function ExecuteScalerQuery(Query As String) As Object
        Dim cnt As SQLiteConnection = Nothing
        Try
            Dim Kq As Object
            cnt = New SQLiteConnection(ConStr)
            cnt.Open()
            Dim Tnx As SQLiteTransaction = cnt.BeginTransaction

            Dim cmd As SQLiteCommand = New SQLiteCommand(Query, cnt)
            cmd.Transaction = Tnx
            Try
                Kq = cmd.ExecuteScalar
                Tnx.Commit()
                Return Kq
            Catch ex As Exception
                Tnx.Rollback()
                ' Nothing here cannot be told apart from a query with an empty result set, which
                ' ExecuteScalar also reports as Nothing.
                Return Nothing
            Finally
                Tnx.Dispose()
                cmd.Dispose()
            End Try

        Catch ex As Exception
            Return Nothing
        Finally
            cnt.Dispose()
        End Try
    End Function

End Class
