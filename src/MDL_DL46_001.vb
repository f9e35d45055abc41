'------------------------------------------------------------------------------------------------
' 海外文書(発注)：条件と共有設定
' A class of shared members rather than a Module, so that Joken and enmMark do not collide with
' the receipt program's DenpyoQuery.Joken and DenpyoQuery.enmMark.
'------------------------------------------------------------------------------------------------
Public NotInheritable Class MDL_DL46_001

    ''' <summary>
    ''' The private constructor keeps the class from being created; callers use only its shared
    ''' methods and nested types.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>How a number prints its zero decimals.</summary>
    Public Enum enmInjiDecimalZero As Integer
        Nasi = 0        '印字しない
        Zero = 1        '0を印字する
    End Enum

    ''' <summary>
    ''' Because All is 0, a new Joken starts with Mark set to All.
    ''' </summary>
    Public Enum enmMark As Integer
        All = 0
        MarkOn = 1
        MarkOff = 2
    End Enum

    ''' <summary>
    ''' Holds both the shared print settings and the search conditions; ReadUnyo_Kyoyu and
    ''' WriteUnyo_Kyoyu store and load only the shared settings, through MDL_DL46_Main.m_Joken.
    ''' </summary>
    Public Structure Joken
        '共有設定
        Public Consignnee_Nm1 As String
        Public Consignnee_Nm2 As String
        Public Consignnee_Adr1 As String
        Public Consignnee_Adr2 As String
        Public Consignnee_Adr3 As String
        Public Consignnee_Adr4 As String
        Public Consignnee_Tel As String
        Public Consignnee_Fax As String
        Public UseSignGazo As Boolean               'サイン画像を使う
        Public SurInjiDecZero As enmInjiDecimalZero '数量の小数
        Public TankaInjiDecZero As enmInjiDecimalZero '単価の小数
        Public InjiHinCd As Boolean                 '商品コードを印字する
        Public InjiHinNm2 As Boolean                '品名２を印字する
        '検索条件
        Public HtuNoFr As String
        Public HtuNoTo As String
        Public HtuYmdFr As String
        Public HtuYmdTo As String
        Public JyuNoFr As String
        Public JyuNoTo As String
        Public SirskCd As String
        Public SirskNm_Like As String
        Public ChokusoCd As String
        Public ChokusoNm_Like As String
        Public JigyouCd As String
        Public BukaCd As String
        Public TanCd As String
        Public Tekiyou_Like As String
        Public HinCd As String
        Public HinNm_Like As String
        Public Kenmei_Like As String
        Public Bikou_Like As String
        Public Mark As enmMark
        Public Inpman As String
        Public SortSirskCd As Boolean               '仕入先コード順
    End Structure

    '------------------------------------------------------------------------------------------------
    '[機能]  会社の運用設定（M02_DL46_KYOYU）を m_Joken の共有設定へ読み込む
    '        会社の行がなければ m_Joken はそのまま、失敗したら例外を投げる
    '------------------------------------------------------------------------------------------------
    Public Shared Sub ReadUnyo_Kyoyu()
        Dim ds As New DataSet
        ' The company code is passed as the single ? parameter, and the rows land in the table
        ' named KYOYU.
        Select Case FK01.gcnnMain.ExecuteAdapter(
            "SELECT CONSIGNNEE_NM1, CONSIGNNEE_NM2, CONSIGNNEE_ADR1, CONSIGNNEE_ADR2, CONSIGNNEE_ADR3, CONSIGNNEE_ADR4, " &
            "CONSIGNNEE_TEL, CONSIGNNEE_FAX, USE_SIGN_GAZO, SUR_INJI_DEC_ZERO, TANKA_INJI_DEC_ZERO, " &
            "INJI_HIN_CD, INJI_HIN_NM2 FROM M02_DL46_KYOYU WHERE KAISYA_CD = ?", ds, "KYOYU", FK01.gstrKaiCd)
            ' Cases are checked in order, so Inv is caught before the not-Ok case. It returns
            ' before any field is set, so m_Joken keeps its current values.
            Case Com01Def.Com01Err.Inv
                Exit Sub
            Case Is <> Com01Def.Com01Err.Ok
                Throw New ApplicationException("共有設定の読み込みに失敗しました")
        End Select
        ' Only row 0 is read, since the WHERE asks for a single company. CStr and CInt throw on a
        ' NULL column, so a NULL in any of these columns raises an exception.
        Dim dr As DataRow = ds.Tables("KYOYU").Rows(0)
        With MDL_DL46_Main.m_Joken
            .Consignnee_Nm1 = CStr(dr("CONSIGNNEE_NM1"))
            .Consignnee_Nm2 = CStr(dr("CONSIGNNEE_NM2"))
            .Consignnee_Adr1 = CStr(dr("CONSIGNNEE_ADR1"))
            .Consignnee_Adr2 = CStr(dr("CONSIGNNEE_ADR2"))
            .Consignnee_Adr3 = CStr(dr("CONSIGNNEE_ADR3"))
            .Consignnee_Adr4 = CStr(dr("CONSIGNNEE_ADR4"))
            .Consignnee_Tel = CStr(dr("CONSIGNNEE_TEL"))
            .Consignnee_Fax = CStr(dr("CONSIGNNEE_FAX"))
            ' Any nonzero value reads as True, so 2 counts the same as 1.
            .UseSignGazo = CInt(dr("USE_SIGN_GAZO")) <> 0
            ' CType does not check the range, so a stored 2 becomes an enmInjiDecimalZero value of
            ' 2 that matches neither Nasi nor Zero.
            .SurInjiDecZero = CType(CInt(dr("SUR_INJI_DEC_ZERO")), enmInjiDecimalZero)
            .TankaInjiDecZero = CType(CInt(dr("TANKA_INJI_DEC_ZERO")), enmInjiDecimalZero)
            .InjiHinCd = CInt(dr("INJI_HIN_CD")) <> 0
            .InjiHinNm2 = CInt(dr("INJI_HIN_NM2")) <> 0
        End With
    End Sub

    '------------------------------------------------------------------------------------------------
    '[機能]  m_Joken の共有設定を会社の運用設定（M02_DL46_KYOYU、一社一行）へ書き込む
    '        失敗したら例外を投げる
    '------------------------------------------------------------------------------------------------
    Public Shared Sub WriteUnyo_Kyoyu()
        With MDL_DL46_Main.m_Joken
            ' If(x, "") turns a Nothing string into "". Booleans go as 1 or 0, and the enums as
            ' their integer. KAISYA_CD comes last, so the same array fits both the UPDATE, which
            ' ends with the WHERE parameter, and the INSERT, which lists KAISYA_CD as its last
            ' column.
            Dim vals As Object() = {If(.Consignnee_Nm1, ""), If(.Consignnee_Nm2, ""),
                                    If(.Consignnee_Adr1, ""), If(.Consignnee_Adr2, ""), If(.Consignnee_Adr3, ""), If(.Consignnee_Adr4, ""),
                                    If(.Consignnee_Tel, ""), If(.Consignnee_Fax, ""),
                                    If(.UseSignGazo, 1, 0), CInt(.SurInjiDecZero), CInt(.TankaInjiDecZero),
                                    If(.InjiHinCd, 1, 0), If(.InjiHinNm2, 1, 0), FK01.gstrKaiCd}
            Dim cnt As Integer = FK01.gcnnMain.ExecuteNonQuery(
                "UPDATE M02_DL46_KYOYU SET CONSIGNNEE_NM1 = ?, CONSIGNNEE_NM2 = ?, " &
                "CONSIGNNEE_ADR1 = ?, CONSIGNNEE_ADR2 = ?, CONSIGNNEE_ADR3 = ?, CONSIGNNEE_ADR4 = ?, " &
                "CONSIGNNEE_TEL = ?, CONSIGNNEE_FAX = ?, USE_SIGN_GAZO = ?, SUR_INJI_DEC_ZERO = ?, TANKA_INJI_DEC_ZERO = ?, " &
                "INJI_HIN_CD = ?, INJI_HIN_NM2 = ? WHERE KAISYA_CD = ?", vals)
            ' A count of 0 means the company has no row yet, so the INSERT creates one; together
            ' the two statements update the row if it exists and insert it otherwise.
            If cnt = 0 Then
                cnt = FK01.gcnnMain.ExecuteNonQuery(
                    "INSERT INTO M02_DL46_KYOYU (CONSIGNNEE_NM1, CONSIGNNEE_NM2, " &
                    "CONSIGNNEE_ADR1, CONSIGNNEE_ADR2, CONSIGNNEE_ADR3, CONSIGNNEE_ADR4, " &
                    "CONSIGNNEE_TEL, CONSIGNNEE_FAX, USE_SIGN_GAZO, SUR_INJI_DEC_ZERO, TANKA_INJI_DEC_ZERO, " &
                    "INJI_HIN_CD, INJI_HIN_NM2, KAISYA_CD) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", vals)
            End If
            ' A count of 0 or less from the last statement run throws. A failed save therefore
            ' never passes silently.
            If cnt <= 0 Then Throw New ApplicationException("共有設定の書き込みに失敗しました")
        End With
    End Sub

End Class
