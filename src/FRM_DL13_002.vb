''' <summary>
''' Dialog that loads the shared receipt search and print conditions in MDL_DL13_Main.m_Joken into
''' its controls, lets the user edit them and choose a printer, and writes them back on OK. The
''' constructor sets shortcut keys and fills the office combo. InitControl then copies the
''' conditions into the controls, and InitPrinter lists printers and preselects one. OK (button or
''' F5) runs ErrCheck, then SetJoken, remembers the printer in the ini file and closes with
''' DialogResult.OK; Escape or Cancel closes without touching m_Joken. The four helpers return 0 on
''' success and -255 on an exception, passing the message out through their ByRef argument.
''' </summary>
Public Class FRM_DL13_002
    Private m_Height_Joken1 As Integer
    Private m_IsDispJoken1 As Boolean = False
    '----------------------------------------------------------------------------
    '　機能：コンストラクタ
    '　引数：なし
    '　戻値：なし
    '　備考：
    '----------------------------------------------------------------------------
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化処理を追加します。
        Dim ErrMsg As String = ""
        ' A failure message from a helper or from an exception is shown in the Finally block, and
        ' DialogResult is set to Abort so the caller can tell the dialog never finished
        ' initialising.
        Try

            'ショートカットキー設定
            CtlDef.SetShortcuts(Me, Me.GcShortcut1, Nothing, True)
            '事業所
            FK04.FK04_SetCombo_Jigyou(True, ErrMsg, cboJigyou)

            ' The office combo must already be filled when InitControl selects the stored office
            ' code. Exit Sub inside Try still runs Finally, so a helper's message is shown and the
            ' result becomes Abort.
            If Me.InitControl(ErrMsg) < 0 Then Exit Sub
            If Me.InitPrinter(ErrMsg) < 0 Then Exit Sub

            ' Focus starts on the delivery-destination code box.
            Me.ActiveControl = Me.txtNonyuCd
        Catch ex As Exception
            ' GetFrame(0) is the frame of the method running this line, so the message ends with
            ' this class name and the constructor's method name.
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetMethod().ReflectedType.ToString() & vbCrLf & st.GetMethod().Name
        Finally
            If ErrMsg <> "" Then
                MessageBox.Show(ErrMsg, "領収書", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            End If
        End Try

    End Sub

    '----------------------------------------------------------------------------
    '　機能：フォームKeyDownイベント
    '　引数：e.KeyCode :キーコード
    '　戻値：
    '　備考：
    '----------------------------------------------------------------------------
    Private Sub FRM_DL13_002_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        ' The active control is captured first so the dropdown check looks at whatever control has
        ' focus.
        Dim ActCtrl As System.Windows.Forms.Control = Me.ActiveControl

        'コンボボックスのプルダウン表示中は、処理を行わない
        If CtlDef.GetCustomControlIsDroppedDown(ActCtrl) = True Or Me.Enabled = False Then
            Exit Sub
        End If

        ' Escape acts as Cancel and F5 as OK. Handled stops the key from going on to the focused
        ' control, and the handlers are called with Nothing because neither reads its arguments.
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Escape
                e.Handled = True
                Call btnCancel_Click(Nothing, Nothing)
            Case System.Windows.Forms.Keys.F5
                e.Handled = True
                Call btnOk_Click(Nothing, Nothing)
        End Select


    End Sub
    '----------------------------------------------------------------------------
    '　機能：OKボタン押下処理
    '　引数：
    '　戻値：
    '　備考：
    '----------------------------------------------------------------------------
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim ErrMsg As String = ""

        ' The operation log is written before any checking, so it is recorded even when the save
        ' later fails.
        Try
            'ログ出力
            Call FK01.FK01_WriteOpeLog("設定", "詳細設定の保存")

            ' If ErrCheck or SetJoken returns a negative code, Exit Sub still passes through
            ' Finally, which shows the message; the dialog stays open for correction.
            If Me.ErrCheck(ErrMsg) < 0 Then Exit Sub
            ' After the conditions are saved, the chosen printer name is written under a section
            ' named after this form with "002" replaced by "001". For example, "FRM_DL13_002"
            ' becomes "FRM_DL13_001", the same section and key that InitPrinter reads.
            If Me.SetJoken(ErrMsg) < 0 Then Exit Sub
            '印字プリンター詳細設定画面で指定したプリンターを前回記憶する
            Call Com05.Com05_IniSet(FK01.gstrMyPgIniFullPath, Replace(Me.Name, "002", "001"), "ZenkaiPrinterName", Me.cboPrinter.SelectedItem.Text)

            ' DialogResult is set before Close so the caller sees OK and knows m_Joken was
            ' updated.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetMethod().ReflectedType.ToString() & vbCrLf & st.GetMethod().Name
        Finally
            If ErrMsg <> "" Then
                MessageBox.Show(ErrMsg, "領収書", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Try

    End Sub

    '----------------------------------------------------------------------------
    '　機能：キャンセルボタン押下処理
    '　引数：
    '　戻値：
    '　備考：
    '----------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' SetJoken is not called here, so m_Joken keeps the values it had when the dialog opened.
        Me.Close()
    End Sub

    '----------------------------------------------------------------------------
    '　機能：エラーチェック
    '　引数：PO_ErrMsg:エラーメッセージ
    '　戻値：0:OK / 0以外:NG
    '　備考：
    '----------------------------------------------------------------------------
    Private Function ErrCheck(ByRef PO_ErrMsg As String) As Integer

        ' No input is rejected here. Only the free-text boxes are trimmed so the user sees the
        ' cleaned values, and it returns 0 unless an exception occurs.
        Dim RtnCode As Integer = -255

        Try

            PO_ErrMsg = ""
            '納入先
            Me.txtNonyuNm.Text = Trim(Me.txtNonyuNm.Text)
            'No
            Me.txtTokskTno.Text = Trim(Me.txtTokskTno.Text)
            '摘要
            Me.txtTekiyo.Text = Trim(Me.txtTekiyo.Text)
            '商品
            Me.txtHinNm.Text = Trim(Me.txtHinNm.Text)
            '件名
            Me.txtKenmei.Text = Trim(Me.txtKenmei.Text)
            '備考
            Me.txtBikou.Text = Trim(Me.txtBikou.Text)

            '正常終了
            RtnCode = 0

        Catch ex As Exception
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetMethod().ReflectedType.ToString() & vbCrLf & st.GetMethod().Name
        End Try

        Return RtnCode

    End Function

    '----------------------------------------------------------------------------
    '　機能：プリンター一覧
    '　引数：PO_ErrMsg:エラーメッセージ
    '　戻値：0:正常終了 : 0以外 : エラー
    '　備考：
    '----------------------------------------------------------------------------
    Private Function InitPrinter(ByRef PO_ErrMsg As String) As Integer

        Dim RtnCode As Integer = -255
        Dim WorkStr As String = ""
        Dim i As Integer

        Try

            'iniより前回設定したプリンターを取得する
            Dim strWk As String = ""
            ' The stored name is used only when the ini read returns 0 and a non-empty string;
            ' otherwise strWk stays empty.
            Dim iRet As Integer = Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, Replace(Me.Name, "002", "001"), "ZenkaiPrinterName", WorkStr)
            If iRet = 0 And WorkStr <> "" Then
                strWk = Trim(WorkStr)
            End If

            'プリンター一覧取得
            Dim preSetPrinterName As String
            Dim defaultPrinter As String = ""
            Dim Printers() As String

            Dim TargetName As String = ""
            Dim IsPreviewOff As Boolean = False

            ' A non-empty name returned by this check takes priority over the system default
            ' printer when choosing the initial selection.
            preSetPrinterName = Com03.Com03_CheckWanPrinter(strWk, TargetName, IsPreviewOff)


            ' defaultPrinter is passed in here and used below as the fallback selection.
            Printers = FK04.FK04_GetPrinter(defaultPrinter)


            ' Each printer name is added as both the display text and the value, so selecting by
            ' name matches either one.
            For i = 0 To Printers.Length - 1
                Me.cboPrinter.AddList(Printers(i), Printers(i))
            Next i

            '別モニター使用の場合はそれを初期プリンターに設定
            If preSetPrinterName <> "" Then
                ' The name from the check above is selected in the printer list.
                FK04.FK04_GetComboSelectIndex(Me.cboPrinter, preSetPrinterName, True, 0, 1)
            Else
                ' The default printer is selected next. If it is not in the list, the first
                ' printer is chosen; for example, with three printers and no match, SelectedIndex
                ' goes from -1 to 0.
                FK04.FK04_GetComboSelectIndex(Me.cboPrinter, defaultPrinter, True, 0, 1)
                '該当プリンターがない場合は1番目のプリンターを選択
                If Me.cboPrinter.SelectedIndex = -1 And Me.cboPrinter.Items.Count > 0 Then
                    Me.cboPrinter.SelectedIndex = 0
                End If
            End If

            RtnCode = 0

        Catch ex As Exception
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetMethod().ReflectedType.ToString() & vbCrLf & st.GetMethod().Name
        End Try

        Return RtnCode

    End Function
    '----------------------------------------------------------------------------
    '　機能：コントロールの初期化
    '　引数：PO_ErrMsg:エラーメッセージ
    '　戻値：0:正常終了 : 0以外 : エラー
    '　備考：
    '----------------------------------------------------------------------------
    Private Function InitControl(ByRef PO_ErrMsg As String) As Integer
        Dim RtnCode As Integer = -255

        Try
            ' The controls are filled from the shared conditions in the same field order that
            ' SetJoken later writes them back.
            With MDL_DL13_Main.m_Joken
                '納入先コード
                Me.txtNonyuCd.Text = .NounyuCd
                ' CdCheck is run right after each code is set, so the code box reacts to the
                ' stored value the same way as to typed input.
                Me.txtNonyuCd.CdCheck()
                '納入先名(あいまい検索)
                Me.txtNonyuNm.Text = .NounyuNm_Like
                '事業所
                FK04.FK04_GetComboSelectIndex(Me.cboJigyou, .JigyouCd, True, -1, 0)
                '部課
                Me.txtBukaCd.Text = .BukaCd
                Me.txtBukaCd.CdCheck()
                '担当者
                Me.txtTantoCd.Text = .TanCd
                Me.txtTantoCd.CdCheck()
                '摘要文
                Me.txtTekiyo.Text = .Tekiyou_Like
                '注文No
                Me.txtTokskTno.Text = .TokskTno
                '商品
                Me.txtHinCd.Text = .HinCd
                Me.txtHinCd.CdCheck()
                '商品名
                Me.txtHinNm.Text = .HinNm_Like
                '件名
                Me.txtKenmei.Text = .Kenmei_Like
                '備考
                Me.txtBikou.Text = .Bikou_Like
                'マーク
                Select Case .Mark
                    ' MarkOn and MarkOff map to their own radio buttons; any other value,
                    ' including All, checks radMarkAll.
                    Case DenpyoQuery.enmMark.MarkOn
                        Me.radMarkOn.Checked = True
                    Case DenpyoQuery.enmMark.MarkOff
                        Me.radoMarkOff.Checked = True
                    Case Else
                        Me.radMarkAll.Checked = True
                End Select
                '入力者
                Me.txtInpman.Text = .Inpman
                Me.txtInpman.CdCheck()

                '印刷時摘要を印字する
                Me.chkInjiTekiyo.Checked = MDL_DL13_Main.m_Joken.injiTekiyo
                '内消費税金額を印字する
                Me.chkInjiZei.Checked = MDL_DL13_Main.m_Joken.injiZei
                '会社情報を印字する
                Me.chkInjiKaisyaInfo.Checked = MDL_DL13_Main.m_Joken.injiKaisyaInfo

                '余白
                Me.txtYohakuTop.Text = .YohakuTop
                ' The margins go into the text of the margin boxes; SetJoken reads them back
                ' through their Value property.
                Me.txtYohakuLeft.Text = .YohakuLeft
            End With

            RtnCode = 0

        Catch ex As Exception
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetMethod().ReflectedType.ToString() & vbCrLf & st.GetMethod().Name
        End Try

        Return RtnCode
    End Function

    '----------------------------------------------------------------------------
    '　機能：条件をセット
    '　引数：PO_ErrMsg:エラーメッセージ
    '　戻値：0:正常終了 : 0以外 : エラー
    '　備考：
    '----------------------------------------------------------------------------
    Private Function SetJoken(ByRef PO_ErrMsg As String) As Integer

        Dim RtnCode As Integer = -255

        Try
            ' This is the reverse of InitControl: every text value is trimmed before storing, and
            ' the office code comes from the Tag of the selected combo item rather than its text.
            With MDL_DL13_Main.m_Joken
                '納入先コード
                .NounyuCd = Me.txtNonyuCd.Text.Trim
                '納入先名(あいまい検索)
                .NounyuNm_Like = Me.txtNonyuNm.Text.Trim
                '事業所
                .JigyouCd = CStr(Me.cboJigyou.SelectedItem.Tag).Trim
                '部課
                .BukaCd = Me.txtBukaCd.Text.Trim
                '担当者
                .TanCd = Me.txtTantoCd.Text.Trim
                '摘要文
                .Tekiyou_Like = Me.txtTekiyo.Text.Trim
                '注文No
                .TokskTno = Me.txtTokskTno.Text.Trim
                '商品
                .HinCd = Me.txtHinCd.Text.Trim
                '商品名
                .HinNm_Like = Me.txtHinNm.Text.Trim
                '件名
                .Kenmei_Like = Me.txtKenmei.Text.Trim
                '備考
                .Bikou_Like = Me.txtBikou.Text.Trim
                'マーク
                Select Case True
                    ' Select Case True takes the first checked radio button; if neither MarkOn nor
                    ' MarkOff is checked, the mark is stored as All.
                    Case Me.radMarkOn.Checked = True
                        .Mark = DenpyoQuery.enmMark.MarkOn
                    Case Me.radoMarkOff.Checked = True
                        .Mark = DenpyoQuery.enmMark.MarkOff
                    Case Else
                        .Mark = DenpyoQuery.enmMark.All
                End Select
                '入力者
                .Inpman = Me.txtInpman.Text.Trim

                '印刷時摘要を印字する
                .injiTekiyo = Me.chkInjiTekiyo.Checked
                '内消費税金額を印字する
                .injiZei = Me.chkInjiZei.Checked
                '会社情報を印字する
                .injiKaisyaInfo = Me.chkInjiKaisyaInfo.Checked

                '余白
                .YohakuTop = CInt(Me.txtYohakuTop.Value.Value)
                ' The margin controls expose a nullable Value, so Value.Value unwraps it and CInt
                ' stores it as an Integer.
                .YohakuLeft = CInt(Me.txtYohakuLeft.Value.Value)
            End With

            RtnCode = 0

        Catch ex As Exception
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetMethod().ReflectedType.ToString() & vbCrLf & st.GetMethod().Name
        End Try

        Return RtnCode

    End Function

End Class
