'------------------------------------------------------------------------------------------------
' コード入力コントロール：入力されたコードの名称をマスタから表示する
'------------------------------------------------------------------------------------------------
Public Class Ctl_GcCdBox
    Inherits Ctl_GcColorText

    ''' <summary>
    ''' The chosen member selects the master table and the column prefix used in CdCheck.
    ''' </summary>
    Public Enum CdBoxMstType
        Toksk       '得意先
        Nounyu      '納入先
        Chokuso     '直送先
        Sirsk       '仕入先
        Hin         '商品
        Buka        '部課
        Tanto       '担当者
    End Enum

    Public Property orgTargetMaster As CdBoxMstType
    ''' <summary>
    ''' With SiyoOn, only rows whose SIYO_KBN equals SiyoOn are found.
    ''' </summary>
    Public Property orgSiyoFlg As FK02.FK02Siyokbn = FK02.FK02Siyokbn.SiyoOn
    Public Property orgLabelRm As Label         '略名を表示するラベル
    Public Property orgLabelNm1 As Label        '名称１を表示するラベル
    Public Property orgLabelNm2 As Label        '名称２を表示するラベル
    Public Property orgInvalidCdClear As Boolean '該当なしのコードを消す
    Public Property orgNeedValidCheck As Boolean 'フォーカスを離れた時にCdCheckする
    Public Property orgNeedKeyDownSansyo As Boolean
    Public Property orgNeedZaikoYou As Boolean
    Public m_GaikokuCheckOn As Integer
    Public m_GaikokuLockOn As Integer

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    '------------------------------------------------------------------------------------------------
    '[機能]  コードの名称をマスタから取得してラベルに表示する
    '[戻値]  Ok:該当あり・空欄 / Inv:該当なし / Err:読込失敗
    '------------------------------------------------------------------------------------------------
    Public Function CdCheck() As Com01Def.Com01Err
        ' The names start empty, so the labels are cleared whenever no row is read.
        Dim rm As String = "", nm1 As String = "", nm2 As String = ""
        Dim rtn As Com01Def.Com01Err = Com01Def.Com01Err.Ok
        ' The code is trimmed, and a blank code skips the lookup, returns Ok and clears the
        ' labels.
        Dim cd As String = Me.Text.Trim()

        If cd <> "" Then
            Dim tbl As String = "", pre As String = ""
            Select Case orgTargetMaster
                Case CdBoxMstType.Toksk : tbl = "M32_TOKSK" : pre = "TOKSK"
                Case CdBoxMstType.Nounyu : tbl = "M33_NOUNYU" : pre = "NOUNYU"
                Case CdBoxMstType.Chokuso : tbl = "M34_CHOKUSO" : pre = "CHOKUSO"
                Case CdBoxMstType.Sirsk : tbl = "M41_SIRSK" : pre = "SIRSK"
                Case CdBoxMstType.Hin : tbl = "M51_HIN" : pre = "HIN"
                Case CdBoxMstType.Buka : tbl = "M22_BUKA" : pre = "BUKA"
                Case CdBoxMstType.Tanto : tbl = "M29_TANTO" : pre = "TAN"
            End Select
            ' Table and column names come only from the fixed Select Case above, and the company
            ' and code are bound as parameters.
            Dim sql As String = "SELECT " & pre & "_RM AS RM, " & pre & "_NM1 AS NM1, " & pre & "_NM2 AS NM2 FROM " & tbl &
                                " WHERE KAISYA_CD = ? AND " & pre & "_CD = ?"
            ' With any other setting, the lookup ignores SIYO_KBN and finds the code whether or
            ' not it is in use.
            If orgSiyoFlg = FK02.FK02Siyokbn.SiyoOn Then sql &= " AND SIYO_KBN = " & CInt(FK02.FK02Siyokbn.SiyoOn)
            Dim ds As New DataSet
            ' The result is Ok when a row is found, Inv when there is no match, or Err when the
            ' query fails.
            rtn = FK01.gcnnMain.ExecuteAdapter(sql, ds, "MST", FK01.gstrKaiCd, cd)
            If rtn = Com01Def.Com01Err.Ok Then
                Dim dr As DataRow = ds.Tables("MST").Rows(0)
                rm = CStr(dr("RM")) : nm1 = CStr(dr("NM1")) : nm2 = CStr(dr("NM2"))
            ElseIf rtn = Com01Def.Com01Err.Inv AndAlso orgInvalidCdClear Then
                ' The text is cleared only for a code that is not found; a failed query leaves it
                ' as typed.
                Me.Text = ""
            End If
        End If

        ' Each label that is set is always written, so the labels end up blank when no row was
        ' read.
        If orgLabelRm IsNot Nothing Then orgLabelRm.Text = rm
        If orgLabelNm1 IsNot Nothing Then orgLabelNm1.Text = nm1
        If orgLabelNm2 IsNot Nothing Then orgLabelNm2.Text = nm2
        Return rtn
    End Function

    Protected Overrides Sub OnValidated(ByVal e As EventArgs)
        ' CdCheck runs before the base raises Validated, so Validated handlers already see the
        ' updated labels.
        If orgNeedValidCheck Then CdCheck()
        MyBase.OnValidated(e)
    End Sub

End Class
