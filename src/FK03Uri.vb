'------------------------------------------------------------------------------------------------
' 売上伝票検索画面（FRM_FK03_URI）：初期条件、検索条件、選択結果、検索SQL
'------------------------------------------------------------------------------------------------
Public Module FK03Uri

    ''' <summary>検索結果の列（MyInitializeが列のDataFieldに名前を使う）</summary>
    Public Enum colIdx_FK03Uri
        ''' <summary>
        ''' Each name here matches a column alias selected by MakeSqlPart. DATA_NO is also selected
        ''' and read by SetToStruct, but it has no entry in this list.
        ''' </summary>
        LOG_FL
        DEN_NO
        DEN_YMD
        KEIJO_FL
        JYU_NO
        KYK_NO
        KENMEI
        TOKSK_CD
        TOKSK_NM1
        NOUNYU_NM1
        BUSYO_NM
        GOTANTOU
        TAN_RM
        TEKI_NM1
        SIME_YMD
        LINE_CNT
        TOTAL_KIN
        INPMAN_RM
        CHG_YMD
    End Enum

    ''' <summary>計上区分の初期値</summary>
    Public Enum genmFK03InitialCond_KeijoFl
        ''' <summary>
        ''' These values are not the KEIJO_FL column values. MakeSqlPart tests that column only for
        ''' 1 (through KEIJO_on) or 0 (through KEIJO_off).
        ''' </summary>
        All = 0     '全て
        Mi = 1      '未計上
        Sumi = 2    '計上
    End Enum

    ''' <summary>削除伝票（ログ）の初期値</summary>
    Public Enum genmFK03UriInitialCond_LogData
        DecludeOnly = 0     '含めない（選択肢も表示しない）
        Declude = 1         '含めない
        Include = 2         '含める
    End Enum

    ''' <summary>並び順</summary>
    Public Enum genmFK03UriSort
        ''' <summary>
        ''' MakeSqlRead_FK03Uri sorts by DEN_NO for this member and for any value outside this enum,
        ''' through its Case Else.
        ''' </summary>
        DEN_NO
        DEN_YMD
        CHG_YMD
    End Enum

    ''' <summary>承認状況（D11_URI_HD.APPROVAL_FL、初期条件Default_ApprovalStateのビット）</summary>
    Public Const C_APPROVAL_SAVE As Integer = 1         '保留
    ''' <summary>
    ''' The values 1, 2, 4, 16 and 128 are separate bits, so they can be OR-ed together into
    ''' Default_ApprovalState. MakeSqlPart compares APPROVAL_FL with single codes in an IN list.
    ''' </summary>
    Public Const C_APPROVAL_REQUEST As Integer = 2      '申請中
    Public Const C_APPROVAL_BACK As Integer = 4         '差戻
    Public Const C_APPROVAL_APPROVEEND As Integer = 16  '承認済
    ''' <summary>
    ''' MakeSqlPart never puts this value into its APPROVAL_FL filter.
    ''' </summary>
    Public Const C_APPROVAL_LOCK As Integer = 128       '承認状況を変更させない

    ''' <summary>呼び出し側が指定する画面の初期条件</summary>
    Public Structure gtypFK03UriInitialCond
        Public Default_LogData As genmFK03UriInitialCond_LogData
        Public Default_ApprovalState As Integer
        Public Default_KeijoFl As genmFK03InitialCond_KeijoFl
        Public MultiSelect As Boolean           '複数選択
        Public UseDenpyoHyouji As Boolean       '専用伝票表示ボタンを使う

        Public Function CanMultiSelect() As Boolean
            Return MultiSelect
        End Function

        Public Function CanUseDenpyoHyouji() As Boolean
            Return UseDenpyoHyouji
        End Function
    End Structure

    ''' <summary>選択された伝票一件</summary>
    Public Structure gtypFK03Uri
        ''' <summary>
        ''' This is 1 when the row came from the log tables and 0 for the live tables, as set by the
        ''' literal that MakeSqlPart writes into each SELECT.
        ''' </summary>
        Public LOG_FL As Integer
        Public DATA_NO As Integer
        Public DEN_NO As Integer
        Public DEN_YMD As String
        Public TOKSK_CD As String
        Public TOKSK_NM1 As String
    End Structure

    ''' <summary>選択結果の受け渡し</summary>
    Public Class clsFK03UriSansyoInfo
        Public SelLst As New List(Of gtypFK03Uri)   '選択された伝票
        Public IsSelected As Boolean                '選択して閉じたらTrue
        Public LetFormClose As Boolean              'Trueなら閉じるとき隠さずに閉じる
    End Class

    ''' <summary>
    ''' This is one module-level instance, so its selection and flags stay in place between uses
    ''' until a caller resets them.
    ''' </summary>
    Public m_SansyoInfo As New clsFK03UriSansyoInfo

    ''' <summary>検索条件（ErrCheck_Jokenが画面から設定する）</summary>
    Public Structure gtypJokenFk03Uri
        ''' <summary>
        ''' An empty string means "no condition" for every text field. MakeSqlPart checks each field
        ''' with &lt;&gt; "", and the date fields with Trim, before it adds a clause.
        ''' </summary>
        Public DEN_NO_from As String
        Public DEN_NO_to As String
        Public JYU_NO_from As String
        Public JYU_NO_to As String
        Public DEN_YMD_from As String
        Public DEN_YMD_to As String
        Public TOKSK_CD As String
        Public TOKSK_NM_like As String
        ''' <summary>
        ''' These four flags are read only while FK01.gunyURI_APPROVAL_DENPYO is SiyoOn. In that
        ''' case, leaving all four False matches no rows at all.
        ''' </summary>
        Public APPROVAL_FL_Save As Boolean
        Public APPROVAL_FL_Request As Boolean
        Public APPROVAL_FL_Back As Boolean
        Public APPROVAL_FL_ApproveEnd As Boolean
        ''' <summary>
        ''' If both flags are True, KEIJO_on wins and only KEIJO_FL = 1 is searched. If both are
        ''' False, KEIJO_FL is not filtered.
        ''' </summary>
        Public KEIJO_on As Boolean
        Public KEIJO_off As Boolean
        Public KYK_NO_from As String
        Public KYK_NO_to As String
        Public LastChgYmd_from As String
        Public NOUNYU_CD As String
        Public GOTANTOU_like As String
        Public JIGYOU_CD As String
        Public BUKA_CD As String
        Public TAN_CD As String
        Public TEKI_NM_like As String
        Public TOKSK_TNO As String
        Public KENMEI_like As String
        Public BUSYO_NM_like As String
        Public TOTAL_KIN_from As String
        Public TOTAL_KIN_to As String
        Public HIN_CD As String
        Public HIN_NM1_like As String
        Public BIKOU_like As String
        ''' <summary>
        ''' If both flags are True, CHECK_MK is not filtered. If both are False, no rows match.
        ''' </summary>
        Public MARK_on As Boolean
        Public MARK_off As Boolean
        Public INPMAN As String
        Public topN As Boolean
        Public LogData_Include As Boolean
        Public SortField As genmFK03UriSort
        Public SortAsc As Boolean

        ''' <summary>
        ''' Call this before MakeSqlRead_FK03Uri. A fresh structure holds Nothing strings, and
        ''' MakeSqlPart calls Trim on the date fields. That would throw, and the error would come
        ''' back as -255.
        ''' </summary>
        Public Sub Initialize()
            APPROVAL_FL_Save = False : APPROVAL_FL_Request = False : APPROVAL_FL_Back = False : APPROVAL_FL_ApproveEnd = False
            KEIJO_on = False : KEIJO_off = False : MARK_on = False : MARK_off = False : topN = False : LogData_Include = False
            DEN_NO_from = "" : DEN_NO_to = "" : JYU_NO_from = "" : JYU_NO_to = ""
            DEN_YMD_from = "" : DEN_YMD_to = "" : TOKSK_CD = "" : TOKSK_NM_like = ""
            KYK_NO_from = "" : KYK_NO_to = "" : LastChgYmd_from = "" : NOUNYU_CD = ""
            GOTANTOU_like = "" : JIGYOU_CD = "" : BUKA_CD = "" : TAN_CD = "" : TEKI_NM_like = ""
            TOKSK_TNO = "" : KENMEI_like = "" : BUSYO_NM_like = "" : TOTAL_KIN_from = "" : TOTAL_KIN_to = ""
            HIN_CD = "" : HIN_NM1_like = "" : BIKOU_like = "" : INPMAN = ""
            SortField = genmFK03UriSort.DEN_NO
            SortAsc = True
        End Sub
    End Structure

    ''' <summary>
    ''' This is a structure held at module level. MakeSqlPart reads it directly, so it must be
    ''' filled before MakeSqlRead_FK03Uri runs.
    ''' </summary>
    Public m_JokenFk03Uri As gtypJokenFk03Uri

    ''' <summary>MakeSqlRead_FK03Uriが作ったSQLの?に渡す値（SQLとともに再検索でも使う）</summary>
    Public m_SqlParamsFk03Uri As Object() = New Object() {}

    '------------------------------------------------------------------------------------------------
    '[機能]  検索結果の行を選択結果の構造体へ
    '------------------------------------------------------------------------------------------------
    Public Sub SetToStruct(ByVal PI_Dr As DataRow, ByRef PO_Typ As gtypFK03Uri)
        ' CInt and CStr throw on DBNull, so each of these six columns must be non-null in the row.
        PO_Typ.LOG_FL = CInt(PI_Dr("LOG_FL"))
        PO_Typ.DATA_NO = CInt(PI_Dr("DATA_NO"))
        PO_Typ.DEN_NO = CInt(PI_Dr("DEN_NO"))
        PO_Typ.DEN_YMD = CStr(PI_Dr("DEN_YMD"))
        PO_Typ.TOKSK_CD = CStr(PI_Dr("TOKSK_CD"))
        PO_Typ.TOKSK_NM1 = CStr(PI_Dr("TOKSK_NM1"))
    End Sub

    '------------------------------------------------------------------------------------------------
    '[機能]  m_JokenFk03Uriの条件で売上伝票を読むSQL（値は?、m_SqlParamsFk03Uriへ）
    '        削除伝票を含めるときは、ログの表（D11_URI_HD_LOG・D12_URI_BD_LOG）もLOG_FL=1で読む
    '[戻値]  0:正常 / -255:エラー（PO_ErrMsgにメッセージ）
    '------------------------------------------------------------------------------------------------
    Public Function MakeSqlRead_FK03Uri(ByRef PO_Sql As String, ByRef PO_ErrMsg As String) As Integer
        Try
            PO_ErrMsg = ""
            Dim params As New List(Of Object)
            ' A single params list is shared by every part, so the values stay in the same order
            ' as the ? marks. The log part adds its own copy of the company code and of each
            ' condition value.
            Dim sql As String = MakeSqlPart("D11_URI_HD", "D12_URI_BD", 0, params)
            If m_JokenFk03Uri.LogData_Include Then
                ' UNION ALL keeps rows from both table sets. The LOG_FL literal of 0 or 1 tells
                ' them apart.
                sql &= " UNION ALL " & MakeSqlPart("D11_URI_HD_LOG", "D12_URI_BD_LOG", 1, params)
            End If

            ' The direction is applied to both the chosen key and the DEN_NO tie-break. For
            ' example, DEN_YMD descending gives "ORDER BY DEN_YMD DESC, DEN_NO DESC, LOG_FL,
            ' DATA_NO".
            Dim dir As String = If(m_JokenFk03Uri.SortAsc, " ASC", " DESC")
            Select Case m_JokenFk03Uri.SortField
                Case genmFK03UriSort.DEN_YMD
                    sql &= " ORDER BY DEN_YMD" & dir & ", DEN_NO" & dir
                Case genmFK03UriSort.CHG_YMD
                    sql &= " ORDER BY CHG_YMD" & dir & ", DEN_NO" & dir
                Case Else
                    sql &= " ORDER BY DEN_NO" & dir
            End Select
            ' LOG_FL and DATA_NO are always added in ascending order as the final tie-breakers.
            ' This ORDER BY applies to the whole union.
            sql &= ", LOG_FL, DATA_NO"
            If m_JokenFk03Uri.topN Then
                ' OFFSET/FETCH needs the ORDER BY, which is always built above. Its value goes
                ' last because this ? is the last mark in the SQL.
                sql &= " OFFSET 0 ROWS FETCH NEXT (?) ROWS ONLY"
                params.Add(FK01.gunyDEN_SEARCH_TOP)
            End If

            PO_Sql = sql
            ' Output and parameters are set only on success. When an exception occurs, PO_Sql and
            ' m_SqlParamsFk03Uri keep their earlier values.
            m_SqlParamsFk03Uri = params.ToArray()
            Return 0
        Catch ex As Exception
            ' A failed CInt or CDec on a condition, for example DEN_NO_from "abc", ends up here as
            ' -255.
            PO_ErrMsg = ex.Message
            Return -255
        End Try
    End Function

    ' One SELECT over a header table and its line table, its values added to PI_Params in order.
    Private Function MakeSqlPart(ByVal PI_Hd As String, ByVal PI_Bd As String, ByVal PI_LogFl As Integer, ByVal PI_Params As List(Of Object)) As String
        Dim s As New Text.StringBuilder
        Dim p As List(Of Object) = PI_Params
        s.Append("SELECT " & PI_LogFl & " AS LOG_FL, H.DATA_NO, H.DEN_NO, H.DEN_YMD, H.KEIJO_FL,")
        s.Append(" COALESCE(B.JYU_NO, '') AS JYU_NO, COALESCE(B.KYK_NO, '') AS KYK_NO, H.KENMEI, H.TOKSK_CD, H.TOKSK_NM1, H.NOUNYU_NM1,")
        s.Append(" H.BUSYO_NM, H.GOTANTOU, COALESCE(TN.TAN_RM, '') AS TAN_RM, H.TEKI_NM1, H.SIME_YMD,")
        s.Append(" COALESCE(B.LINE_CNT, 0) AS LINE_CNT, COALESCE(B.TOTAL_KIN, 0) AS TOTAL_KIN, COALESCE(INP.TAN_RM, '') AS INPMAN_RM, H.CHG_YMD")
        s.Append(" FROM " & PI_Hd & " H")
        ' Each number is left-padded to 9 characters before MIN, so the comparison follows numeric
        ' order. For example, "9" becomes "        9", which is less than "       12". LTRIM then
        ' removes the padding.
        s.Append(" LEFT JOIN (SELECT DATA_NO, COUNT(*) AS LINE_CNT, SUM(KIN) AS TOTAL_KIN, LTRIM(MIN(RIGHT(CONCAT('         ', JYU_NO), 9))) AS JYU_NO, LTRIM(MIN(RIGHT(CONCAT('         ', KYK_NO), 9))) AS KYK_NO")
        ' This ? is the first mark in each part, followed by H.KAISYA_CD in the WHERE clause, so
        ' the company code is added twice per part.
        s.Append(" FROM " & PI_Bd & " WHERE KAISYA_CD = ? GROUP BY DATA_NO) B ON B.DATA_NO = H.DATA_NO")
        p.Add(FK01.gstrKaiCd)
        ' Both staff joins are LEFT joins, so a header with no matching staff row is kept, with ''
        ' as the name.
        s.Append(" LEFT JOIN M29_TANTO TN ON TN.KAISYA_CD = H.KAISYA_CD AND TN.TAN_CD = H.TAN_CD")
        s.Append(" LEFT JOIN M29_TANTO INP ON INP.KAISYA_CD = H.KAISYA_CD AND INP.TAN_CD = H.INPMAN")
        s.Append(" WHERE H.KAISYA_CD = ?")
        p.Add(FK01.gstrKaiCd)

        With m_JokenFk03Uri
            '伝票
            If .DEN_NO_from <> "" Then s.Append(" AND H.DEN_NO >= ?") : p.Add(CInt(.DEN_NO_from))
            If .DEN_NO_to <> "" Then s.Append(" AND H.DEN_NO <= ?") : p.Add(CInt(.DEN_NO_to))
            ' Ymd turns the slash date into yyyyMMdd, because DEN_YMD is compared as that string.
            If .DEN_YMD_from.Trim <> "" Then s.Append(" AND H.DEN_YMD >= ?") : p.Add(Ymd(.DEN_YMD_from))
            If .DEN_YMD_to.Trim <> "" Then s.Append(" AND H.DEN_YMD <= ?") : p.Add(Ymd(.DEN_YMD_to))
            ' CHG_YMD is compared with the converted date value itself, not with a yyyyMMdd
            ' string.
            If .LastChgYmd_from.Trim <> "" Then s.Append(" AND H.CHG_YMD >= ?") : p.Add(Com06.Com06_ToDate(.LastChgYmd_from.Trim, Com06.DATESTR_TYPE.SLASH_YMD))
            If .TOKSK_CD <> "" Then s.Append(" AND H.TOKSK_CD = ?") : p.Add(.TOKSK_CD)
            ' NM1 and NM2 are concatenated, so a word that spans both parts still matches.
            If .TOKSK_NM_like <> "" Then s.Append(" AND CONCAT(H.TOKSK_NM1, H.TOKSK_NM2) LIKE ? ESCAPE '!'") : p.Add(LikeParam(.TOKSK_NM_like))
            If .TOKSK_TNO <> "" Then s.Append(" AND H.TOKSK_TNO = ?") : p.Add(.TOKSK_TNO)
            If .NOUNYU_CD <> "" Then s.Append(" AND H.NOUNYU_CD = ?") : p.Add(.NOUNYU_CD)
            If .GOTANTOU_like <> "" Then s.Append(" AND H.GOTANTOU LIKE ? ESCAPE '!'") : p.Add(LikeParam(.GOTANTOU_like))
            If .BUSYO_NM_like <> "" Then s.Append(" AND H.BUSYO_NM LIKE ? ESCAPE '!'") : p.Add(LikeParam(.BUSYO_NM_like))
            If .KENMEI_like <> "" Then s.Append(" AND H.KENMEI LIKE ? ESCAPE '!'") : p.Add(LikeParam(.KENMEI_like))
            If .TEKI_NM_like <> "" Then s.Append(" AND CONCAT(H.TEKI_NM1, H.TEKI_NM2) LIKE ? ESCAPE '!'") : p.Add(LikeParam(.TEKI_NM_like))
            If .JIGYOU_CD <> "" Then s.Append(" AND H.JIGYOU_CD = ?") : p.Add(.JIGYOU_CD)
            If .BUKA_CD <> "" Then s.Append(" AND H.BUKA_CD = ?") : p.Add(.BUKA_CD)
            If .TAN_CD <> "" Then s.Append(" AND H.TAN_CD = ?") : p.Add(.TAN_CD)
            If .INPMAN <> "" Then s.Append(" AND H.INPMAN = ?") : p.Add(.INPMAN)
            ' COALESCE gives a header with no lines a total of 0. For example, TOTAL_KIN_to "1000"
            ' includes such headers.
            If .TOTAL_KIN_from <> "" Then s.Append(" AND COALESCE(B.TOTAL_KIN, 0) >= ?") : p.Add(CDec(.TOTAL_KIN_from))
            If .TOTAL_KIN_to <> "" Then s.Append(" AND COALESCE(B.TOTAL_KIN, 0) <= ?") : p.Add(CDec(.TOTAL_KIN_to))

            'フラグ
            If .KEIJO_on Then
                s.Append(" AND H.KEIJO_FL = 1")
            ElseIf .KEIJO_off Then
                s.Append(" AND H.KEIJO_FL = 0")
            End If
            ' When this setting is off, the approval check boxes do not filter at all.
            If FK01.gunyURI_APPROVAL_DENPYO = FKDef.genmSiyoKbn.SiyoOn Then
                Dim codes As New List(Of Integer)
                If .APPROVAL_FL_Save Then codes.Add(C_APPROVAL_SAVE)
                If .APPROVAL_FL_Request Then codes.Add(C_APPROVAL_REQUEST)
                If .APPROVAL_FL_Back Then codes.Add(C_APPROVAL_BACK)
                If .APPROVAL_FL_ApproveEnd Then codes.Add(C_APPROVAL_APPROVEEND)
                If codes.Count = 0 Then
                    s.Append(" AND 1 = 0")
                Else
                    ' One ? is written per checked code. For example, Save and Back give "IN (?,
                    ' ?)" with the values 1 and 4.
                    s.Append(" AND H.APPROVAL_FL IN (" & String.Join(", ", codes.Select(Function(c) "?")) & ")")
                    p.AddRange(codes.Cast(Of Object))
                End If
            End If

            '明細：どれか一行がすべての条件に合う伝票
            Dim d As New Text.StringBuilder
            ' All line conditions go into one EXISTS, so a single line must match them all. The
            ' bound value is padded to 9 the same way as the column. For example, "100" becomes "
            ' 100".
            If .JYU_NO_from <> "" Then d.Append(" AND RIGHT(CONCAT('         ', D.JYU_NO), 9) >= ?") : p.Add(.JYU_NO_from.PadLeft(9))
            If .JYU_NO_to <> "" Then d.Append(" AND RIGHT(CONCAT('         ', D.JYU_NO), 9) <= ?") : p.Add(.JYU_NO_to.PadLeft(9))
            If .KYK_NO_from <> "" Then d.Append(" AND RIGHT(CONCAT('         ', D.KYK_NO), 9) >= ?") : p.Add(.KYK_NO_from.PadLeft(9))
            If .KYK_NO_to <> "" Then d.Append(" AND RIGHT(CONCAT('         ', D.KYK_NO), 9) <= ?") : p.Add(.KYK_NO_to.PadLeft(9))
            If .HIN_CD <> "" Then d.Append(" AND D.HIN_CD = ?") : p.Add(.HIN_CD)
            If .HIN_NM1_like <> "" Then d.Append(" AND D.HIN_NM1 LIKE ? ESCAPE '!'") : p.Add(LikeParam(.HIN_NM1_like))
            If .BIKOU_like <> "" Then d.Append(" AND D.BIKOU LIKE ? ESCAPE '!'") : p.Add(LikeParam(.BIKOU_like))
            If .MARK_on AndAlso Not .MARK_off Then
                d.Append(" AND D.CHECK_MK = 1")
            ElseIf .MARK_off AndAlso Not .MARK_on Then
                d.Append(" AND D.CHECK_MK = 0")
            ElseIf Not .MARK_on AndAlso Not .MARK_off Then
                ' This puts 1 = 0 into d, so the EXISTS below is always added and matches no
                ' header.
                d.Append(" AND 1 = 0")
            End If
            ' With no line condition, no EXISTS is added, so headers without any lines are
            ' included too.
            If d.Length > 0 Then
                s.Append(" AND EXISTS (SELECT 1 FROM " & PI_Bd & " D WHERE D.KAISYA_CD = H.KAISYA_CD AND D.DATA_NO = H.DATA_NO" & d.ToString() & ")")
            End If
        End With
        Return s.ToString()
    End Function

    ' yyyy/MM/dd (as the date boxes show it) to the yyyyMMdd the tables hold.
    Private Function Ymd(ByVal PI_Text As String) As String
        ' InvariantCulture keeps the yyyyMMdd digits Gregorian whatever the user's culture is.
        Return Com06.Com06_ToDate(PI_Text.Trim, Com06.DATESTR_TYPE.SLASH_YMD).ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ' A LIKE pattern for "contains", its wildcards escaped with !.
    Private Function LikeParam(ByVal PI_Text As String) As String
        ' The ! is doubled first, so the ! marks added next are not doubled again. For example,
        ' "50%_" becomes "%50!%!_%".
        Return "%" & PI_Text.Replace("!", "!!").Replace("%", "!%").Replace("_", "!_").Replace("[", "![") & "%"
    End Function

End Module
