'------------------------------------------------------------------------------------------------
' 共通定義：運用設定の区分
'------------------------------------------------------------------------------------------------
Public Module FKDef

    ''' <summary>定期売上の有無</summary>
    Public Enum genmTeikiUriOption
        Nasi = 0
        Ari = 1
    End Enum

    ''' <summary>使用区分</summary>
    Public Enum genmSiyoKbn
        ''' <summary>
        ''' FK03Uri.MakeSqlPart compares FK01.gunyURI_APPROVAL_DENPYO with SiyoOn to decide whether
        ''' to add its APPROVAL_FL filter.
        ''' </summary>
        SiyoOff = 0
        SiyoOn = 1
    End Enum

    ''' <summary>許可区分</summary>
    Public Enum genmKyokaKbn
        Nasi = 0
        Ari = 1
    End Enum

    ''' <summary>検索画面の事業所の初期値</summary>
    Public Enum genmKnskInitJigyou
        Nasi = 0            'なし
        LoginJigyou = 1     '入力担当者の事業所
    End Enum

End Module
