' Sets up and runs a lookup form for the input status of sales slips. Its search results appear in
' a spread grid of 19 bound columns. MyInitialize configures the grid, the condition controls and
' the parts that options show or hide. Load restores window placement and column widths from an
' INI section named after this form and its owner, and may run a first search. A user close hides
' the form instead of closing it, and records the selected row, so the instance, its dataset and
' its conditions stay alive. Disposed frees the dataset and writes the widths and placement back.
' Function keys and Alt shortcuts call the same routines as the buttons, and each one checks that
' its button is Enabled.
Imports System.Reflection
Imports GrapeCity.Win.Editors
Imports FarPoint.Win.Spread


Partial Public Class FRM_FK03_URI
    Inherits Form

#Region "メンバー変数(FK03_URI固有)"

    ''' <summary>
    ''' 伝票入力状況照会画面(売上)の初期化
    ''' </summary>
    ''' <param name="PO_ErrMsg">処理失敗時：エラーメッセージ；処理成功時：""</param>
    ''' <returns>0:処理成功 ; -255:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function MyInitialize(ByRef PO_ErrMsg As String) As Integer
        ' The result starts as failure. Only the final assignment in the Try sets 0, so any Exit
        ' Try or exception returns -255, with PO_ErrMsg holding the reason.
        MyInitialize = -255
        Try

            ' Cleared first so that a successful run hands back an empty message, as the contract
            ' above states.
            PO_ErrMsg = ""



            '-----------------------------------------------------------------------------------
            ' スプレッドの設定
            '-----------------------------------------------------------------------------------
            ''' タブストリップ非表示
            spd1.TabStripPolicy = TabStripPolicy.Never

            ''' Windowサイズに追従
            spd1.Dock = DockStyle.Fill

            ''' フォーカスインジケータ設定
            SpdComm.SetFocusIndicator(spd1)

            ''' 入力時inputmap変更
            SpdComm.ChangeInputmap(spd1)

            ' Index -1 in FarPoint Spread addresses every column or row at once, so these lines
            ' set defaults for the whole sheet.
            With spd1_Main

                ''' 列ヘッダー、行ヘッダーの設定
                .Columns(-1).Resizable = True                             ' Resize可
                .RowHeader.Columns(-1).Resizable = False                    ' Resize不可
                .Rows.Default.Height = 20
                .Rows(-1).Resizable = False                               ' Resize不可
                .ColumnHeader.Rows(-1).Resizable = False                    ' Resize不可
                ' Selection is made by whole rows, so when the form hides, GetSelection(0).Row
                ' gives the row under the user's first selected block.
                spd1.SelectionBlockOptions = SelectionBlockOptions.Rows      ' 選択範囲
                ' The same CanMultiSelect flag also shows the All/None buttons and decides how
                ' FormClosing records the selected row, so these three places must stay in step.
                If m_InitialCond.CanMultiSelect Then
                    .OperationMode = OperationMode.MultiSelect                ' 選択モード（複数行選択）
                Else
                    .OperationMode = OperationMode.RowMode                    ' 選択モード（行選択）
                End If

                ''' その他共通設定
                .AutoGenerateColumns = False    ' 列の自動生成
                ' Cell types are not generated automatically on binding, so binding keeps the cell
                ' types set on the designed columns.
                .DataAutoCellTypes = False      ' バインドしたときCellTypeを自動的に設定する
                ' Auto-sizing is off so that binding does not overwrite the widths that
                ' RestoreColWidth applies and that ColumnWidthChanged enforces.
                .DataAutoSizeColumns = False    ' バインドしたときに、列幅を自動調節する

                ''' 列数は、enum colIdx_FK03Uri の要素数
                .ColumnCount = 19
                ' Each column is bound by name: the DataField of column i is the name of enum
                ' member i, so a column of the data source must carry exactly that name to fill
                ' the column. The upper bound 18 is written out here and again in RestoreColWidth
                ' and SaveColWidth, and it must match ColumnCount and the enum.
                For index As Integer = 0 To 18
                    .Columns(index).DataField = CType(index, FK03Uri.colIdx_FK03Uri).ToString
                Next

                ''' データ無し状態に。
                .DataSource = Nothing
                ' With no source and zero rows the grid starts empty. btnSelect is also disabled
                ' further down, so nothing can be selected before data arrives.
                .RowCount = 0


            End With

            ' The contract-number column is hidden here. RestoreColWidth only restores visible
            ' columns, so this column's saved width is not applied while the option is off.
            If FK01.gunyTEIKI_URI_OPTION <> FKDef.genmTeikiUriOption.Ari Then
                '定期売上がなければ
                spd1_Main.Columns(FK03Uri.colIdx_FK03Uri.KYK_NO).Visible = False
            End If

            '-----------------------------------------------------------------------------------
            ' ﾈｲﾃｨﾌﾞ設定
            '-----------------------------------------------------------------------------------
            SetNrmCtlProperty()

            '-----------------------------------------------------------------------------------
            ' ショートカットキー設定
            '-----------------------------------------------------------------------------------
            If SetShortcutsAll(PO_ErrMsg) <> 0 Then
                ' On failure, SetShortcutsAll has already filled PO_ErrMsg. Leaving the Try keeps
                ' the -255 result.
                Exit Try
            End If

            ' The office combo is filled here, and a negative return counts as failure. This must
            ' come before InitJoken, which picks an entry of cboJigyou.
            If FK04.FK04_SetCombo_Jigyou(True, PO_ErrMsg, cboJigyou) < 0 Then
                Exit Try
            End If


            ''' 検索開始日の設定
            ''' デフォルト値：当月1日の3か月前
            m_sSearchYmd_1_Def = Com06.Com06_ToDate(FK01.gcnnMain.GetSvrTime(False).Substring(0, 7) & "/01", Com06.DATESTR_TYPE.SLASH_YMD).AddMonths(-3).ToString("yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo)
            ''' デフォルト値：""
            m_sSearchYmd_2_Def = ""
            ' Both default dates must be assigned before this call, because InitJoken copies them
            ' into the date fields. The start default takes the first seven characters of the
            ' server time (year and month), adds day 01, steps back three months and formats as
            ' yyyyMMdd. A server time in month M therefore gives day 1 of month M-3, crossing into
            ' the previous year when needed.
            InitJoken()

            '-----------------------------------------------------------------------------------
            ' 各種オプションによる設定
            '-----------------------------------------------------------------------------------
            If FK01.gunyURI_APPROVAL_DENPYO <> FKDef.genmSiyoKbn.SiyoOn Then
                '承認伝票を利用しない場合に、承認伝票状態停止後区分の項目を非表示に
                lblApprove_Title.Visible = False
                ' The label and the panel are hidden together, so no leftover caption remains when
                ' approval slips are not used.
                pnlApprove.Visible = False
            End If

            ' This hides the contract-number search fields. The grid column was hidden separately
            ' above under the same condition, so both checks must change together.
            If FK01.gunyTEIKI_URI_OPTION <> FKDef.genmTeikiUriOption.Ari Then
                '定期売上がなければ、契約NOを非表示に
                lblKykNo_Title.Visible = False
                lblKykNo_Kara.Visible = False
                txtKykNo_Fr.Visible = False
                txtKykNo_To.Visible = False
            End If

            ' DecludeOnly means log data is always excluded. The log choice panel and log column
            ' are hidden and disabled so the user cannot switch to including it.
            If m_InitialCond.Default_LogData = FK03Uri.genmFK03UriInitialCond_LogData.DecludeOnly Then
                'ログ：除くのみとき、項目を非表示に
                lblLogData_Title.Visible = False
                ' The log-data choice is both disabled and hidden, so keyboard navigation cannot
                ' reach it either.
                With pnlLogData
                    .Enabled = False
                    .Visible = False
                End With
                spd1_Main.Columns(FK03Uri.colIdx_FK03Uri.LOG_FL).Visible = False
            Else
                ' Visibility is set explicitly in both branches, so the result depends only on the
                ' current initial condition and not on the designer state.
                lblLogData_Title.Visible = True
                With pnlLogData
                    .Enabled = True
                    .Visible = True
                End With
                spd1_Main.Columns(FK03Uri.colIdx_FK03Uri.LOG_FL).Visible = True
            End If
            ' Default_ApprovalState is a bit mask. When the LOCK bit is set, the approval panel is
            ' disabled and greyed, while InitJoken still ticks its checkboxes from the other bits
            ' of the same mask. No code in this file re-enables the panel.
            If (m_InitialCond.Default_ApprovalState And FK03Uri.C_APPROVAL_LOCK) = FK03Uri.C_APPROVAL_LOCK Then
                ChangeEnabled_ApprovalState(False)
            End If

            'キャラのとき[すべて][解除]ボタンを非表示にする
            If m_InitialCond.CanMultiSelect() Then
                ' The All/None buttons appear only in multi-select mode, which matches the
                ' OperationMode chosen above.
                btnAll.Visible = True
                btnNone.Visible = True
            Else
                btnAll.Visible = False
                btnNone.Visible = False
            End If

            '専用伝票で表示しないとき
            If m_InitialCond.CanUseDenpyoHyouji() Then
                ' The dedicated-slip button is visible only when the initial condition permits it.
                btnDenpyo.Visible = True
            Else
                btnDenpyo.Visible = False
            End If

            ' Enter, double-click and F5 all test btnSelect.Enabled before calling SelectData, so
            ' disabling it here blocks every selection path until something enables it again.
            btnSelect.Enabled = False
            lblSrsrchTop.Text = ""

            ' Reached only when every step above succeeded.
            MyInitialize = 0

        Catch ex As Exception
            ' The StackTrace is created inside this catch, so frame 0 is the method that caught
            ' the exception. The message adds that method's type and name to the exception text.
            Dim st = New StackTrace()
            PO_ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetFrame(0).GetMethod.ReflectedType.ToString & vbCrLf & st.GetFrame(0).GetMethod.Name
            Exit Try
        End Try

    End Function


    ''' <summary>
    ''' 画面Load
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub FRM_FK03_URI_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' strIniValue is reused for each INI read, and only a read returning 0 with numeric text
        ' is applied.
        Dim strErrMsg As String = ""
        Dim strIniValue As String = ""

        ' The INI restore and the optional first search run only on the first Load. Later Loads
        ' take the Else branch.
        If m_IsFirstCall Then
            ' The section name joins this form's name and the owner's name, so each calling form
            ' keeps its own layout. The form must therefore be shown with an Owner set.
            m_sIniSectionNm = Me.Name & " <= " & Me.Owner.Name
            ' The section name must already be set, because RestoreColWidth builds its keys inside
            ' that section.
            RestoreColWidth()
            ' This computes the open height of the detail group. It has to run before DispJoken2,
            ' which applies that height. A failure only warns the user, and loading continues.
            If ShrinkJoken2Panel(strErrMsg) <> 0 Then
                MessageBox.Show(strErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' Applies whatever open or closed state m_IsDispJoken2 currently holds.
            DispJoken2(m_IsDispJoken2)
            Dim nFormMaxsize As Integer
            '最大化フラグ取得
            If (Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "WindowState", strIniValue) = 0) AndAlso
            (IsNumeric(strIniValue)) Then
                ' The value is the FormWindowState that Disposed saved: 0 is Normal, 1 is
                ' Minimized, 2 is Maximized. A saved 1 is never restored as minimized; the form is
                ' placed at the top right instead.
                nFormMaxsize = CInt(strIniValue)
                ' 1: 自身から見て右上に配置  2:最大化
                If nFormMaxsize = 1 Then
                    ' Top-right placement takes the place of reopening the form minimized.
                    Com09.COM09_LocateForm(Me, Com09.Com09_PosH.Right, Com09.Com09_PosV.Top)
                ElseIf nFormMaxsize = 2 Then
                    ' Maximized forms skip the saved bounds entirely.
                    Me.WindowState = FormWindowState.Maximized
                Else

                    'showで表示される位置を決定
                    If (Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "GamenLeft", strIniValue) = 0) AndAlso
                        (IsNumeric(strIniValue)) Then
                        ' Each bound is read on its own, so a missing or non-numeric key leaves
                        ' the designer value for that bound alone.
                        Me.Left = CInt(strIniValue)
                    End If

                    If (Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "GamenTop", strIniValue) = 0) AndAlso
                        (IsNumeric(strIniValue)) Then
                        Me.Top = CInt(strIniValue)
                    End If

                    If (Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "GamenWidth", strIniValue) = 0) AndAlso
                        (IsNumeric(strIniValue)) Then
                        Me.Width = CInt(strIniValue)
                    End If

                    If (Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "GamenHeight", strIniValue) = 0) AndAlso
                        (IsNumeric(strIniValue)) Then
                        Me.Height = CInt(strIniValue)
                    End If
                End If
            Else
                ' With no saved state, for example on the very first run, the form goes to the top
                ' right.
                Com09.COM09_LocateForm(Me, Com09.Com09_PosH.Right, Com09.Com09_PosV.Top)
            End If
            ' The automatic first search runs only when the search-on-open option is on.
            If FK01.gunyDENPYO_KENSAKU_INIT_ON = FKDef.genmKyokaKbn.Ari Then
                SearchData(False)
            End If
        Else
            ' On later Loads, a previous query string together with an existing dataset leads to
            ' SearchData(True). Otherwise the initial-search option decides whether a fresh search
            ' runs.
            If m_sSql <> "" AndAlso m_ds IsNot Nothing Then
                'スプレッドデータ前回表示済みのとき
                SearchData(True)

            ElseIf FK01.gunyDENPYO_KENSAKU_INIT_ON = FKDef.genmKyokaKbn.Ari Then
                'スプレッドデータ前回表示なしのとき
                SearchData(False)
            End If
        End If
        ' Cleared after both branches, so the INI restore happens once per instance.
        m_IsFirstCall = False

    End Sub


    ''' <summary>
    ''' 処理中UI変えわかりやすく
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FRM_FK03_URI_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        ' Disabling the form, for example around long work, switches to the wait cursor and starts
        ' the progress animation. Enabling it again reverses both.
        If Me.Enabled Then
            Me.Cursor = Cursors.Default
            Ani_ProgressRev1.EndDsp()
        Else
            Me.Cursor = Cursors.WaitCursor
            Ani_ProgressRev1.StartDsp()
        End If

    End Sub

    ''' <summary>
    ''' 画面KeyDown。ファンクションボタン有効時に有効なファンクションキーの制御
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>ファンクションキーの制御
    ''' F1       照会
    ''' F8       検索条件
    ''' F10      専用伝票
    ''' Alt + A  すべて
    ''' Alt + C  解除
    ''' F5       選択
    ''' ESC      閉じる
    ''' </remarks>
    Private Sub FRM_FK03_URI_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ' Each key acts only while its button is Enabled. It marks the key handled, moves focus to
        ' that button, and then calls the same routine as the button's Click.
        Select Case e.KeyCode
            Case Keys.F1
                If btnSearch.Enabled Then
                    e.Handled = True
                    btnSearch.Focus()
                    SearchData(False)
                End If
            Case Keys.F8
                If btnSyousai.Enabled Then
                    e.Handled = True
                    btnSyousai.Focus()
                    DispJoken2(Not m_IsDispJoken2)
                End If
            Case Keys.F10
                If btnDenpyo.Enabled Then
                    e.Handled = True
                    btnDenpyo.Focus()
                    DenpyoHyouji()
                End If

            Case Keys.A
                ' Alt+A and Alt+C need Alt to be held. A plain A or C typed elsewhere falls
                ' through untouched.
                If e.Alt And btnAll.Enabled Then
                    e.Handled = True
                    btnAll.Focus()
                    SelectRowsAllOrNone(True)
                End If

            Case Keys.C
                If e.Alt And btnNone.Enabled Then
                    e.Handled = True
                    btnNone.Focus()
                    SelectRowsAllOrNone(False)
                End If
            Case Keys.F5
                If btnSelect.Enabled Then
                    e.Handled = True
                    btnSelect.Focus()
                    SelectData()
                End If
            Case Keys.Escape
                If btnCancel.Enabled Then
                    e.Handled = True
                    btnCancel.Focus()
                    ' Close goes through FormClosing, which normally hides the form instead of
                    ' closing it.
                    Me.Close()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' 画面クローズの制御
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>伝票データ選択画面からFormを閉じた場合、Hideする
    ''' </remarks>
    Private Sub FRM_FK03_URI_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' For owner, MDI, task-manager and shutdown closes, the empty case lets the close proceed
        ' without being cancelled.
        Select Case e.CloseReason
            'Hideしてもよい場合
            Case CloseReason.FormOwnerClosing, CloseReason.MdiFormClosing,
                 CloseReason.TaskManagerClosing, CloseReason.WindowsShutDown
            Case Else
                ' When LetFormClose is set, the method returns without cancelling, so the form
                ' really closes and is later disposed.
                If FK03Uri.m_SansyoInfo.LetFormClose Then Return

                'Hideするばあい終了時に選択されていたスプレッドの行を記録しておく
                With spd1_Main
                    ' In multi-select mode, the recorded row is the row of the first selection
                    ' block. In row mode, it is the active row. Either way, -1 means no row.
                    If m_InitialCond.CanMultiSelect Then
                        If .SelectionCount > 0 Then
                            m_nSelectRowIdx = .GetSelection(0).Row
                        Else
                            m_nSelectRowIdx = -1
                        End If
                    Else
                        If .ActiveRowIndex >= 0 Then
                            m_nSelectRowIdx = .ActiveRowIndex
                        Else
                            m_nSelectRowIdx = -1
                        End If
                    End If
                End With

                ' Cancelling and hiding keeps this instance alive, so its dataset, conditions and
                ' m_IsFirstCall = False carry over to the next Show.
                e.Cancel = True
                Me.Hide()
        End Select
    End Sub


    ''' <summary>
    ''' データセットdispose
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FRM_FK03_URI_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The catch is empty, so a failure while freeing the dataset or writing the INI is ignored
        ' and does not stop disposal.
        Try
            'データセットの解放
            If m_ds IsNot Nothing Then
                m_ds.Dispose()
                m_ds = Nothing
            End If

            ' The section name is set only in the first-call branch of Load, so a form that was
            ' never loaded writes nothing.
            If m_sIniSectionNm <> "" Then
                SaveColWidth()
                ' WindowState is stored as its integer value, which the Load branches read back as
                ' 0, 1 or 2. Left, Top, Width and Height are saved whatever the window state is.
                Com05.Com05_IniSet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "WindowState", CInt(Me.WindowState))
                Com05.Com05_IniSet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "GamenLeft", CInt(Me.Left))
                Com05.Com05_IniSet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "GamenTop", CInt(Me.Top))
                Com05.Com05_IniSet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "GamenWidth", CInt(Me.Width))
                Com05.Com05_IniSet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "GamenHeight", CInt(Me.Height))
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves the three date boxes by checking the runtime type of the sender.
    ''' </summary>
    Private Sub NrmCtl_GotFocus(sender As Object, e As EventArgs) _
        Handles txtDenYmd_Fr.GotFocus, txtLastChgYmd_Fr.GotFocus,
                txtDenYmd_To.GotFocus
        Select Case TypeName(sender)
            Case "Ctl_GcColorDate"
                With CType(sender, Ctl_GcColorDate)
                    ' When the field holds a value, gaining focus selects the two characters
                    ' starting at offset 4 of its text. An empty field keeps the default caret.
                    If Not IsNothing(.Value) Then
                        .SelectionStart = 4
                        .SelectionLength = 2
                    End If
                End With
        End Select
    End Sub

    Private Sub cboUnEditableFirstBlank_KeyDown(sender As Object, e As KeyEventArgs) Handles cboJigyou.KeyDown
        ' While the drop-down list is open, the keys are left to the list.
        If CtlDef.GetCustomControlIsDroppedDown(sender) Then Exit Sub
        Select Case e.KeyCode
            ' Delete and Backspace reset the combo to its first entry, and the keys are swallowed
            ' so nothing else handles them.
            Case Keys.Delete, Keys.Back
                e.Handled = True

                With CType(sender, Ctl_GcColorCombo)
                    ' Modified is raised only on a real change: the combo must be enabled and
                    ' editable, and not already at index 0.
                    If .Enabled AndAlso Not .ReadOnly AndAlso .SelectedIndex <> 0 Then
                        .SelectedIndex = 0
                        .Modified = True
                    End If
                End With
        End Select
    End Sub

    ''' <summary>
    ''' 検索ボタンClick
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        SearchData(False)
    End Sub

    ''' <summary>
    ''' 詳細開閉ボタン
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btnSyousai_Click(sender As Object, e As EventArgs) Handles btnSyousai.Click
        DispJoken2(Not m_IsDispJoken2)
    End Sub

    ''' <summary>
    ''' 条件クリア
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    Private Sub btnJokenInit_Click(sender As Object, e As EventArgs) Handles btnJokenInit.Click
        ' Conditions return to the defaults computed in MyInitialize. The default start date is
        ' not recomputed here.
        InitJoken()
    End Sub

    Private Sub txtInpmanCd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtInpmanCd.KeyDown
        ' txtInpmanCd is left out of the form-wide shortcut setup, and this handler supplies its
        ' Enter behaviour.
        If CtlDef.GetCustomControlIsDroppedDown(sender) Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = True
                ' Shift+Enter moves back to the previous control. Plain Enter jumps straight to
                ' the search button.
                If e.Shift Then
                    '前の項目
                    SelectNextControl(DirectCast(sender, Control), False, True, True, True)
                Else
                    btnSearch.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' スプレッドのダブルクリック＝選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub spd1_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spd1.CellDoubleClick
        ' A double-click selects only under the same Enabled check that the Select button, F5 and
        ' Enter use.
        If btnSelect.Enabled Then
            SelectData()
        End If
    End Sub

    ''' <summary>
    ''' スプレッドのカラム幅の下限
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub spd1_ColumnWidthChanged(sender As Object, e As FarPoint.Win.Spread.ColumnWidthChangedEventArgs) Handles spd1.ColumnWidthChanged
        With spd1_Main
            ' Every changed range is walked, and each visible column narrower than
            ' C_DISPCOL_WIDTH_MIN is widened to it. Hidden columns are skipped, so they can keep a
            ' smaller width.
            For Each extents As ColumnWidthChangeExtents In e.ColumnList
                For i As Integer = extents.FirstColumn To extents.LastColumn
                    With .Columns(i)
                        If .Visible AndAlso .Width < C_DISPCOL_WIDTH_MIN Then .Width = C_DISPCOL_WIDTH_MIN
                    End With
                Next
            Next
        End With
    End Sub


    ''' <summary>
    ''' スプレッドでエンター押下=選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub spd1_KeyDown(sender As Object, e As KeyEventArgs) Handles spd1.KeyDown
        ' Enter is marked handled only when a selection happens, so otherwise the grid keeps its
        ' own Enter behaviour.
        If e.KeyCode = Keys.Enter Then
            If btnSelect.Enabled Then
                e.Handled = True
                SelectData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 専用伝票表示ボタン
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    Private Sub btnDenpyo_Click(sender As Object, e As EventArgs) Handles btnDenpyo.Click
        DenpyoHyouji()
    End Sub

    ''' <summary>
    ''' すべてボタン
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        SelectRowsAllOrNone(True)
    End Sub

    ''' <summary>
    ''' 解除ボタン
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    Private Sub btnNone_Click(sender As Object, e As EventArgs) Handles btnNone.Click
        SelectRowsAllOrNone(False)
    End Sub

    ''' <summary>
    ''' 選択ボタン
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        SelectData()
    End Sub

    ''' <summary>
    ''' 閉じる(キャンセル)ボタン
    ''' </summary>
    ''' <param name="sender">呼び元情報</param>
    ''' <param name="e">イベント情報</param>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region

#Region "メンバー関数"

#Region "プロパティのセット"

    ''' <summary>
    ''' ネイティブコントロールに、プロパティのセット
    ''' </summary>
    ''' <remarks>
    ''' 個々に設定するプロパティのみ設定してあるので、必要に応じて全プロパティを網羅すること
    ''' </remarks>
    Private Sub SetNrmCtlProperty()

        ' The two ends of the slip-date range share the same allowed minimum and maximum.
        With txtDenYmd_Fr
            .orgMinValue = "1901/01/01"
            .orgMaxValue = "2999/12/31"
        End With

        With txtDenYmd_To
            .orgMinValue = "1901/01/01"
            .orgMaxValue = "2999/12/31"
        End With

        ' The number fields take their format and IME mode from the shared slip-number settings
        ' and are limited to 9 characters.
        With txtJyuNo_Fr
            .Format = FK01.gusrEditerCharSet_DenNo.Format
            .ImeMode = FK01.gusrEditerCharSet_DenNo.ImeMode
            .MaxLength = 9
        End With

        With txtJyuNo_To
            .Format = FK01.gusrEditerCharSet_DenNo.Format
            .ImeMode = FK01.gusrEditerCharSet_DenNo.ImeMode
            .MaxLength = 9
        End With

        With txtKykNo_Fr
            .Format = FK01.gusrEditerCharSet_DenNo.Format
            .ImeMode = FK01.gusrEditerCharSet_DenNo.ImeMode
            .MaxLength = 9
        End With

        With txtKykNo_To
            .Format = FK01.gusrEditerCharSet_DenNo.Format
            .ImeMode = FK01.gusrEditerCharSet_DenNo.ImeMode
            .MaxLength = 9
        End With

        With txtLastChgYmd_Fr
            .orgMinValue = "1901/01/01"
            .orgMaxValue = "2999/12/31"
        End With
        ' The bounds of plus or minus 99999999999 match 11 integer digits with 0 decimals in
        ' SetInputFields. AllowDeleteToNull lets the user clear the field, which InitJoken also
        ' does by setting empty text.
        With txtDenpyoKin_Fr
            .orgMinValue = -99999999999D
            .orgMaxValue = 99999999999D
            .SetDisplayFields(0, ",")
            .AllowDeleteToNull = True
            .SetInputFields(11, 0, "")
        End With
        With txtDenpyoKin_To
            .orgMinValue = -99999999999D
            .orgMaxValue = 99999999999D
            .SetDisplayFields(0, ",")
            .AllowDeleteToNull = True
            .SetInputFields(11, 0, "")
        End With

    End Sub


#End Region


#Region "ショートカットキーの設定"
    ''' <summary>
    ''' ショートカットキーの設定
    ''' </summary>
    ''' <param name="PO_ErrMsg">処理失敗時：エラーメッセージ；処理成功時：""</param>
    ''' <returns>0:処理成功 ; -255:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function SetShortcutsAll(ByRef PO_ErrMsg As String) As Integer
        ' Starts as failure, and only a run that gets through both setup calls returns 0.
        SetShortcutsAll = -255

        Dim alShortcutExcptCtlNmList As New List(Of String)


        '**************************************************
        '      ショートカットキー設定（ Form直下 ）
        '**************************************************
        Try
            PO_ErrMsg = ""
            alShortcutExcptCtlNmList.Clear()


            '　以降の処理からショートカットキーを制外
            alShortcutExcptCtlNmList.Add(txtInpmanCd.Name)

            '　コントロール上でショートカットキー設定
            CtlDef.SetShortcuts_Control(txtInpmanCd, GcShortcut1, Nothing, False)


            CtlDef.SetShortcuts(Me, GcShortcut1, alShortcutExcptCtlNmList.ToArray, True)

            SetShortcutsAll = 0

        Catch ex As Exception
            Dim st = New StackTrace()
            PO_ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetFrame(0).GetMethod.ReflectedType.ToString & vbCrLf & st.GetFrame(0).GetMethod.Name
            Exit Try
        End Try

    End Function

