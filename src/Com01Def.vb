''' <summary>
''' Defines the shared database result codes, the server selection values and the timeout settings.
''' Callers compare a database call's result against Com01Err, where Ok means success and every
''' failure code is negative. The timeouts are public fields rather than constants, so they can be
''' changed at run time.
''' </summary>
Public Module Com01Def

    '-------------------------------------------------------------------------------
    ' データベースエラーの種類
    '-------------------------------------------------------------------------------
    Public Enum Com01Err
        Ok = 0               ' 成功ステータス
        [Err] = -255         ' 未知のエラー
        ChkErr = -254        ' チェックエラー
        PrKeyErr = -253      ' 主キー重複エラー（チェックエラーを除く）
        LockErr = -252       ' データロックエラー
        ArgErr = -50         ' 引数エラー
        ''' <summary>
        ''' Inv is the only positive value, so 'no matching data' stays apart from the failure
        ''' codes; ReadPgHandle turns it into its own return value 15.
        ''' </summary>
        Inv = 15             ' 該当データなし
    End Enum

    '-------------------------------------------------------------------------------
    '* サーバー定数
    '（DBに接続する際、gstrDBServerFlよりミラーリング選択）
    '-------------------------------------------------------------------------------
    Public Enum genmDBServerFl
        Local = 0       '00：オフラインサーバー
        Cloud = 1       '01：クラウドサーバー
        Self = 2        '02：自社サーバー
    End Enum
    '-------------------------------------------------------------------------------
    '* タイムアウト定数 (単位：秒)
    '-------------------------------------------------------------------------------

    '接続タイムアウト
    Public C_cnnTimeout As Integer = 180

    '通常SQLタイムアウト
    Public C_sqlTimeout As Integer = 90

    '排他制御 (単位：ms)
    Public C_lockTimeout As Integer = 9000

End Module
