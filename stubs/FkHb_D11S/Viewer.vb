' Stand-in for FkHb_D11S.exe, the suite's sales-slip viewer (売上参照, another program of the suite
' that this repository does not hold). Started as the suite starts it:
'   FkHb_D11S.exe 会社CD 入力担当者CD 端末名 端末名称 区分 データNO
' it reads the connection string from MiteRio.ini beside it, shows the slip of that data number
' (header and lines, from the deleted-slip log when it is no longer in D11_URI_HD), registers its
' window in C14_ACTIVE_PG (PG_ID D11S, this terminal) once shown and removes that row when it closes.

Public Module Viewer

    Private Const C_PGID As String = "D11S"
    Private Const C_PGNM As String = "売上参照"

    Private m_Cnn As OdbcConnection
    Private m_KaisyaCd As String
    Private m_Tanmatu As String
    Private m_InpMan As String

    Public Function Main(ByVal args As String()) As Integer
        If args.Length < 6 Then
            MessageBox.Show("起動引数が正しくありません。", C_PGNM, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 1
        End If
        m_KaisyaCd = args(0)
        m_InpMan = args(1)
        m_Tanmatu = args(2)
        Dim dataNo As Integer = CInt(args(5))

        m_Cnn = New OdbcConnection(ConnectionString())
        m_Cnn.Open()
        Try
            Dim hd As DataTable = Nothing, bd As DataTable = Nothing
            For Each t As String() In {New String() {"D11_URI_HD", "D12_URI_BD"}, New String() {"D11_URI_HD_LOG", "D12_URI_BD_LOG"}}
                hd = Fill("SELECT DEN_NO, DEN_YMD, TOKSK_CD, TOKSK_NM1, KENMEI FROM " & t(0) & " WHERE KAISYA_CD = ? AND DATA_NO = ?", m_KaisyaCd, dataNo)
                bd = Fill("SELECT LINE_NO, HIN_CD, HIN_NM1, KIN, BIKOU FROM " & t(1) & " WHERE KAISYA_CD = ? AND DATA_NO = ? ORDER BY LINE_NO", m_KaisyaCd, dataNo)
                If hd.Rows.Count > 0 Then Exit For
            Next

            Dim frm As New Form With {.Text = C_PGNM, .Width = 640, .Height = 400, .StartPosition = FormStartPosition.CenterScreen}
            Dim lbl As New Label With {.Dock = DockStyle.Top, .Height = 48}
            If hd.Rows.Count = 0 Then
                lbl.Text = "データNO " & dataNo & " の売上伝票はありません。"
            Else
                Dim h As DataRow = hd.Rows(0)
                lbl.Text = "伝票No " & CStr(h("DEN_NO")) & "    売上日 " & CStr(h("DEN_YMD")) & vbCrLf &
                           "得意先 " & CStr(h("TOKSK_CD")) & " " & CStr(h("TOKSK_NM1")) & "    件名 " & CStr(h("KENMEI"))
            End If
            Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .DataSource = bd, .ReadOnly = True, .AllowUserToAddRows = False}
            frm.Controls.Add(grid)
            frm.Controls.Add(lbl)
            AddHandler frm.Shown, Sub() RegisterWindow(frm.Handle)
            AddHandler frm.FormClosed, Sub() Execute("DELETE FROM C14_ACTIVE_PG WHERE KAISYA_CD = ? AND PG_ID = ? AND TANID = ?", m_KaisyaCd, C_PGID, m_Tanmatu)
            Application.Run(frm)
        Finally
            m_Cnn.Close()
        End Try
        Return 0
    End Function

    ' The window into this terminal's row (the caller's program-id lock), or a new row.
    Private Sub RegisterWindow(ByVal handle As IntPtr)
        If Execute("UPDATE C14_ACTIVE_PG SET HWND = ?, PG_NM = ? WHERE KAISYA_CD = ? AND PG_ID = ? AND TANID = ?",
                   handle.ToInt64(), C_PGNM, m_KaisyaCd, C_PGID, m_Tanmatu) = 0 Then
            Execute("INSERT INTO C14_ACTIVE_PG (KAISYA_CD, PG_ID, TANID, INPMAN, PG_NM, HWND) VALUES (?, ?, ?, ?, ?, ?)",
                    m_KaisyaCd, C_PGID, m_Tanmatu, m_InpMan, C_PGNM, handle.ToInt64())
        End If
    End Sub

    Private Function ConnectionString() As String
        Dim ini As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Viewer).Assembly.Location), "MiteRio.ini")
        Dim inDb As Boolean = False
        For Each line As String In IO.File.ReadAllLines(ini)
            Dim l As String = line.Trim()
            If l.StartsWith("[") Then
                inDb = l.Equals("[DB]", StringComparison.OrdinalIgnoreCase)
            ElseIf inDb AndAlso l.StartsWith("ConnectionString=", StringComparison.OrdinalIgnoreCase) Then
                Return l.Substring(l.IndexOf("="c) + 1)
            End If
        Next
        Throw New InvalidOperationException("ConnectionString not in " & ini)
    End Function

    Private Function Command(ByVal sql As String, ByVal params As Object()) As OdbcCommand
        Dim cmd As New OdbcCommand(sql, m_Cnn)
        For Each p As Object In params
            cmd.Parameters.AddWithValue("?", p)
        Next
        Return cmd
    End Function

    Private Function Fill(ByVal sql As String, ByVal ParamArray params As Object()) As DataTable
        Dim dt As New DataTable
        Using da As New OdbcDataAdapter(Command(sql, params))
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Private Function Execute(ByVal sql As String, ByVal ParamArray params As Object()) As Integer
        Using cmd As OdbcCommand = Command(sql, params)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

End Module
