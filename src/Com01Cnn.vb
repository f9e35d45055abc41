Imports System.Data.Odbc

'------------------------------------------------------------------------------------------------
' データベース接続（ODBC）
'------------------------------------------------------------------------------------------------
Public Class Com01Cnn

    ''' <summary>
    ''' One connection per instance is created by Open, and every command built by MakeCommand runs
    ''' on it.
    ''' </summary>
    Private m_cnn As OdbcConnection

    '------------------------------------------------------------------------------------------------
    '[機能]  接続
    '------------------------------------------------------------------------------------------------
    Public Function Open(ByVal PI_ConnectionString As String, ByRef PO_ErrMsg As String) As Com01Def.Com01Err
        Try
            ' The field is assigned before Open runs, so Close still reaches the object even when
            ' opening throws.
            m_cnn = New OdbcConnection(PI_ConnectionString)
            m_cnn.ConnectionTimeout = Com01Def.C_cnnTimeout
            m_cnn.Open()
            Return Com01Def.Com01Err.Ok
        Catch ex As Exception
            PO_ErrMsg = ex.Message
            Return Com01Def.Com01Err.Err
        End Try
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  切断
    '------------------------------------------------------------------------------------------------
    Public Sub Close()
        ' Close does nothing if Open was never called.
        If m_cnn IsNot Nothing Then m_cnn.Close()
    End Sub

    ''' <summary>
    ''' ODBC binds parameters by position, so each "?" in PI_Sql takes the next entry of PI_Params
    ''' in order, and a Nothing entry is sent as DBNull.
    ''' </summary>
    Private Function MakeCommand(ByVal PI_Sql As String, ByVal PI_Params() As Object) As OdbcCommand
        Dim cmd As New OdbcCommand(PI_Sql, m_cnn)
        cmd.CommandTimeout = Com01Def.C_sqlTimeout
        For Each p As Object In PI_Params
            cmd.Parameters.AddWithValue("?", If(p, DBNull.Value))
        Next
        Return cmd
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  SELECT文の結果をデータセットの表へ読み込む（表名が""なら既定の表）
    '[戻値]  Ok:行あり / Inv:行なし / Err:失敗
    '------------------------------------------------------------------------------------------------
    Public Function ExecuteAdapter(ByVal PI_Sql As String, ByVal PO_ds As DataSet, ByVal PI_TableName As String, ByVal ParamArray PI_Params() As Object) As Com01Def.Com01Err
        Try
            ' SyncLock Me makes threads sharing this instance use the single connection one
            ' command at a time.
            SyncLock Me
                Using da As New OdbcDataAdapter(MakeCommand(PI_Sql, PI_Params))
                    Dim cnt As Integer
                    ' With no table name, Fill writes into the data set's default table, not into
                    ' a named one.
                    If PI_TableName = "" Then
                        cnt = da.Fill(PO_ds)
                    Else
                        cnt = da.Fill(PO_ds, PI_TableName)
                    End If
                    ' Zero rows is reported as Inv rather than Ok, so callers can read Rows(0)
                    ' whenever Ok is returned.
                    Return If(cnt > 0, Com01Def.Com01Err.Ok, Com01Def.Com01Err.Inv)
                End Using
            End SyncLock
        Catch ex As Exception
            ' The exception is only written to the trace output, so a caller sees nothing but Err.
            Trace.WriteLine(ex.Message)
            Return Com01Def.Com01Err.Err
        End Try
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  更新系SQLの実行
    '[戻値]  処理件数 / Err:失敗
    '------------------------------------------------------------------------------------------------
    Public Function ExecuteNonQuery(ByVal PI_Sql As String, ByVal ParamArray PI_Params() As Object) As Integer
        Try
            SyncLock Me
                Using cmd As OdbcCommand = MakeCommand(PI_Sql, PI_Params)
                    ' The result is the count of rows affected by the statement.
                    Return cmd.ExecuteNonQuery()
                End Using
            End SyncLock
        Catch ex As Exception
            Trace.WriteLine(ex.Message)
            ' On failure the Err enum value is returned in place of a row count, after the message
            ' is traced.
            Return Com01Def.Com01Err.Err
        End Try
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  サーバー時刻（yyyy/MM/dd HH:mm:ss、PI_Msec=Trueなら .fff 付き）
    '------------------------------------------------------------------------------------------------
    Public Function GetSvrTime(ByVal PI_Msec As Boolean) As String
        ' This method has no Try block, so a failed query or an empty result raises its exception
        ' in the caller.
        Dim dt As New DataTable
        SyncLock Me
            Using da As New OdbcDataAdapter(MakeCommand("SELECT CURRENT_TIMESTAMP", New Object() {}))
                da.Fill(dt)
            End Using
        End SyncLock
        ' The invariant culture keeps the "/" and ":" separators whatever the user's locale is;
        ' the result is 19 characters long, or 23 with milliseconds.
        Return CDate(dt.Rows(0)(0)).ToString(If(PI_Msec, "yyyy/MM/dd HH:mm:ss.fff", "yyyy/MM/dd HH:mm:ss"), Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