#End Region

#Region "スプレッドのカラム幅記録"
    ''' <summary>
    ''' スプレッドのカラム幅を記録しておいた値に再設定
    ''' </summary>
    Private Sub RestoreColWidth()
        Dim strErrMsg As String = ""
        Dim strWork As String = ""

        Try


            ' Only visible columns are restored. Each key is "ColWidth_" plus the enum member
            ' name, so renaming a member loses its saved width.
            For idx As Integer = 0 To 18
                With spd1_Main.Columns(idx)
                    If .Visible Then
                        If (Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "ColWidth_" & CType(idx, FK03Uri.colIdx_FK03Uri).ToString, strWork) = 0) AndAlso
                        (IsNumeric(strWork)) AndAlso
                        CInt(strWork) >= C_DISPCOL_WIDTH_MIN Then       '保存されているにしては小さい値が返されたら、カラム非表示等の可能性が高い。
                            ' A saved width is applied only when it is numeric and at least
                            ' C_DISPCOL_WIDTH_MIN. A saved 0 is therefore ignored and the designer
                            ' width stays.
                            .Width = CInt(strWork)
                        End If
                    End If

                End With
            Next

        Catch ex As Exception
            Dim st = New StackTrace()
            strErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetFrame(0).GetMethod.ReflectedType.ToString & vbCrLf & st.GetFrame(0).GetMethod.Name
            Exit Try
        Finally
            ' Any error is shown once in Finally. Restoring stops at the failing column, and the
            ' form keeps loading.
            If strErrMsg <> "" Then
                MessageBox.Show(strErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' 表示されているスプレッドのカラム幅を記録
    ''' </summary>
    Private Sub SaveColWidth()

        ' Widths of all 19 columns are written, hidden ones included, which is why RestoreColWidth
        ' filters out values below the minimum.
        For idx As Integer = 0 To 18
            Com05.Com05_IniSet(FK01.gstrMyPgIniFullPath, m_sIniSectionNm, "ColWidth_" & CType(idx, FK03Uri.colIdx_FK03Uri).ToString, CStr(spd1_Main.Columns(idx).Width))

        Next

    End Sub
