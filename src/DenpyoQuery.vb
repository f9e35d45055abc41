' Loads sales and receipt slips for the current company into a DataSet, one summary row per slip,
' and merges them into a single table sorted newest first. GetData_Denpyo drives the flow. For
' each kind enabled in m_Joken it calls a loader that joins header and detail tables, has
' SubMakeJokenSql fill the shared m_JokenSql builder with filter predicates, and runs the query
' into a named table. The merged result replaces m_dtDenpyo. SubMakeJokenSql must run just before
' its text is appended, because each call clears the builder, and every fragment it writes ends in
' AND for the caller's company predicate to close.
Option Explicit On
Option Strict On

Imports System
Imports System.Text
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.SqlClient

Module DenpyoQuery

    Public Enum PostingFlag As Integer
        All = 0
        FlgOn = 1
        FlgOff = 2
    End Enum

    Public Enum IssueStatus As Integer
        All = 0
        Yet = 1
        Already = 2
    End Enum

    ''' <summary>
    ''' All leaves the detail mark unfiltered; MarkOn and MarkOff become B.CHECK_MK = 1 and
    ''' B.CHECK_MK = 0 in SubMakeJokenSql.
    ''' </summary>
    Public Enum enmMark As Integer
        All = 0
        MarkOn = 1
        MarkOff = 2
    End Enum

    ''' <summary>
    ''' Search and print settings kept in m_Joken; an empty string in a filter field means that
    ''' predicate is left out of the WHERE clause.
    ''' </summary>
    Public Structure Joken
        Public NykDataNo As String
        Public TokskCd As String
        Public TokskNm_Like As String
        Public UriGetCheck As Boolean       '売上
        Public NykGetCheck As Boolean       '入金
        Public UriDenNoFr As String
        Public UriDenNoTo As String
        Public UriDenYmdFr As String
        Public UriDenYmdTo As String
        Public NykDenNoFr As String
        Public NykDenNoTo As String
        Public NykDenYmdFr As String
        Public NykDenYmdTo As String
        Public NounyuCd As String
        Public NounyuNm_Like As String
        Public JigyouCd As String
        Public BukaCd As String
        Public TanCd As String
        Public Tekiyou_Like As String
        Public TokskTno As String
        Public HinCd As String
        Public HinNm_Like As String
        Public Kenmei_Like As String
        Public Bikou_Like As String
        Public Mark As enmMark
        Public Inpman As String
        Public injiTekiyo As Boolean            '品名を印字する
        Public injiZei As Boolean               '消費税を印字する
        Public injiKaisyaInfo As Boolean        '会社情報を印字する
        Public YohakuTop As Integer
        Public YohakuLeft As Integer
        Public SokudenPreviewOn As Boolean      '速伝は速伝プレビュー表示

        ''' <summary>
        ''' Resets to no filters with both slip kinds enabled and every print option on; a
        ''' default-valued structure instead has both load flags False, so neither kind would be
        ''' loaded.
        ''' </summary>
        Public Sub Initialize()
            NykDataNo = ""
            TokskCd = ""
            TokskNm_Like = ""
            UriGetCheck = True
            NykGetCheck = True
            UriDenYmdFr = ""
            UriDenYmdTo = ""
            UriDenNoFr = ""
            UriDenNoTo = ""
            NykDenYmdFr = ""
            NykDenYmdTo = ""
            NykDenNoFr = ""
            NykDenNoTo = ""
            NounyuCd = ""
            NounyuNm_Like = ""
            JigyouCd = ""
            BukaCd = ""
            TanCd = ""
            Tekiyou_Like = ""
            TokskTno = ""
            HinCd = ""
            HinNm_Like = ""
            Kenmei_Like = ""
            Bikou_Like = ""
            Mark = enmMark.All
            Inpman = ""
            injiTekiyo = True
            injiZei = True
            injiKaisyaInfo = True
            YohakuTop = 0
            YohakuLeft = 0
            SokudenPreviewOn = True
        End Sub
    End Structure

    ''' <summary>
    ''' Filled by SubMakeJokenSql and read straight after by the loader that called it; each call
    ''' clears it first, so its text holds only until the next call.
    ''' </summary>
    Public m_JokenSql As New System.Text.StringBuilder                  'SQL文字列

    ''' <summary>
    ''' Returns 0 on success and -255 on any failure, with PO_ErrMsg holding the reason; at least
    ''' one of UriGetCheck and NykGetCheck must be True.
    ''' </summary>
    Public Function GetData_Denpyo(ByRef PO_ds As DataSet, ByRef PO_ErrMsg As String) As Integer
        Dim intRtn As Integer = -255

        Try
            PO_ErrMsg = ""

            ' Tables left from an earlier run are dropped so the loaders can fill fresh ones under
            ' the same names; Remove throws when the table is absent, and that is ignored here.
            Try
                PO_ds.Tables.Remove("UriDenpyo")
            Catch ex As Exception
            End Try
            Try
                PO_ds.Tables.Remove("NykDenpyo")
            Catch ex As Exception
            End Try

            '売上データの読み込み
            If m_Joken.UriGetCheck = True Then
                ' A failing loader has already set PO_ErrMsg, so Exit Try leaves intRtn at -255
                ' and keeps that message.
                If GetData_UriDenpyo(PO_ds, PO_ErrMsg) < 0 Then
                    Exit Try
                End If
            End If

            '入金データの読み込み
            If m_Joken.NykGetCheck = True Then
                If GetData_NykDenpyo(PO_ds, PO_ErrMsg) < 0 Then
                    Exit Try
                End If
            End If
            '売上／入金の場合、
            'データ構造を売上に合わせこみ、その後にデータインポート
            '伝票順にソートを行う
            Dim dtNew As DataTable

            ' The merged table takes the sales schema whenever sales are loaded, so receipt rows
            ' imported into it fill only the columns whose names match, and TAX_PROC_FL, which the
            ' receipt query lacks, stays empty for them. With neither flag set, the receipt table
            ' was removed above, the lookup yields Nothing and Clone throws into the catch.
            If m_Joken.UriGetCheck = True Then
                dtNew = PO_ds.Tables("UriDenpyo").Clone
            Else
                dtNew = PO_ds.Tables("NykDenpyo").Clone
            End If
            dtNew.TableName = "Denpyo"

            If m_Joken.UriGetCheck = True Then
                For i As Integer = 0 To PO_ds.Tables("UriDenpyo").Rows.Count - 1
                    dtNew.ImportRow(PO_ds.Tables("UriDenpyo").Rows(i))
                Next
            End If
            If m_Joken.NykGetCheck = True Then
                For i As Integer = 0 To PO_ds.Tables("NykDenpyo").Rows.Count - 1
                    dtNew.ImportRow(PO_ds.Tables("NykDenpyo").Rows(i))
                Next
            End If

            m_dtDenpyo = dtNew.Clone
            '行ソートを行う
            Dim rowSort As DataRow()
            ' Sorting interleaves the two kinds: for two slips on the same DEN_YMD, a sale with
            ' DATA_NO 5 and a receipt with DATA_NO 7, the receipt comes first. Rows are copied
            ' into a fresh clone, so m_dtDenpyo is replaced, not appended to.
            rowSort = dtNew.Select("", "DEN_YMD DESC, DATA_NO DESC ")
            For i As Integer = 0 To rowSort.Length - 1
                m_dtDenpyo.ImportRow(rowSort(i))
            Next

            intRtn = 0
        Catch ex As Exception
            ' Frame 0 is this method, so the message ends with the module and method names where
            ' the error was caught.
            Dim trace As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message & vbNewLine & vbNewLine & trace.GetMethod().ReflectedType.ToString() & vbNewLine & trace.GetMethod().Name
        End Try

        Return intRtn

    End Function

    ''' <summary>
    ''' Builds one row per sales slip: detail amounts summed, detail lines counted, header fields
    ''' grouped, then assignee and input-person names joined on. The result is filled into the
    ''' UriDenpyo table.
    ''' </summary>
    Private Function GetData_UriDenpyo(ByRef PO_ds As DataSet, ByRef PO_ErrMsg As String) As Integer
        Dim strSql As New StringBuilder


        Dim intRtn As Integer = -255

        Try
            PO_ErrMsg = ""

            strSql.Length = 0
            strSql.AppendLine("SELECT A.*, ")
            strSql.AppendLine(" IsNull(TN.TAN_RM, '') AS TAN_RM, ")
            strSql.AppendLine(" IsNull(INP.TAN_RM, '') AS INPMAN_RM ")

            strSql.AppendLine("FROM ")
            strSql.AppendLine("(")
            strSql.AppendLine("SELECT ")
            ' SYURUI tags each row with its kind so sales and receipts stay distinguishable after
            ' merging.
            strSql.AppendLine(" '売上' AS SYURUI, ")
            strSql.AppendLine(" H.DEN_YMD, ")               '伝票日付
            strSql.AppendLine(" H.DEN_NO, ")                '伝票番号
            strSql.AppendLine(" H.DATA_NO, ")               'データ番号
            strSql.AppendLine(" H.TAN_CD, ")                '担当者コード
            strSql.AppendLine(" H.TOKSK_CD, ")              '取引先コード
            strSql.AppendLine(" H.TOKSK_NM1, ")             '取引先名１
            strSql.AppendLine(" H.TOKSK_NM2, ")             '取引先名２
            strSql.AppendLine(" H.TAX_PROC_FL, ")           '税込抜フラグ
            strSql.AppendLine(" H.TEKI_NM1, ")              '摘要１
            strSql.AppendLine(" H.TEKI_NM2, ")              '摘要２
            strSql.AppendLine(" H.INPMAN, ")                '入力者
            strSql.AppendLine(" SUM(B.KIN) AS KIN,  ")
            strSql.AppendLine(" SUM(B.IKKATUZEI) AS IKKATUZEI,  ")
            strSql.AppendLine(" COUNT(B.DATA_NO) AS MEISAI_CNT  ")

            strSql.AppendLine("FROM ")
            strSql.AppendLine(" D11_URI_HD AS H ")

            strSql.AppendLine(" INNER JOIN D12_URI_BD AS B ON ")
            ' Detail lines numbered 999999999 are excluded from both the sums and the line count.
            strSql.AppendLine("  B.LINE_NO <> " & 999999999 & " AND ")
            strSql.AppendLine("  B.DATA_NO = H.DATA_NO AND B.KAISYA_CD = '" & gstrKaiCd & "' ")
            strSql.AppendLine(" LEFT JOIN M32_TOKSK AS TK ON TK.TOKSK_CD = H.TOKSK_CD AND TK.KAISYA_CD = '" & gstrKaiCd & "' ")

            '取得条件(売上)　作成
            Call SubMakeJokenSql("売上")
            '取得条件
            strSql.AppendLine("WHERE ")
            ' The filter text ends in AND, so the company predicate on the next line completes the
            ' clause. Because WHERE runs before GROUP BY, detail filters such as item, remark or
            ' mark limit which lines are summed and counted, not only which slips appear.
            strSql.Append(m_JokenSql)
            strSql.AppendLine(" H.KAISYA_CD = '" & gstrKaiCd & "' ")

            ' Every non-aggregated column of the inner select must also appear here, so a column
            ' added above needs adding here too.
            strSql.AppendLine("GROUP BY ")
            strSql.AppendLine(" H.DEN_YMD, ")               '伝票日付
            strSql.AppendLine(" H.DEN_NO, ")                '伝票番号
            strSql.AppendLine(" H.DATA_NO, ")               'データ番号
            strSql.AppendLine(" H.TAN_CD, ")                '担当者コード
            strSql.AppendLine(" H.TOKSK_CD, ")              '取引先コード
            strSql.AppendLine(" H.TOKSK_NM1, ")             '取引先名１
            strSql.AppendLine(" H.TOKSK_NM2, ")             '取引先名２
            strSql.AppendLine(" H.TAX_PROC_FL, ")           '税込抜フラグ
            strSql.AppendLine(" H.TEKI_NM1, ")              '摘要１
            strSql.AppendLine(" H.TEKI_NM2, ")              '摘要２
            strSql.AppendLine(" H.INPMAN ")                 '入力者

            strSql.AppendLine(") AS A ")
            ' Two separate aliases of the staff table resolve the assignee and the input person;
            ' IsNull turns a missing match into an empty string.
            strSql.AppendLine(" LEFT JOIN M29_TANTO AS TN ON TN.TAN_CD = A.TAN_CD AND TN.KAISYA_CD = '" & gstrKaiCd & "' ")
            strSql.AppendLine(" LEFT JOIN M29_TANTO AS INP ON INP.TAN_CD = A.INPMAN AND INP.KAISYA_CD = '" & gstrKaiCd & "' ")
            strSql.AppendLine(" ORDER BY ")
            strSql.AppendLine(" A.DEN_YMD DESC, A.DATA_NO DESC ")

            ' ExecuteAdapter fills the named table, and a negative result is treated as failure.
            If gcnnMain.ExecuteAdapter(strSql.ToString, PO_ds, "UriDenpyo") < 0 Then
                PO_ErrMsg = "売上伝票データの読み込みに失敗しました"
                Exit Try
            End If

            intRtn = 0
        Catch ex As Exception
            Dim trace As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message & vbNewLine & vbNewLine & trace.GetMethod().ReflectedType.ToString() & vbNewLine & trace.GetMethod().Name
        End Try

        Return intRtn

    End Function

    ''' <summary>
    ''' Same shape as the sales loader, over the receipt header and detail tables, with the result
    ''' filled into NykDenpyo.
    ''' </summary>
    Private Function GetData_NykDenpyo(ByRef PO_ds As DataSet, ByRef PO_ErrMsg As String) As Integer
        Dim strSql As New StringBuilder

        Dim intRtn As Integer = -255

        Try
            PO_ErrMsg = ""

            strSql.Length = 0
            strSql.AppendLine("SELECT A.*, ")
            strSql.AppendLine(" IsNull(TN.TAN_RM, '') AS TAN_RM, ")
            strSql.AppendLine(" IsNull(INP.TAN_RM, '') AS INPMAN_RM ")

            strSql.AppendLine("FROM ")
            strSql.AppendLine("(")
            strSql.AppendLine("SELECT ")
            strSql.AppendLine(" '入金' AS SYURUI, ")
            strSql.AppendLine(" H.DEN_YMD, ")               '伝票日付
            strSql.AppendLine(" H.DEN_NO, ")                '伝票番号
            strSql.AppendLine(" H.DATA_NO, ")               'データ番号
            strSql.AppendLine(" H.TAN_CD, ")                '担当者コード
            strSql.AppendLine(" H.TOKSK_CD, ")              '取引先コード
            ' Customer names come from the customer master through TK rather than the slip header,
            ' so they are grouped as TK columns below.
            strSql.AppendLine(" IsNull(TK.TOKSK_NM1, '') AS TOKSK_NM1, ")             '取引先名１
            strSql.AppendLine(" IsNull(TK.TOKSK_NM2, '') AS TOKSK_NM2, ")             '取引先名２
            strSql.AppendLine(" H.TEKI_NM1, ")              '摘要１
            strSql.AppendLine(" H.TEKI_NM2, ")              '摘要２
            strSql.AppendLine(" H.INPMAN, ")                '入力者
            strSql.AppendLine(" SUM(B.KIN) AS KIN,  ")
            ' The receipt tax sum is aliased IKKATUZEI so it lands in the same column as sales tax
            ' when rows are merged.
            strSql.AppendLine(" SUM(B.ZEI) AS IKKATUZEI,  ")
            strSql.AppendLine(" COUNT(B.DATA_NO) AS MEISAI_CNT  ")

            strSql.AppendLine("FROM ")
            strSql.AppendLine(" D71_NYUKN_HD AS H ")

            strSql.AppendLine(" INNER JOIN D72_NYUKN_BD AS B ON ")
            strSql.AppendLine("  B.DATA_NO = H.DATA_NO AND B.KAISYA_CD = '" & gstrKaiCd & "' ")
            strSql.AppendLine(" LEFT JOIN M32_TOKSK AS TK ON TK.TOKSK_CD = H.TOKSK_CD AND TK.KAISYA_CD = '" & gstrKaiCd & "' ")


            '取得条件(入金)　作成
            Call SubMakeJokenSql("入金")
            '取得条件
            strSql.AppendLine("WHERE ")
            ' Receipt filters end in AND like the sales ones and are closed by the company
            ' predicate that follows.
            strSql.Append(m_JokenSql)
            strSql.AppendLine(" H.KAISYA_CD = '" & gstrKaiCd & "' ")


            strSql.AppendLine("GROUP BY ")
            strSql.AppendLine(" H.DEN_YMD, ")               '伝票日付
            strSql.AppendLine(" H.DEN_NO, ")                '伝票番号
            strSql.AppendLine(" H.DATA_NO, ")               'データ番号
            strSql.AppendLine(" H.TAN_CD, ")                '担当者コード
            strSql.AppendLine(" H.TOKSK_CD, ")              '取引先コード
            strSql.AppendLine(" TK.TOKSK_NM1, ")            '取引先名１
            strSql.AppendLine(" TK.TOKSK_NM2, ")            '取引先名２
            strSql.AppendLine(" H.TEKI_NM1, ")              '摘要１
            strSql.AppendLine(" H.TEKI_NM2, ")              '摘要２
            strSql.AppendLine(" H.INPMAN ")                 '入力者

            strSql.AppendLine(") AS A ")
            strSql.AppendLine(" LEFT JOIN M29_TANTO AS TN ON TN.TAN_CD = A.TAN_CD AND TN.KAISYA_CD = '" & gstrKaiCd & "' ")
            strSql.AppendLine(" LEFT JOIN M29_TANTO AS INP ON INP.TAN_CD = A.INPMAN AND INP.KAISYA_CD = '" & gstrKaiCd & "' ")
            strSql.AppendLine(" ORDER BY ")
            strSql.AppendLine(" A.DEN_YMD DESC, A.DATA_NO DESC ")

            If gcnnMain.ExecuteAdapter(strSql.ToString, PO_ds, "NykDenpyo") < 0 Then
                PO_ErrMsg = "入金伝票データの読み込みに失敗しました"
                Exit Try
            End If

            intRtn = 0
        Catch ex As Exception
            Dim trace As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message & vbNewLine & vbNewLine & trace.GetMethod().ReflectedType.ToString() & vbNewLine & trace.GetMethod().Name
        End Try

        Return intRtn

    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  SQL文字列を作成
    '------------------------------------------------------------------------------------------------
    Public Function SubMakeJokenSql(ByVal PI_Type As String) As Integer
        ' Clearing first means only this call's predicates reach the caller. PI_Type 売上 selects
        ' the sales filters; any other value gets the receipt filters.
        m_JokenSql.Length = 0
        Dim IntRtn As Integer = -255
        ' Structure assignment copies the current conditions into a local value for the build.
        Dim Joken As Joken = MDL_DL13_Main.m_Joken

        ' WHERE句の作成
        m_JokenSql.AppendLine(" TK.GAIKOKU_FL = 0 AND ")

        'システム用伝票を外す
        m_JokenSql.AppendLine(" H.DEN_NO <> " & 999999999 & " AND ")

        '**取引先コード
        If Joken.TokskCd <> "" Then
            ' Text values have their quotes doubled by EscapeSqlText before being wrapped in
            ' quotes.
            m_JokenSql.AppendLine(" H.TOKSK_CD = '" & EscapeSqlText(Joken.TokskCd) & "' AND ")
        End If
        If PI_Type = "売上" Then
            '取引先名(部分一致)
            If Joken.TokskNm_Like <> "" Then
                ' Sales match the customer name typed on the slip header, in either name field,
                ' without regard to case because LOWER is applied to both sides.
                m_JokenSql.AppendLine(" (LOWER(H.TOKSK_NM1) LIKE LOWER('%" & Com06_ForSql(Joken.TokskNm_Like, False) & "%') OR " & _
                                      " LOWER(H.TOKSK_NM2) LIKE LOWER('%" & Com06_ForSql(Joken.TokskNm_Like, False) & "%')) AND ")
            End If

            If Joken.UriDenNoFr <> "" Then
                ' Slip-number bounds go through ToSqlNumber, so non-integer input becomes NULL,
                ' and a comparison with NULL matches no row.
                m_JokenSql.AppendLine(" H.DEN_NO >= " & ToSqlNumber(Joken.UriDenNoFr) & " AND ")
            End If

            If Joken.UriDenNoTo <> "" Then
                m_JokenSql.AppendLine(" H.DEN_NO <= " & ToSqlNumber(Joken.UriDenNoTo) & " AND ")
            End If

            If Joken.UriDenYmdFr <> "" Then
                m_JokenSql.AppendLine(" H.DEN_YMD >= '" & EscapeSqlText(Joken.UriDenYmdFr) & "' AND ")
            End If

            If Joken.UriDenYmdTo <> "" Then
                m_JokenSql.AppendLine(" H.DEN_YMD <= '" & EscapeSqlText(Joken.UriDenYmdTo) & "' AND ")
            End If

            '納入先
            If Joken.NounyuCd <> "" Then
                m_JokenSql.AppendLine(" H.NOUNYU_CD = '" & EscapeSqlText(Joken.NounyuCd) & "' AND ")
            End If
            '納入先名(部分一致)
            If Joken.NounyuNm_Like <> "" Then
                m_JokenSql.AppendLine(" (LOWER(H.NOUNYU_NM1) LIKE LOWER('%" & Com06_ForSql(Joken.NounyuNm_Like, False) & "%') OR " & _
                                      " LOWER(H.NOUNYU_NM2) LIKE LOWER('%" & Com06_ForSql(Joken.NounyuNm_Like, False) & "%')) AND ")
            End If

            '取引先通番
            If Joken.TokskTno <> "" Then
                m_JokenSql.AppendLine(" LOWER(H.TOKSK_TNO) = LOWER('" & Com06_ForSql(Joken.TokskTno, False) & "') AND ")
            End If

            '品名コード
            If Joken.HinCd <> "" Then
                ' Item filters refer to detail alias B and are applied only to sales.
                m_JokenSql.AppendLine(" B.HIN_CD = '" & EscapeSqlText(Joken.HinCd) & "' AND ")
            End If
            '品名名(部分一致)
            If Joken.HinNm_Like <> "" Then
                m_JokenSql.AppendLine(" (LOWER(B.HIN_NM1) LIKE LOWER('%" & Com06_ForSql(Joken.HinNm_Like, False) & "%') OR " & _
                                      " LOWER(B.KIKAKU) LIKE LOWER('%" & Com06_ForSql(Joken.HinNm_Like, False) & "%')) AND ")
            End If

            If Joken.Kenmei_Like <> "" Then
                m_JokenSql.AppendLine(" (LOWER(H.KENMEI) LIKE LOWER('%" & Com06_ForSql(Joken.Kenmei_Like, False) & "%')) AND ")
            End If

        Else
            '入金の場合
            If Joken.NykDataNo <> "" Then
                ' This data-number filter exists only for receipts and uses ToSqlNumber like the
                ' slip-number bounds.
                m_JokenSql.AppendLine(" H.DATA_NO = " & ToSqlNumber(Joken.NykDataNo) & " AND ")
            End If

            '取引先名(部分一致)
            If Joken.TokskNm_Like <> "" Then
                ' Receipts match names from the customer master, the same columns the receipt
                ' query displays.
                m_JokenSql.AppendLine(" (LOWER(TK.TOKSK_NM1) LIKE LOWER('%" & Com06_ForSql(Joken.TokskNm_Like, False) & "%') OR " & _
                                      " LOWER(TK.TOKSK_NM2) LIKE LOWER('%" & Com06_ForSql(Joken.TokskNm_Like, False) & "%')) AND ")
            End If

            If Joken.NykDenNoFr <> "" Then
                m_JokenSql.AppendLine(" H.DEN_NO >= " & ToSqlNumber(Joken.NykDenNoFr) & " AND ")
            End If

            If Joken.NykDenNoTo <> "" Then
                m_JokenSql.AppendLine(" H.DEN_NO <= " & ToSqlNumber(Joken.NykDenNoTo) & " AND ")
            End If

            If Joken.NykDenYmdFr <> "" Then
                m_JokenSql.AppendLine(" H.DEN_YMD >= '" & EscapeSqlText(Joken.NykDenYmdFr) & "' AND ")
            End If

            If Joken.NykDenYmdTo <> "" Then
                m_JokenSql.AppendLine(" H.DEN_YMD <= '" & EscapeSqlText(Joken.NykDenYmdTo) & "' AND ")
            End If
        End If

        '事業所コード
        If Joken.JigyouCd <> "" Then
            ' From here on filters apply to both kinds, so the H and B columns they name must
            ' exist in both the sales and receipt tables.
            m_JokenSql.AppendLine(" H.JIGYOU_CD = '" & EscapeSqlText(Joken.JigyouCd) & "' AND ")
        End If
        '部課コード
        If Joken.BukaCd <> "" Then
            m_JokenSql.AppendLine(" H.BUKA_CD = '" & EscapeSqlText(Joken.BukaCd) & "' AND ")
        End If
        '担当者コード
        If Joken.TanCd <> "" Then
            m_JokenSql.AppendLine(" H.TAN_CD = '" & EscapeSqlText(Joken.TanCd) & "' AND ")
        End If
        '摘要(部分一致)
        If Joken.Tekiyou_Like <> "" Then
            m_JokenSql.AppendLine(" (LOWER(H.TEKI_NM1) LIKE LOWER('%" & Com06_ForSql(Joken.Tekiyou_Like, False) & "%') OR " & _
                                  " LOWER(H.TEKI_NM2) LIKE LOWER('%" & Com06_ForSql(Joken.Tekiyou_Like, False) & "%')) AND ")
        End If
        '備考(部分一致)
        If Joken.Bikou_Like <> "" Then
            m_JokenSql.AppendLine(" (LOWER(B.BIKOU) LIKE LOWER('%" & Com06_ForSql(Joken.Bikou_Like, False) & "%')) AND ")
        End If
        ' マーク区分
        If Joken.Mark = enmMark.MarkOn Then
            ' Mark filters act on detail lines, so a slip stays listed if any of its lines match,
            ' with only those lines counted.
            m_JokenSql.AppendLine(" B.CHECK_MK = 1 AND ")
        ElseIf Joken.Mark = enmMark.MarkOff Then
            m_JokenSql.AppendLine(" B.CHECK_MK = 0 AND ")
        End If
        '入力者
        If Joken.Inpman <> "" Then
            m_JokenSql.AppendLine(" H.INPMAN = '" & EscapeSqlText(Joken.Inpman) & "' AND ")
        End If

        IntRtn = 0

        Return IntRtn

    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  SQL文字列値の引用符をエスケープ
    '------------------------------------------------------------------------------------------------
    Private Function EscapeSqlText(ByVal PI_Value As String) As String
        ' Nothing becomes an empty string; otherwise each single quote is doubled so the value
        ' stays one SQL string literal, e.g. a'b becomes a''b.
        If PI_Value Is Nothing Then Return ""
        Return PI_Value.Replace("'", "''")
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  SQL数値として整数のみを許可
    '------------------------------------------------------------------------------------------------
    Private Function ToSqlNumber(ByVal PI_Value As String) As String
        Dim lngValue As Long
        ' Only text that parses as a Long passes through, rewritten in invariant form: "12" gives
        ' 12, while "1 2" or "x" gives NULL.
        If Long.TryParse(PI_Value, lngValue) Then
            Return lngValue.ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

End Module
