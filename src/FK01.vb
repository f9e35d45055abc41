Imports System.IO

'------------------------------------------------------------------------------------------------
' 共通処理：ログイン情報・接続・運用設定
'------------------------------------------------------------------------------------------------
Public Module FK01

    Public gstrPgID As String = ""              'プログラムID
    Public gcnnMain As Com01Cnn                 'データベース接続

    'ログイン情報
    Public gstrKaiCd As String = ""             '会社CD
    Public gstrInpMan As String = ""            '入力担当者CD
    Public gstrTanmatu As String = ""           '端末名
    Public gstrTanmatuName As String = ""       '端末名称
    Public gstrInpJigyou As String = ""         '入力担当者の事業所CD
    Public gstrStartKbn As String = ""          '起動区分
    Public gstrStartDataNo As String = ""       '起動データNO

    'フォルダ
    Public gstrExeDirNm As String = ""          '実行ファイルのフォルダ
    Public gstrMyTmpDirNm As String = ""        '作業フォルダ
    Public gstrMyPgIniFullPath As String = ""   'プログラムのiniファイル

    '運用設定
    Public gstrKIKAKU_TITLE As String = "品名２"  '規格（品名２）の見出し

    ''' <summary>The login arguments; the command line unless they are set before FK01_Initialize.</summary>
    Friend garrLoginArgs As String() = Nothing

    Public Const C_SETTING_FILE As String = "MiteRio.ini"

    '------------------------------------------------------------------------------------------------
    '[機能]  初期処理：起動引数（会社CD 入力担当者CD 端末名 端末名称 [区分 データNO]）、設定ファイル、
    '        接続（PI_Connect=True）、運用設定
    '[戻値]  0:正常 / 0以外:エラー（PO_ErrMsgにメッセージ）
    '------------------------------------------------------------------------------------------------
    Public Function FK01_Initialize(ByVal PI_Connect As Boolean, ByRef PO_ErrMsg As String) As Integer
        Try
            PO_ErrMsg = ""
            Dim args As String() = If(garrLoginArgs, Environment.GetCommandLineArgs().Skip(1).ToArray())
            If args.Length < 4 Then
                PO_ErrMsg = "起動引数が正しくありません。メニューから起動してください。"
                Return -1
            End If
            gstrKaiCd = args(0)
            gstrInpMan = args(1)
            gstrTanmatu = args(2)
            gstrTanmatuName = args(3)
            If args.Length >= 6 Then
                gstrStartKbn = args(4)
                gstrStartDataNo = args(5)
            End If

            gstrExeDirNm = Path.GetDirectoryName(GetType(FK01).Assembly.Location)
            Dim setting As String = Path.Combine(gstrExeDirNm, C_SETTING_FILE)
            Dim cnnStr As String = ""
            If Com05.Com05_IniGet(setting, "DB", "ConnectionString", cnnStr) <> 0 Then
                PO_ErrMsg = "設定ファイルがありません。" & vbCrLf & setting
                Return -1
            End If
            Dim tmpDir As String = ""
            Com05.Com05_IniGet(setting, "Folder", "TmpDir", tmpDir)
            gstrMyTmpDirNm = If(tmpDir.Trim() = "", Path.Combine(gstrExeDirNm, "Tmp"), tmpDir.Trim())
            Directory.CreateDirectory(gstrMyTmpDirNm)
            gstrMyPgIniFullPath = Path.Combine(gstrMyTmpDirNm, gstrPgID & ".ini")

            If Not PI_Connect Then Return 0
            gcnnMain = New Com01Cnn
            If gcnnMain.Open(cnnStr, PO_ErrMsg) <> Com01Def.Com01Err.Ok Then
                PO_ErrMsg = "データベースに接続できません。" & vbCrLf & PO_ErrMsg
                Return -1
            End If

            Dim ds As New DataSet
            If gcnnMain.ExecuteAdapter("SELECT JIGYOU_CD FROM M29_TANTO WHERE KAISYA_CD = ? AND TAN_CD = ?", ds, "TAN", gstrKaiCd, gstrInpMan) = Com01Def.Com01Err.Ok Then
                gstrInpJigyou = CStr(ds.Tables("TAN").Rows(0)("JIGYOU_CD"))
            End If
            Return 0
        Catch ex As Exception
            PO_ErrMsg = ex.Message
            Return -255
        End Try
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  操作ログの書込み
    '------------------------------------------------------------------------------------------------
    Public Function FK01_WriteOpeLog(ByVal PI_Sousa As String, ByVal PI_Naiyou As String) As Integer
        Return gcnnMain.ExecuteNonQuery("INSERT INTO C10_OPE_LOG (KAISYA_CD, TANMATU, INPMAN, PG_ID, LOG_TIME, SOUSA, NAIYOU) " &
                                        "VALUES (?, ?, ?, ?, CURRENT_TIMESTAMP, ?, ?)",
                                        gstrKaiCd, gstrTanmatu, gstrInpMan, gstrPgID, PI_Sousa, PI_Naiyou)
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  終了処理
    '------------------------------------------------------------------------------------------------
    Public Sub FK01_Finalize()
        If gcnnMain IsNot Nothing Then gcnnMain.Close()
    End Sub

End Module
