''' <summary>
''' Dialog that edits the shared condition record MDL_DL46_Main.m_Joken. The constructor copies the
''' record into the controls through InitControl. OK (button or F5) normalises the number boxes,
''' runs ErrCheck, writes the controls back through SetJoken, saves the shared settings and closes
''' with OK. Cancel (button or Escape) closes without writing anything back. The output folder is
''' stored in the program ini file, and the first condition group can be collapsed to a 20-pixel
''' strip; m_Height_Joken1 and m_IsDispJoken1 carry that layout state between toggles.
''' </summary>
Public Class FRM_DL46_002

#Region "起動処理"

    ''' <summary>
    ''' Expanded height of grpJoken1, captured in the constructor before the first collapse.
    ''' DispJoken1 derives its shift from it, so it must be set before any DispJoken1 call.
    ''' </summary>
    Dim m_Height_Joken1 As Integer
    ''' <summary>
    ''' Current expanded state of grpJoken1. It starts False, so the constructor's first DispJoken1
    ''' call collapses the group, and btnKyouyu toggles against it.
    ''' </summary>
    Dim m_IsDispJoken1 As Boolean = False

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        'ショートカットキー設定
        Dim strErrAt As String = ""

        Try
            CtlDef.SetShortcuts(Me, GcShortcut1, Nothing, True)

            ' The business-unit combo is filled before InitControl, which then selects the stored
            ' JigyouCd in it.
            FK04.FK04_SetCombo_Jigyou(True, strErrAt, cboJigyou)

            txtSirskCd.m_GaikokuCheckOn = 2 '仕入先コード
            txtSirskCd.m_GaikokuLockOn = 1 '仕入先コード

            ' On failure InitControl has already put its message in strErrAt. Exit Sub still
            ' passes through Finally, which shows the message and sets Abort.
            If InitControl(strErrAt) < 0 Then Exit Sub

            ' Must be read before DispJoken1 shrinks the group, otherwise the collapsed 20 would
            ' be taken as the full height.
            m_Height_Joken1 = grpJoken1.Height
            DispJoken1(m_IsDispJoken1)

            '初期フォーカス
            Me.ActiveControl = txtHtuNoFr

        Catch ex As Exception
            '例外スロー時の処理
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            ' Frame 0 is this method itself, so the message names this class and method, not the
            ' callee that threw.
            strErrAt = ex.Message + vbCrLf + vbCrLf + st.GetMethod().ReflectedType.ToString() + vbCrLf + st.GetMethod().Name

        Finally
            If strErrAt <> "" Then
                MessageBox.Show(strErrAt, "海外文書(発注)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Abort lets the caller tell a failed setup apart from OK or a plain close.
                Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            End If

        End Try

    End Sub

    ''' <summary>
    ''' キープレビュー
    ''' </summary>
    Private Sub FRM_DL46_002_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Keys are ignored while the active control reports an open dropdown, so Escape or F5
        ' pressed there neither closes nor confirms the dialog.
        If CtlDef.GetCustomControlIsDroppedDown(Me.ActiveControl) = True Then Exit Sub
        If Me.Enabled = False Then Exit Sub

        ' Escape and F5 call the button handlers directly with Nothing arguments; neither handler
        ' reads them.
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Escape
                e.Handled = True
                btnCancel_Click(Nothing, Nothing)

            Case Windows.Forms.Keys.F5
                e.Handled = True
                btnOk_Click(Nothing, Nothing)

        End Select

    End Sub

#End Region


    ''' <summary>
    ''' OKボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim strErrAt As String = ""

        Try
            FK01.FK01_WriteOpeLog("設定", "詳細設定の保存")

            ' The validated handlers are re-run because OK or F5 can be pressed without leaving
            ' the last edited box. They left-pad the numbers to 9 characters so the string
            ' comparisons in ErrCheck follow numeric order: "12" and "100" become "       12" and
            ' "      100", and the first now sorts lower because a space sorts before a digit.
            txtHtuNoFr_Validated(Nothing, Nothing)
            txtHtuNoTo_Validated(Nothing, Nothing)
            txtJyuNoFr_Validated(Nothing, Nothing)
            txtJyuNoTo_Validated(Nothing, Nothing)
            txtDenYmdFr_Validated(Nothing, Nothing)
            ' ErrCheck shows its own range messages and leaves strErrAt empty, so after a range
            ' error Finally shows nothing further.
            If ErrCheck(strErrAt) < 0 Then Exit Sub

            ' Shared settings are written only after m_Joken has been updated from the controls.
            If SetJoken(strErrAt) < 0 Then Exit Sub

            '共有設定の書き込み
            MDL_DL46_001.WriteUnyo_Kyoyu()

            ' DialogResult is set before Close so the caller sees OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

            Me.Close()

        Catch ex As Exception
            '例外スロー時の処理
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            strErrAt = ex.Message + vbCrLf + vbCrLf + st.GetMethod().ReflectedType.ToString() + vbCrLf + st.GetMethod().Name

        Finally
            If strErrAt <> "" Then
                MessageBox.Show(strErrAt, "海外文書(発注)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        End Try

    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without calling SetJoken, so m_Joken and the stored folder keep their previous
        ' values, and a folder picked in this session is dropped.
        Me.Close()

    End Sub

    ''' <summary>
    ''' エラーチェック
    ''' </summary>
    ''' <param name="PO_ErrMsg">(OUT)エラーメッセージ</param>
    ''' <returns>0:OK     -255:NG</returns>
    ''' <remarks></remarks>
    Private Function ErrCheck(ByRef PO_ErrMsg As String) As Integer
        ' Starts at -255 so every early Exit Function and the catch report failure; only reaching
        ' the end sets 0.
        ErrCheck = -255

        Try
            PO_ErrMsg = ""


            ' Free-text search fields are trimmed in place, so the user sees the value that will
            ' be stored.
            txtSirskNm.Text = Trim(txtSirskNm.Text)
            txtChokusoNm.Text = Trim(txtChokusoNm.Text)
            txtTekiyo.Text = Trim(txtTekiyo.Text)
            txtHinNm.Text = Trim(txtHinNm.Text)
            txtKenmei.Text = Trim(txtKenmei.Text)
            txtBikou.Text = Trim(txtBikou.Text)

            ' A range is checked only when both ends are filled; a blank end leaves the range
            ' open. Trim makes the nine-space padding from the validated handlers count as blank.
            If Trim(txtHtuNoFr.Text) <> "" And Trim(txtHtuNoTo.Text) <> "" Then
                ' Compared as strings, so the numeric order holds only when both values are padded
                ' to the same width.
                If txtHtuNoFr.Text > txtHtuNoTo.Text Then
                    ' Focus moves to the To box so the user corrects the upper end.
                    Me.ActiveControl = txtHtuNoTo
                    MessageBox.Show("発注Noの範囲指定が不正です", "海外文書(発注)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Function
                End If
            End If

            If Trim(txtJyuNoFr.Text) <> "" And Trim(txtJyuNoTo.Text) <> "" Then
                If txtJyuNoFr.Text > txtJyuNoTo.Text Then
                    Me.ActiveControl = txtJyuNoTo
                    MessageBox.Show("受注Noの範囲指定が不正です", "海外文書(発注)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Function
                End If
            End If

            ' Dates are compared as strings, so the order holds only when both boxes use the same
            ' fixed-width format.
            If Trim(txtDenYmdFr.Text) <> "" And Trim(txtDenYmdTo.Text) <> "" Then
                If txtDenYmdFr.Text > txtDenYmdTo.Text Then
                    Me.ActiveControl = txtDenYmdTo
                    MessageBox.Show("発注日の範囲指定が不正です", "海外文書(発注)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Function
                End If
            End If

            ErrCheck = 0

        Catch ex As Exception
            '例外スロー時の処理
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message + vbCrLf + vbCrLf + st.GetMethod().ReflectedType.ToString() + vbCrLf + st.GetMethod().Name

        Finally
        End Try
    End Function

#Region "画面初期化"

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <param name="PO_ErrMsg">(OUT)エラーメッセージ</param>
    ''' <returns>0:OK     -255:NG</returns>
    ''' <remarks></remarks>
    Private Function InitControl(ByRef PO_ErrMsg As String) As Integer
        ' Starts at -255 so an exception leaves the caller reporting failure.
        InitControl = -255

        Try

            ' Copies every condition from the shared m_Joken into the controls. SetJoken does the
            ' exact reverse, so a field added here needs its counterpart there.
            With MDL_DL46_Main.m_Joken
                txtConsignnee_Nm1.Text = .Consignnee_Nm1
                txtConsignnee_Nm2.Text = .Consignnee_Nm2
                txtConsignnee_Adr1.Text = .Consignnee_Adr1
                txtConsignnee_Adr2.Text = .Consignnee_Adr2
                txtConsignnee_Adr3.Text = .Consignnee_Adr3
                txtConsignnee_Adr4.Text = .Consignnee_Adr4
                txtConsignnee_Tel.Text = .Consignnee_Tel
                txtConsignnee_Fax.Text = .Consignnee_Fax
                chkUseSignGazo.Checked = .UseSignGazo

                ' Any value other than Zero selects the Nasi radio, and the same holds for the
                ' unit-price setting below.
                Select Case .SurInjiDecZero
                    Case MDL_DL46_001.enmInjiDecimalZero.Zero
                        radSurDecInjiZero.Checked = True

                    Case Else
                        radSurDecInjiNasi.Checked = True
                End Select

                Select Case .TankaInjiDecZero
                    Case MDL_DL46_001.enmInjiDecimalZero.Zero
                        radTankaDecInjiZero.Checked = True

                    Case Else
                        radTankaDecInjiNasi.Checked = True
                End Select
                chkInjiHinCd.Checked = .InjiHinCd

                chkInjiHinNm2.Checked = .InjiHinNm2
                ' The checkbox caption comes from FK01.gstrKIKAKU_TITLE, not from the designer.
                chkInjiHinNm2.Text = FK01.gstrKIKAKU_TITLE

                txtHtuNoFr.Text = .HtuNoFr
                txtHtuNoTo.Text = .HtuNoTo
                txtDenYmdFr.Text = .HtuYmdFr
                txtDenYmdTo.Text = .HtuYmdTo
                txtJyuNoFr.Text = .JyuNoFr
                txtJyuNoTo.Text = .JyuNoTo
                txtSirskCd.Text = .SirskCd
                ' CdCheck is called after each code is assigned, as it is for the other code boxes
                ' below.
                txtSirskCd.CdCheck()
                txtSirskNm.Text = .SirskNm_Like
                txtChokusoCd.Text = .ChokusoCd
                txtChokusoCd.CdCheck()
                txtChokusoNm.Text = .ChokusoNm_Like
                FK04.FK04_GetComboSelectIndex(cboJigyou, .JigyouCd, True, -1, 0)
                txtBukaCd.Text = .BukaCd
                txtBukaCd.CdCheck()
                txtTantoCd.Text = .TanCd
                txtTantoCd.CdCheck()
                txtTekiyo.Text = .Tekiyou_Like
                txtHinCd.Text = .HinCd
                txtHinCd.CdCheck()
                txtHinNm.Text = .HinNm_Like
                txtKenmei.Text = .Kenmei_Like
                txtBikou.Text = .Bikou_Like

                ' MarkOn and MarkOff select their own radios; any other value selects radMarkAll.
                Select Case .Mark
                    Case MDL_DL46_001.enmMark.MarkOn
                        radMarkOn.Checked = True

                    Case MDL_DL46_001.enmMark.MarkOff
                        radoMarkOff.Checked = True

                    Case Else
                        radMarkAll.Checked = True

                End Select
                txtInpman.Text = .Inpman
                txtInpman.CdCheck()

                chkSortSirskCd.Checked = .SortSirskCd

                '設定ファイルから前回の出力先フォルダを取得
                Dim outpath As String = ""
                ' The ini section is this form's name with "002" replaced by "001", so
                ' FRM_DL46_002 reads the ZenkaiDir key under FRM_DL46_001. SetJoken writes the
                ' same key.
                Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, Replace(Me.Name, "002", "001"), "ZenkaiDir", outpath)
                txtOutDir.Text = outpath
            End With

            InitControl = 0

        Catch ex As Exception
            '例外スロー時の処理
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message + vbCrLf + vbCrLf + st.GetMethod().ReflectedType.ToString() + vbCrLf + st.GetMethod().Name

        Finally
        End Try
    End Function

    ''' <summary>
    ''' 条件セット
    ''' </summary>
    ''' <param name="PO_ErrMsg">(OUT)エラーメッセージ</param>
    ''' <returns>0:OK     -255:NG</returns>
    ''' <remarks></remarks>
    Private Function SetJoken(ByRef PO_ErrMsg As String) As Integer
        ' Each radio's Checked value is compared to this constant to choose the enum value.
        Const CONST_BOOL_TRUE As Boolean = True
        SetJoken = -255

        Try

            With MDL_DL46_Main.m_Joken
                .Consignnee_Nm1 = txtConsignnee_Nm1.Text
                .Consignnee_Nm2 = txtConsignnee_Nm2.Text
                .Consignnee_Adr1 = txtConsignnee_Adr1.Text
                .Consignnee_Adr2 = txtConsignnee_Adr2.Text
                .Consignnee_Adr3 = txtConsignnee_Adr3.Text
                .Consignnee_Adr4 = txtConsignnee_Adr4.Text
                .Consignnee_Tel = txtConsignnee_Tel.Text
                .Consignnee_Fax = txtConsignnee_Fax.Text
                .UseSignGazo = chkUseSignGazo.Checked

                If CONST_BOOL_TRUE = radSurDecInjiZero.Checked Then
                    .SurInjiDecZero = MDL_DL46_001.enmInjiDecimalZero.Zero
                Else
                    .SurInjiDecZero = MDL_DL46_001.enmInjiDecimalZero.Nasi
                End If

                If CONST_BOOL_TRUE = radTankaDecInjiZero.Checked Then
                    .TankaInjiDecZero = MDL_DL46_001.enmInjiDecimalZero.Zero
                Else
                    .TankaInjiDecZero = MDL_DL46_001.enmInjiDecimalZero.Nasi
                End If

                .InjiHinCd = chkInjiHinCd.Checked
                .InjiHinNm2 = chkInjiHinNm2.Checked

                ' Order and received-order numbers keep the 9-character padding from the validated
                ' handlers and are stored untrimmed, unlike the other text fields.
                .HtuNoFr = txtHtuNoFr.Text
                .HtuNoTo = txtHtuNoTo.Text
                .HtuYmdFr = txtDenYmdFr.Text.Trim
                .HtuYmdTo = txtDenYmdTo.Text.Trim
                .JyuNoFr = txtJyuNoFr.Text
                .JyuNoTo = txtJyuNoTo.Text
                .SirskCd = txtSirskCd.Text.Trim
                .SirskNm_Like = txtSirskNm.Text.Trim
                .ChokusoCd = txtChokusoCd.Text.Trim
                .ChokusoNm_Like = txtChokusoNm.Text.Trim
                ' The business-unit code comes from the selected item's Tag. If SelectedItem is
                ' Nothing the access throws, and the catch returns -255 with the message.
                .JigyouCd = CStr(cboJigyou.SelectedItem.Tag).Trim
                .BukaCd = txtBukaCd.Text.Trim
                .TanCd = txtTantoCd.Text.Trim
                .Tekiyou_Like = txtTekiyo.Text.Trim
                .HinCd = txtHinCd.Text.Trim
                .HinNm_Like = txtHinNm.Text.Trim
                .Kenmei_Like = txtKenmei.Text.Trim
                .Bikou_Like = txtBikou.Text.Trim

                ' If neither Mark radio is checked, the value stored is All.
                If CONST_BOOL_TRUE = radMarkOn.Checked Then
                    .Mark = MDL_DL46_001.enmMark.MarkOn

                ElseIf CONST_BOOL_TRUE = radoMarkOff.Checked Then
                    .Mark = MDL_DL46_001.enmMark.MarkOff

                Else
                    .Mark = MDL_DL46_001.enmMark.All
                End If
                .Inpman = txtInpman.Text.Trim

                .SortSirskCd = chkSortSirskCd.Checked

                '設定ファイルに書き込み
                Com05.Com05_IniSet(FK01.gstrMyPgIniFullPath, Replace(Me.Name, "002", "001"), "ZenkaiDir", txtOutDir.Text.Trim)
            End With

            ' Reached only after the ini write, so a failure there returns -255 even though
            ' m_Joken has already been changed.
            SetJoken = 0

        Catch ex As Exception
            '例外スロー時の処理
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            PO_ErrMsg = ex.Message + vbCrLf + vbCrLf + st.GetMethod().ReflectedType.ToString() + vbCrLf + st.GetMethod().Name

        Finally
        End Try
    End Function

#End Region

    ''' <summary>
    ''' 発注From
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtHtuNoFr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHtuNoFr.Validated
        ' Trims, then right-aligns in a 9-character field. An empty box becomes nine spaces, which
        ' ErrCheck's Trim still treats as blank. Values longer than 9 characters are left
        ' unpadded.
        txtHtuNoFr.Text = Trim(txtHtuNoFr.Text)
        txtHtuNoFr.Text = String.Format("{0, " & 9 & "}", txtHtuNoFr.Text)
        ' If the upper bound sorts below the new lower bound, it is replaced by it, so a blank To
        ' (empty or nine spaces) is filled with From.
        If txtHtuNoTo.Text < txtHtuNoFr.Text Then txtHtuNoTo.Text = txtHtuNoFr.Text

    End Sub

    ''' <summary>
    ''' 発注To
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtHtuNoTo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHtuNoTo.Validated
        txtHtuNoTo.Text = Trim(txtHtuNoTo.Text)
        ' Only pads; a lowered To does not push From down, which leaves ErrCheck to reject the
        ' range.
        txtHtuNoTo.Text = String.Format("{0, " & 9 & "}", txtHtuNoTo.Text)

    End Sub

    ''' <summary>
    ''' 受注From
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtJyuNoFr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJyuNoFr.Validated
        txtJyuNoFr.Text = Trim(txtJyuNoFr.Text)
        txtJyuNoFr.Text = String.Format("{0, " & 9 & "}", txtJyuNoFr.Text)
        ' Same pull-up rule as the order-number pair, applied to the received-order range.
        If txtJyuNoTo.Text < txtJyuNoFr.Text Then txtJyuNoTo.Text = txtJyuNoFr.Text

    End Sub

    ''' <summary>
    ''' 受注To
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtJyuNoTo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJyuNoTo.Validated
        txtJyuNoTo.Text = Trim(txtJyuNoTo.Text)
        ' Padding only, matching the From box so the two compare at equal width.
        txtJyuNoTo.Text = String.Format("{0, " & 9 & "}", txtJyuNoTo.Text)

    End Sub

    ''' <summary>
    ''' 発注日From
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtDenYmdFr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDenYmdFr.Validated
        ' Dates are not padded. The trimmed strings are compared, and an earlier or blank To is
        ' overwritten with the text of From. The date To box has no handler of its own.
        If Trim(txtDenYmdTo.Text) < Trim(txtDenYmdFr.Text) Then txtDenYmdTo.Text = txtDenYmdFr.Text

    End Sub

    ''' <summary>
    ''' 共有表示ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnKyouyu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKyouyu.Click
        ' Always passes the opposite of the current state, which DispJoken1 relies on because it
        ' moves controls relative to where they are now.
        DispJoken1(Not m_IsDispJoken1)
    End Sub

    ''' <summary>
    ''' 共有部の表示非表示処理
    ''' </summary>
    ''' <param name="PI_IsDisp">True:表示   False:非表示</param>
    ''' <remarks></remarks>
    Private Sub DispJoken1(ByVal PI_IsDisp As Boolean)
        ' Difference between the expanded height and the 20-pixel collapsed height. For example, a
        ' designed height of 180 gives 160, and the form and everything below grpJoken1 move by
        ' that amount.
        Dim intHeight As Integer = m_Height_Joken1 - 20

        ' Each branch shifts by intHeight from the current layout, so two calls with the same
        ' value would move the controls twice. m_IsDispJoken1 records the new state for the next
        ' toggle.
        If PI_IsDisp = True Then
            grpJoken1.Height = m_Height_Joken1

            btnKyouyu.Text = "非表示"

            '本体を表示状態の大きさに変更
            Me.Height += intHeight

            '枠等を移動
            grpJoken2.Location = New Point(grpJoken2.Location.X, grpJoken2.Location.Y + intHeight)
            grpJoken3.Location = New Point(grpJoken3.Location.X, grpJoken3.Location.Y + intHeight)
            ' Panel1 moves with the groups; any other control placed below grpJoken1 needs the
            ' same shift in both branches.
            Panel1.Location = New Point(Panel1.Location.X, Panel1.Location.Y + intHeight)

            m_IsDispJoken1 = True

        Else
            ' The collapsed height must match the 20 subtracted when intHeight is computed, or the
            ' form and the moved controls drift apart.
            grpJoken1.Height = 20
            btnKyouyu.Text = "表示"

            '本体を非表示状態の大きさに変更
            Me.Height -= intHeight

            '枠等を移動
            grpJoken2.Location = New Point(grpJoken2.Location.X, grpJoken2.Location.Y - intHeight)
            grpJoken3.Location = New Point(grpJoken3.Location.X, grpJoken3.Location.Y - intHeight)
            Panel1.Location = New Point(Panel1.Location.X, Panel1.Location.Y - intHeight)

            m_IsDispJoken1 = False

        End If
    End Sub

    ''' <summary>
    ''' 出力先フォルダ参照ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        Dim tmp As String = txtOutDir.Text

        'フォルダ選択ダイアログを開く(現在の出力先ディレクトリ)
        Dim fbd As New System.Windows.Forms.FolderBrowserDialog

        ' An empty box starts the browser at FK01.gstrMyTmpDirNm instead.
        If tmp = "" Then tmp = FK01.gstrMyTmpDirNm    '設定がない場合はTempフォルダを指定

        fbd.Description = "海外文書(発注)の保存先を指定してください"
        fbd.SelectedPath = tmp

        ' Only OK updates the box. The path reaches the ini file only when the form's OK runs
        ' SetJoken.
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then

            tmp = fbd.SelectedPath.Trim
            txtOutDir.Text = tmp

        End If
        ' Disposed after use because the dialog is created anew on each click.
        fbd.Dispose()
    End Sub


End Class
