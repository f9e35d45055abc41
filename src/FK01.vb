Imports System.IO

'------------------------------------------------------------------------------------------------
' 共通処理：ログイン情報・接続・運用設定
'------------------------------------------------------------------------------------------------
Public Module FK01

    ''' <summary>
    ''' The program ID is used as the message box title, as the name of the program's ini file, and
    ''' as PG_ID in the log and active-program tables.
    ''' </summary>
    Public gstrPgID As String = ""              'プログラムID
    ''' <summary>
    ''' This is set only when FK01_Initialize is asked to connect; the functions below use it
    ''' without checking for Nothing.
    ''' </summary>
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

    '運用設定（M01_UNYO）
    Public gunyTEIKI_URI_OPTION As FKDef.genmTeikiUriOption         '定期売上
    Public gunyURI_APPROVAL_DENPYO As FKDef.genmSiyoKbn             '売上の承認伝票
    Public gunyDENPYO_KENSAKU_INIT_ON As FKDef.genmKyokaKbn         '伝票検索画面を開いたら検索する
    Public gunyKNSK_INIT_JIGYOU As FKDef.genmKnskInitJigyou         '検索画面の事業所の初期値
    Public gunyDEN_SEARCH_TOP As Integer                            '伝票検索の表示件数の上限（0:なし）
    Public gstrKIKAKU_TITLE As String                               '規格（品名２）の見出し

    '入力項目の文字設定
    Public Structure gtypEditerCharSet
        Public Format As String
        Public ImeMode As ImeMode
    End Structure
    ''' <summary>
    ''' The format "9" limits the field to half-width digits, and the input method is turned off.
    ''' </summary>
    Public gusrEditerCharSet_DenNo As New gtypEditerCharSet With {.Format = "9", .ImeMode = ImeMode.Disable}   '伝票No：半角数字

    ''' <summary>The login arguments; the command line unless they are set before FK01_Initialize.</summary>
    Friend garrLoginArgs As String() = Nothing

    ''' <summary>
    ''' This settings file is read from the folder of the executable, not from the current
    ''' directory.
    ''' </summary>
    Public Const C_SETTING_FILE As String = "MiteRio.ini"

    '------------------------------------------------------------------------------------------------
    '[機能]  初期処理：起動引数（会社CD 入力担当者CD 端末名 端末名称 [区分 データNO]）、設定ファイル、
    '        接続（PI_Connect=True）、運用設定
    '[戻値]  0:正常 / 0以外:エラー（PO_ErrMsgにメッセージ）
    '------------------------------------------------------------------------------------------------
    Public Function FK01_Initialize(ByVal PI_Connect As Boolean, ByRef PO_ErrMsg As String) As Integer
        ' Expected problems return -1 with a message, while any unexpected exception returns -255
        ' with its text.
        Try
            PO_ErrMsg = ""
            ' Login arguments set before this call take priority; otherwise the command line is
            ' used, with its first entry, the executable path, dropped.
            Dim args As String() = If(garrLoginArgs, Environment.GetCommandLineArgs().Skip(1).ToArray())
            If args.Length < 4 Then
                PO_ErrMsg = "起動引数が正しくありません。メニューから起動してください。"
                Return -1
            End If
            gstrKaiCd = args(0)
            gstrInpMan = args(1)
            gstrTanmatu = args(2)
            gstrTanmatuName = args(3)
            ' The start class and data number are read only when there are six or more arguments,
            ' so with exactly five the fifth one is ignored.
            If args.Length >= 6 Then
                gstrStartKbn = args(4)
                gstrStartDataNo = args(5)
            End If

            gstrExeDirNm = Path.GetDirectoryName(GetType(FK01).Assembly.Location)
            Dim setting As String = Path.Combine(gstrExeDirNm, C_SETTING_FILE)
            Dim cnnStr As String = ""
            ' A missing file and a missing ConnectionString key both give the same "no settings
            ' file" message.
            If Com05.Com05_IniGet(setting, "DB", "ConnectionString", cnnStr) <> 0 Then
                PO_ErrMsg = "設定ファイルがありません。" & vbCrLf & setting
                Return -1
            End If
            Dim tmpDir As String = ""
            Com05.Com05_IniGet(setting, "Folder", "TmpDir", tmpDir)
            ' A blank or missing TmpDir falls back to a Tmp folder beside the executable, and
            ' CreateDirectory does nothing if it already exists.
            gstrMyTmpDirNm = If(tmpDir.Trim() = "", Path.Combine(gstrExeDirNm, "Tmp"), tmpDir.Trim())
            Directory.CreateDirectory(gstrMyTmpDirNm)
            ' The ini file name comes from gstrPgID, so the program ID must be set before this
            ' function is called.
            gstrMyPgIniFullPath = Path.Combine(gstrMyTmpDirNm, gstrPgID & ".ini")

            ' Without a connection, gcnnMain stays Nothing and the operating settings keep their
            ' declared initial values.
            If Not PI_Connect Then Return 0
            gcnnMain = New Com01Cnn
            If gcnnMain.Open(cnnStr, PO_ErrMsg) <> Com01Def.Com01Err.Ok Then
                PO_ErrMsg = "データベースに接続できません。" & vbCrLf & PO_ErrMsg
                Return -1
            End If

            Dim ds As New DataSet
            ' If the staff member has no row, or the query fails, gstrInpJigyou keeps its previous
            ' value and initialisation continues.
            If gcnnMain.ExecuteAdapter("SELECT JIGYOU_CD FROM M29_TANTO WHERE KAISYA_CD = ? AND TAN_CD = ?", ds, "TAN", gstrKaiCd, gstrInpMan) = Com01Def.Com01Err.Ok Then
                gstrInpJigyou = CStr(ds.Tables("TAN").Rows(0)("JIGYOU_CD"))
            End If

            '運用設定（行がなければ既定値）
            gunyTEIKI_URI_OPTION = FKDef.genmTeikiUriOption.Nasi
            gunyURI_APPROVAL_DENPYO = FKDef.genmSiyoKbn.SiyoOff
            gunyDENPYO_KENSAKU_INIT_ON = FKDef.genmKyokaKbn.Nasi
            gunyKNSK_INIT_JIGYOU = FKDef.genmKnskInitJigyou.Nasi
            gunyDEN_SEARCH_TOP = 0
            gstrKIKAKU_TITLE = "品名２"
            ' The same DataSet is reused, but with a separate table name, so "TAN" and "UNYO" do
            ' not mix.
            Select Case gcnnMain.ExecuteAdapter("SELECT TEIKI_URI_OPTION, URI_APPROVAL_DENPYO, DENPYO_KENSAKU_INIT_ON, KNSK_INIT_JIGYOU, DEN_SEARCH_TOP, KIKAKU_TITLE " &
                                                "FROM M01_UNYO WHERE KAISYA_CD = ?", ds, "UNYO", gstrKaiCd)
                Case Com01Def.Com01Err.Ok
                    With ds.Tables("UNYO").Rows(0)
                        ' The stored integers are cast to the enums without checking their range.
                        gunyTEIKI_URI_OPTION = CType(CInt(.Item("TEIKI_URI_OPTION")), FKDef.genmTeikiUriOption)
                        gunyURI_APPROVAL_DENPYO = CType(CInt(.Item("URI_APPROVAL_DENPYO")), FKDef.genmSiyoKbn)
                        gunyDENPYO_KENSAKU_INIT_ON = CType(CInt(.Item("DENPYO_KENSAKU_INIT_ON")), FKDef.genmKyokaKbn)
                        gunyKNSK_INIT_JIGYOU = CType(CInt(.Item("KNSK_INIT_JIGYOU")), FKDef.genmKnskInitJigyou)
                        gunyDEN_SEARCH_TOP = CInt(.Item("DEN_SEARCH_TOP"))
                        gstrKIKAKU_TITLE = CStr(.Item("KIKAKU_TITLE"))
                    End With
                ' Inv means the company has no settings row, so the defaults stay and
                ' initialisation still succeeds.
                Case Com01Def.Com01Err.Inv
                Case Else
                    PO_ErrMsg = "運用設定の読み込みに失敗しました。"
                    Return -1
            End Select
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
        ' The log time is taken from the server's CURRENT_TIMESTAMP, not the client clock, and the
        ' count or failure value from ExecuteNonQuery is passed through.
        Return gcnnMain.ExecuteNonQuery("INSERT INTO C10_OPE_LOG (KAISYA_CD, TANMATU, INPMAN, PG_ID, LOG_TIME, SOUSA, NAIYOU) " &
                                        "VALUES (?, ?, ?, ?, CURRENT_TIMESTAMP, ?, ?)",
                                        gstrKaiCd, gstrTanmatu, gstrInpMan, gstrPgID, PI_Sousa, PI_Naiyou)
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  この端末で指定のプログラムが画面を表示中か（C14_ACTIVE_PG）
    '[戻値]  0:表示中でない / 15:表示中（PO_Handleにその画面） / -255:エラー
    '------------------------------------------------------------------------------------------------
    Public Function FK01_FncCheckHyojiPG(ByVal PI_PgId As String, ByRef PO_Handle As IntPtr, ByRef PO_ErrMsg As String) As Integer
        PO_ErrMsg = ""
        PO_Handle = IntPtr.Zero
        Dim ds As New DataSet
        ' HWND <> 0 limits the search to rows whose window has been recorded; the row inserted by
        ' FK01_FncEntry_PGID has no window yet, so it does not count.
        Select Case gcnnMain.ExecuteAdapter("SELECT HWND FROM C14_ACTIVE_PG WHERE KAISYA_CD = ? AND PG_ID = ? AND TANID = ? AND HWND <> 0",
                                            ds, "PG", gstrKaiCd, PI_PgId, gstrTanmatu)
            Case Com01Def.Com01Err.Ok
                ' The handle is taken from the first matching row.
                PO_Handle = New IntPtr(CLng(ds.Tables("PG").Rows(0)("HWND")))
                Return 15
            Case Com01Def.Com01Err.Inv
                Return 0
            Case Else
                PO_ErrMsg = "起動PGテーブルの読み込みに失敗しました。"
                Return -255
        End Select
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  画面を最前面に。このプログラムの画面だけが対象で、ほかのプログラムの画面はそのまま
    '[戻値]  0:正常 / -255:エラー
    '------------------------------------------------------------------------------------------------
    Public Function FK01_FncToTopGamen(ByVal PI_Handle As IntPtr, ByRef PO_ErrMsg As String) As Integer
        PO_ErrMsg = ""
        If PI_Handle = IntPtr.Zero Then
            PO_ErrMsg = "画面が指定されていません。"
            Return -255
        End If
        ' FromHandle gives Nothing for a window owned by another process, so that window is left
        ' alone and 0 is still returned.
        Dim ctl As Control = Control.FromHandle(PI_Handle)
        If ctl IsNot Nothing Then
            Dim frm As Form = ctl.FindForm()
            ' A minimized form is restored first, because activating it would otherwise leave it
            ' minimized.
            If frm.WindowState = FormWindowState.Minimized Then frm.WindowState = FormWindowState.Normal
            frm.Activate()
        End If
        Return 0
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  プログラムIDを取る（会社で一端末：C14_ACTIVE_PGにこの端末の行、画面はまだなし）
    '        PI_MsgDisp=Trueなら、ほかの端末が使用中のときのメッセージをここで表示する
    '[戻値]  0:取った / 15:ほかの端末が使用中（PO_DispPgId・PO_DispPgNameにそのプログラム） / -255:エラー
    '------------------------------------------------------------------------------------------------
    Public Function FK01_FncEntry_PGID(ByVal PI_PgId As String, ByRef PO_DispPgId As String, ByRef PO_DispPgName As String,
                                       ByRef PO_ErrMsg As String, ByVal PI_MsgDisp As Boolean) As Integer
        PO_ErrMsg = ""
        PO_DispPgId = ""
        PO_DispPgName = ""
        Dim ds As New DataSet
        ' This looks for the same program registered by a different terminal of the same company.
        Select Case gcnnMain.ExecuteAdapter("SELECT PG_ID, PG_NM FROM C14_ACTIVE_PG WHERE KAISYA_CD = ? AND PG_ID = ? AND TANID <> ?",
                                            ds, "PG", gstrKaiCd, PI_PgId, gstrTanmatu)
            Case Com01Def.Com01Err.Ok
                PO_DispPgId = CStr(ds.Tables("PG").Rows(0)("PG_ID"))
                PO_DispPgName = CStr(ds.Tables("PG").Rows(0)("PG_NM"))
                If PI_MsgDisp Then MessageBox.Show("他の端末で 『" & PO_DispPgName & "』 が起動されています。", PO_DispPgId, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return 15
            ' No row for another terminal means the program ID is free, so execution falls through
            ' to claiming it.
            Case Com01Def.Com01Err.Inv
            Case Else
                PO_ErrMsg = "起動PGテーブルの読み込みに失敗しました。"
                Return -255
        End Select
        ' This terminal's old row is deleted first, so starting again from the same terminal does
        ' not add a second row.
        If FK01_FncClear_PGID(PI_PgId, PO_ErrMsg) < 0 Then Return -255
        ' A negative count from ExecuteNonQuery is treated as a failed insert.
        If gcnnMain.ExecuteNonQuery("INSERT INTO C14_ACTIVE_PG (KAISYA_CD, PG_ID, TANID, INPMAN) VALUES (?, ?, ?, ?)", gstrKaiCd, PI_PgId, gstrTanmatu, gstrInpMan) < 0 Then
            PO_ErrMsg = "起動PGテーブルの書き込みに失敗しました。"
            Return -255
        End If
        Return 0
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  この端末が取ったプログラムIDを放す
    '[戻値]  0:正常 / -255:エラー
    '------------------------------------------------------------------------------------------------
    Public Function FK01_FncClear_PGID(ByVal PI_PgId As String, ByRef PO_ErrMsg As String) As Integer
        PO_ErrMsg = ""
        ' Only this terminal's row is deleted, and deleting zero rows still counts as success.
        If gcnnMain.ExecuteNonQuery("DELETE FROM C14_ACTIVE_PG WHERE KAISYA_CD = ? AND PG_ID = ? AND TANID = ?", gstrKaiCd, PI_PgId, gstrTanmatu) < 0 Then
            PO_ErrMsg = "起動PGテーブルの書き込みに失敗しました。"
            Return -255
        End If
        Return 0
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  終了処理
    '------------------------------------------------------------------------------------------------
    Public Sub FK01_Finalize()
        ' This does nothing if FK01_Initialize never opened a connection.
        If gcnnMain IsNot Nothing Then gcnnMain.Close()
    End Sub

End Module