#End Region

#Region "画面部品を操作"
    ''' <summary>
    ''' 承認伝票状態停止後区分の有効/無効切り替え
    ''' </summary>
    ''' <param name="PI_Enabled"></param>
    Private Sub ChangeEnabled_ApprovalState(ByVal PI_Enabled As Boolean)
        With pnlApprove
            ' A disabled panel is painted with the shared locked colour. Enabling it returns the
            ' panel to a transparent background.
            If PI_Enabled Then
                .Enabled = True
                .BackColor = Color.Transparent
            Else
                .Enabled = False
                .BackColor = CtlDef.lockedBackColor
            End If
        End With

    End Sub

    ''' <summary>
    ''' 詳細検索条件の表示切り替えと、切り替えボタンの表示をセット
    ''' </summary>
    ''' <param name="PI_IsDisp">True:開く  False:閉じる</param>
    Private Sub DispJoken2(ByVal PI_IsDisp As Boolean)

        ' The open state enables and shows the detail panel, sets the group height computed by
        ' ShrinkJoken2Panel, shows "－" on the button and stores the state. The closed state
        ' reverses each of these.
        If PI_IsDisp Then
            'ロックを解除

            With pnlJoken2
                .Enabled = True
                .Visible = True
            End With
            '開く
            grpJoken2.Height = m_nGrpJoken2Height_Disp
            btnSyousai.Text = "－(F8)"
            ' This flag is what F8, the button and Load toggle or apply, so it must always match
            ' what is on screen.
            m_IsDispJoken2 = True
        Else
            'ロック
            With pnlJoken2
                .Enabled = False
                .Visible = False
            End With
            '閉じる
            grpJoken2.Height = m_nGrpJoken2Height_Hide
            btnSyousai.Text = "＋(F8)"
            m_IsDispJoken2 = False
        End If

    End Sub


    ''' <summary>
    ''' 検索条件初期化
    ''' </summary>
    Private Sub InitJoken()
        Dim strErrMsg As String = ""

        Try

            ''' 得意先コード
            txtTokskCd.Text = ""
            ' CdCheck is called right after each code box is cleared, so the control processes the
            ' empty code.
            txtTokskCd.CdCheck()
            '''  得意先名（部分一致）
            txtTokskNm_Like.Text = ""

            '''  伝票NO（から）
            txtDenNo_Fr.Text = ""
            '''  伝票NO（まで）
            txtDenNo_To.Text = ""

            ''' 伝票日付（から）
            txtDenYmd_Fr.Text = m_sSearchYmd_1_Def
            ''' 伝票日付（まで）
            txtDenYmd_To.Text = m_sSearchYmd_2_Def

            ''' 管理検索(保存。更新保存=チェック)
            chkApproval_Save.Checked = (m_InitialCond.Default_ApprovalState And FK03Uri.C_APPROVAL_SAVE) = FK03Uri.C_APPROVAL_SAVE
            ''' 管理検索(申請中。更新申請中=チェック)
            chkApproval_Request.Checked = (m_InitialCond.Default_ApprovalState And FK03Uri.C_APPROVAL_REQUEST) = FK03Uri.C_APPROVAL_REQUEST
            ''' 管理検索(戻し。戻し=チェック)
            chkApproval_Back.Checked = (m_InitialCond.Default_ApprovalState And FK03Uri.C_APPROVAL_BACK) = FK03Uri.C_APPROVAL_BACK
            ''' 管理検索(承認済)
            chkApproval_ApproveEnd.Checked = (m_InitialCond.Default_ApprovalState And FK03Uri.C_APPROVAL_APPROVEEND) = FK03Uri.C_APPROVAL_APPROVEEND
            '''  計上区分
            Select Case m_InitialCond.Default_KeijoFl
                ' Mi and Sumi select their own option buttons, and every other value selects Any.
                Case FK03Uri.genmFK03InitialCond_KeijoFl.Mi
                    radKeijoFl_Mi.Checked = True
                Case FK03Uri.genmFK03InitialCond_KeijoFl.Sumi
                    radKeijoFl_Sumi.Checked = True
                Case Else
                    radKeijoFl_Any.Checked = True
            End Select
            '''  受注NO（から）
            txtJyuNo_Fr.Text = ""
            '''  受注NO（まで）
            txtJyuNo_To.Text = ""
            '''  契約NO（から）
            txtKykNo_Fr.Text = ""
            '''  契約NO（まで）
            txtKykNo_To.Text = ""
            '''  最終変更日（から）
            txtLastChgYmd_Fr.Text = ""

            ' Only Include picks the include option. Declude, DecludeOnly and any other value pick
            ' exclude.
            If m_InitialCond.Default_LogData = FK03Uri.genmFK03UriInitialCond_LogData.Include Then
                '    含む
                radLogData_Include.Checked = True
            Else
                '    除く
                radLogData_Declude.Checked = True
            End If

            txtNounyuCd.Text = ""
            txtNounyuCd.CdCheck()
            '  担当者名（部分一致）
            txtGotantou_Like.Text = ""
            '  事業所コード（上でFK04でコード取得済み）
            If FK01.gunyKNSK_INIT_JIGYOU = FKDef.genmKnskInitJigyou.LoginJigyou Then
                ''' 初期値は、サーバー設定
                FK04.FK04_GetComboSelectIndex(cboJigyou, FK01.gstrInpJigyou, True, 0, 0)
            Else
                ''' 初期値は、なし
                cboJigyou.SelectedIndex = 0
            End If
            ' 部課コードをクリア
            txtBukaCd.Text = ""
            ' The section and staff code boxes are cleared and checked in the same way as the
            ' customer code.
            txtBukaCd.CdCheck()
            ' 担当者コードをクリア
            txtTanCd.Text = ""
            txtTanCd.CdCheck()
            '  摘要（部分一致）
            txtTekiNm_Like.Text = ""

            '  得意先略式（部分一致）
            txtTokskTno.Text = ""

            '  品名コード
            txtHinCd.Text = ""
            txtHinCd.CdCheck()
            '  部署名（部分一致）
            txtBusyoNm_Like.Text = ""
            '  件名（部分一致）
            txtKenmei_Like.Text = ""
            '  品名（部分一致）
            txtHinNm_Like.Text = ""
            '  備考（部分一致）
            txtBikou_Like.Text = ""
            '  伝票合計（から）
            txtDenpyoKin_Fr.Text = ""
            '  伝票合計（まで）
            txtDenpyoKin_To.Text = ""


            '  以下のマークあり表示
            chkMarkAri.Checked = True
            '  マークなし表示
            chkMarkNasi.Checked = True

            '入力者
            txtInpmanCd.Text = ""
            ' Clearing the entry-person code also runs its code check, as for the other code
            ' boxes.
            txtInpmanCd.CdCheck()

            '  ソート項目（更新日付）
            radSortField_ChgYmd.Checked = True

            '  ソート順（降順）
            radSortOrder_Desc.Checked = True


        Catch ex As Exception
            Dim st = New StackTrace()
            strErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetFrame(0).GetMethod.ReflectedType.ToString & vbCrLf & st.GetFrame(0).GetMethod.Name
            Exit Try
        Finally
            ' A failure part-way leaves the fields after it unchanged, and the message is shown
            ' once.
            If strErrMsg <> "" Then
                MessageBox.Show(strErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' 詳細検索条件パネルの高さ調整
    ''' </summary>
    ''' <param name="PO_ErrMsg">処理失敗時：エラーメッセージ；処理成功時：""</param>
    ''' <returns>0:処理成功 ; -255:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function ShrinkJoken2Panel(ByRef PO_ErrMsg As String) As Integer
        ' Starts as failure, and only a run that completes returns 0.
        ShrinkJoken2Panel = -255
        Dim ctl As Control
        Dim wctl As Control
        Dim bVisible As Boolean
        Dim nMaxBottom As Integer = 0


        Try
            PO_ErrMsg = ""

            '①パネルの可視性を調べ、すべてコントロールが可視でないパネルについては、Enableをfalseとする。（キーEscがかからないようにう）
            For Each ctl In Me.pnlJoken2.Controls
                ' The match is on the exact type name "Panel", so subclasses of Panel are skipped
                ' by both loops.
                If ctl.GetType.Name = "Panel" Then
                    bVisible = False
                    ' A panel counts as visible once any one child reports Visible. A panel with
                    ' no visible child, or with no children at all, is disabled and shrunk to
                    ' height 0.
                    For Each wctl In ctl.Controls
                        If wctl.Visible = True Then
                            bVisible = True
                            Exit For
                        End If
                    Next
                    If bVisible = False Then
                        ctl.Enabled = False
                        ctl.Height = 0      'スペース空け解消

                    End If
                End If
            Next

            '②パネルの下端をチェックする
            For Each ctl In Me.pnlJoken2.Controls
                ' The lowest bottom edge among the panels is tracked. A panel shrunk to height 0
                ' still counts at its own Top.
                If ctl.GetType.Name = "Panel" Then
                    With ctl
                        If .Top + .Height > nMaxBottom Then
                            nMaxBottom = .Top + .Height
                        End If
                    End With
                End If
            Next
            '③検索条件panel２枠の開いている状態におけるの枠の高さを調整
            With Me
                ' The open height is the lowest bottom plus a fixed 24. For example, panels ending
                ' at 40 and 110 give an open group height of 134.
                m_nGrpJoken2Height_Disp = nMaxBottom + 24
            End With

            ShrinkJoken2Panel = 0

        Catch ex As Exception
            Dim st = New StackTrace()
            PO_ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetFrame(0).GetMethod.ReflectedType.ToString & vbCrLf & st.GetFrame(0).GetMethod.Name
            Exit Try
        End Try

    End Function


#End Region


End Class
