' Validates the search criteria on a sales search form, builds a condition object from them, runs
' the query on a BackgroundWorker and loads the result into the spd1_Main grid. It also hands
' picked rows back to the caller and launches a separate sales-reference program for the active
' row. Data flows from SearchData through ErrCheck_Joken and MakeSqlRead_FK03Uri into m_sSql.
' SearchWorker then fills m_ds, and bgwKnsk_RunWorkerCompleted copies m_ds into the grid. m_ds,
' m_sSql, m_sBgErrMsg and m_RefreshOnly_On_Knsk are shared across these steps. m_sBgErrMsg is used
' by both workers, and the form stays disabled from the start of a background job until its
' completion handler re-enables it.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win

Partial Public Class FRM_FK03_URI
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------
    '   検索条件チェック 戻り値 0:正常 -255:異常
    ' OUT  PO_FocusCtl : フォーカスを当てるコントロール
    ' OUT  PO_ErrMsg   : エラーの場合に格納されるメッセージ
    '----------------------------------------------------------------------
    Private Function ErrCheck_Joken(ByRef PO_FocusCtl As System.Windows.Forms.Control,
                                    ByRef PO_ErrMsg As String) As Integer

        ' The result defaults to failure, so every Exit Try and every caught exception returns
        ' -255; only reaching the end of the checks sets 0.
        ErrCheck_Joken = -255

        Try
            ' Outputs are cleared so the caller sees only this call's focus target and message.
            PO_FocusCtl = Nothing
            PO_ErrMsg = ""

            ' Trimmed text is written back to the controls so the screen shows exactly what goes
            ' into the condition. The slip number, sales date and amount boxes are not trimmed
            ' here.
            txtTokskCd.Text = txtTokskCd.Text.Trim
            txtTokskNm_Like.Text = txtTokskNm_Like.Text.Trim

            txtJyuNo_Fr.Text = txtJyuNo_Fr.Text.Trim
            txtJyuNo_To.Text = txtJyuNo_To.Text.Trim
            txtKykNo_Fr.Text = txtKykNo_Fr.Text.Trim
            txtKykNo_To.Text = txtKykNo_To.Text.Trim

            txtNounyuCd.Text = txtNounyuCd.Text.Trim

            txtGotantou_Like.Text = txtGotantou_Like.Text.Trim
            txtBukaCd.Text = txtBukaCd.Text.Trim
            txtTanCd.Text = txtTanCd.Text.Trim

            txtTekiNm_Like.Text = txtTekiNm_Like.Text.Trim

            txtTokskTno.Text = txtTokskTno.Text.Trim

            txtHinCd.Text = txtHinCd.Text.Trim

            txtBusyoNm_Like.Text = txtBusyoNm_Like.Text.Trim
            txtKenmei_Like.Text = txtKenmei_Like.Text.Trim
            txtHinNm_Like.Text = txtHinNm_Like.Text.Trim
            txtBikou_Like.Text = txtBikou_Like.Text.Trim

            txtInpmanCd.Text = txtInpmanCd.Text.Trim

            '----- 相互チェック -----
            '伝票No
            If txtDenNo_Fr.Text <> "" And txtDenNo_To.Text <> "" Then
                ' Compared as integers, so "10" and "9" give 10 > 9 and an error, which a string
                ' compare would miss. Non-numeric text makes CType throw, and the Catch turns the
                ' exception text into PO_ErrMsg.
                If CType(txtDenNo_Fr.Text, Integer) > CType(txtDenNo_To.Text, Integer) Then
                    PO_ErrMsg = "伝票Noの範囲指定が不正です。"
                    PO_FocusCtl = txtDenNo_To
                    Exit Try
                End If
            End If
            '伝票日付(売上日)
            If Trim(txtDenYmd_Fr.Text) <> "" And Trim(txtDenYmd_To.Text) <> "" Then
                ' Dates are compared as strings, so the order is chronological only when both
                ' boxes hold the same fixed-width format.
                If txtDenYmd_Fr.Text > txtDenYmd_To.Text Then
                    PO_ErrMsg = "売上日の範囲指定が不正です。"
                    PO_FocusCtl = txtDenYmd_To
                    Exit Try
                End If
            End If
            '明細受注No
            If txtJyuNo_Fr.Text <> "" And txtJyuNo_To.Text <> "" Then
                ' PadLeft(9) right-aligns the values so the string compare orders them like
                ' numbers. For example, "99" against "100" becomes "       99" < "      100",
                ' whereas unpadded "99" > "100". Values longer than nine characters are not
                ' padded.
                If txtJyuNo_Fr.Text.PadLeft(9) > txtJyuNo_To.Text.PadLeft(9) Then
                    PO_ErrMsg = "明細受注Noの範囲指定が不正です。"
                    PO_FocusCtl = txtJyuNo_To
                    Exit Try
                End If
            End If
            '承認状況
            If _
            chkApproval_Save.Checked = False _
            And chkApproval_Request.Checked = False _
            And chkApproval_Back.Checked = False _
            And chkApproval_ApproveEnd.Checked = False _
            Then
                ' With all four approval boxes off, the query could match nothing, so the search
                ' is refused before it runs and focus goes to the last box.
                PO_ErrMsg = "承認状況が全てOFFだと該当するデータはありません。"
                PO_FocusCtl = chkApproval_ApproveEnd
                Exit Try
            End If
            '明細契約No
            If txtKykNo_Fr.Text <> "" And txtKykNo_To.Text <> "" Then
                If txtKykNo_Fr.Text.PadLeft(9) > txtKykNo_To.Text.PadLeft(9) Then
                    PO_ErrMsg = "契約Noの範囲指定が不正です。"
                    PO_FocusCtl = txtKykNo_To
                    Exit Try
                End If
            End If
            '金額
            If txtDenpyoKin_Fr.Text <> "" And txtDenpyoKin_To.Text <> "" Then
                ' Amounts are compared as Decimal; non-numeric text throws and is reported through
                ' the Catch.
                If CType(txtDenpyoKin_Fr.Text, Decimal) > CType(txtDenpyoKin_To.Text, Decimal) Then
                    PO_ErrMsg = "伝票金額の範囲指定が不正です。"
                    PO_FocusCtl = txtDenpyoKin_To
                    Exit Try
                End If
            End If

            With m_JokenFk03Uri
                ' Initialize runs before any field is set. JIGYOU_CD is assigned only when a combo
                ' item past index 0 is chosen, so otherwise it keeps whatever Initialize left.
                .Initialize()
                .DEN_NO_from = txtDenNo_Fr.Text
                .DEN_NO_to = txtDenNo_To.Text
                .JYU_NO_from = txtJyuNo_Fr.Text
                .JYU_NO_to = txtJyuNo_To.Text
                .DEN_YMD_from = txtDenYmd_Fr.Text
                .DEN_YMD_to = txtDenYmd_To.Text
                .TOKSK_CD = Trim(txtTokskCd.Text)
                .TOKSK_NM_like = Trim(txtTokskNm_Like.Text)
                '明細----
                '承認状況
                .APPROVAL_FL_Save = chkApproval_Save.Checked
                .APPROVAL_FL_Request = chkApproval_Request.Checked
                .APPROVAL_FL_Back = chkApproval_Back.Checked
                .APPROVAL_FL_ApproveEnd = chkApproval_ApproveEnd.Checked
                .KEIJO_on = radKeijoFl_Sumi.Checked
                .KEIJO_off = radKeijoFl_Mi.Checked
                .KYK_NO_from = txtKykNo_Fr.Text
                .KYK_NO_to = txtKykNo_To.Text
                ' Only a lower bound is taken for the last-change date.
                .LastChgYmd_from = txtLastChgYmd_Fr.Text
                .NOUNYU_CD = Trim(txtNounyuCd.Text)
                .GOTANTOU_like = Trim(txtGotantou_Like.Text)
                'ｺﾝﾎﾞ選択
                If cboJigyou.SelectedIndex > 0 Then
                    .JIGYOU_CD = Trim(CStr(cboJigyou.SelectedItem.Tag))
                End If
                .BUKA_CD = Trim(txtBukaCd.Text)
                .TAN_CD = Trim(txtTanCd.Text)
                .TEKI_NM_like = Trim(txtTekiNm_Like.Text)
                .TOKSK_TNO = Trim(txtTokskTno.Text)

                .KENMEI_like = Trim(txtKenmei_Like.Text)
                .BUSYO_NM_like = Trim(txtBusyoNm_Like.Text)
                .TOTAL_KIN_from = Trim(txtDenpyoKin_Fr.Text)
                .TOTAL_KIN_to = Trim(txtDenpyoKin_To.Text)
                .HIN_CD = Trim(txtHinCd.Text)
                .HIN_NM1_like = Trim(txtHinNm_Like.Text)
                .BIKOU_like = Trim(txtBikou_Like.Text)
                .MARK_on = chkMarkAri.Checked
                .MARK_off = chkMarkNasi.Checked
                .INPMAN = Trim(txtInpmanCd.Text)
                ' gunyDEN_SEARCH_TOP also drives the "top N" label in SearchData and the row cap
                ' in bgwKnsk_RunWorkerCompleted, so topN must stay in step with it.
                If gunyDEN_SEARCH_TOP = 0 Then
                    .topN = False
                Else
                    .topN = True
                End If
                .LogData_Include = radLogData_Include.Checked


            End With

            ' Sort-by-sales-date wins, then change date; any other radio state falls back to slip
            ' number.
            If radSortField_DenYmd.Checked Then
                m_JokenFk03Uri.SortField = genmFK03UriSort.DEN_YMD      '売上日
            ElseIf radSortField_ChgYmd.Checked Then
                m_JokenFk03Uri.SortField = genmFK03UriSort.CHG_YMD      '更新日
            Else
                m_JokenFk03Uri.SortField = genmFK03UriSort.DEN_NO      '伝票No.
            End If
            If radSortOrder_Desc.Checked Then
                m_JokenFk03Uri.SortAsc = False  '降順
            Else
                m_JokenFk03Uri.SortAsc = True  '昇順（規定）
            End If

            ErrCheck_Joken = 0

        Catch ex As Exception
            ' Frame 0 of a new StackTrace is this method, so the message ends with this class and
            ' method name.
            Dim objStackTrace As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace()
            Dim objStackFrame As System.Diagnostics.StackFrame = objStackTrace.GetFrame(0)

            PO_ErrMsg = ex.Message & vbCrLf & vbCrLf & objStackFrame.GetMethod().ReflectedType.ToString & _
                                vbCrLf & objStackFrame.GetMethod().Name
        End Try
    End Function

    ''' <summary>
    ''' With PI_RefreshOnly True, validation and SQL building are skipped and the previous m_sSql
    ''' runs again. The flag is stored in m_RefreshOnly_On_Knsk so the completion handler can keep
    ''' the previously selected row.
    ''' </summary>
    Private Sub SearchData(Optional ByVal PI_RefreshOnly As Boolean = False)

        Dim sErrMsg As String = ""
        Dim objFocusCtrl As System.Windows.Forms.Control = Nothing
        Dim bDataFetchRunning As Boolean = False
        Try
            ' The form stays disabled for the whole fetch. It is re-enabled in Finally only if the
            ' worker never started; otherwise bgwKnsk_RunWorkerCompleted does it.
            Me.Enabled = False
            m_RefreshOnly_On_Knsk = PI_RefreshOnly


            spd1_Main.RowCount = 0
            If Not m_RefreshOnly_On_Knsk Then
                If ErrCheck_Joken(objFocusCtrl, sErrMsg) <> 0 Then Exit Try
                ' This produces the m_sSql text that bgwKnsk_DoWork later executes, and is reached
                ' only after the criteria pass.
                If MakeSqlRead_FK03Uri(m_sSql, sErrMsg) <> 0 Then Exit Try
            End If
            If gunyDEN_SEARCH_TOP = 0 Then
                lblSrsrchTop.Text = ""
            Else
                lblSrsrchTop.Text = "上位" & gunyDEN_SEARCH_TOP.ToString("#,##0") & "件まで表示"
            End If
            ' The previous DataSet is disposed and replaced with an empty one, so the adapter fill
            ' does not mix in old rows.
            If m_ds IsNot Nothing Then
                m_ds.Dispose()
                m_ds = Nothing
            End If
            m_ds = New DataSet
            ' RunWorkerAsync throws if the worker is still busy. In that case bDataFetchRunning
            ' stays False and Finally restores the form.
            SearchWorker.RunWorkerAsync()
            bDataFetchRunning = True

        Catch ex As Exception
            Dim objStackTrace As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace()
            Dim objStackFrame As System.Diagnostics.StackFrame = objStackTrace.GetFrame(0)

            sErrMsg = ex.Message & vbCrLf & vbCrLf & objStackFrame.GetMethod().ReflectedType.ToString & _
                                vbCrLf & objStackFrame.GetMethod().Name
        Finally
            ' This is the failure path (bad criteria, SQL build error or exception). It empties
            ' the grid, data and SQL, so a later refresh-only call has no query left.
            If Not bDataFetchRunning Then
                Try
                    spd1_Main.RowCount = 0
                    m_ds = Nothing
                    m_sSql = ""
                    btnSelect.Enabled = False
                Catch ex As Exception
                End Try
                Me.Enabled = True
                Try
                    If objFocusCtrl IsNot Nothing Then
                        ' Controls whose parent name starts with pnlJoken2 sit on the second
                        ' criteria panel, which is opened first if hidden so the focus call can
                        ' land. A parent name shorter than nine characters makes Substring throw,
                        ' and the surrounding Catch swallows it.
                        If objFocusCtrl.Parent.Name.Substring(0, 9) = "pnlJoken2" _
                        AndAlso Not m_IsDispJoken2 Then
                            DispJoken2(True)
                        End If
                        If objFocusCtrl.Enabled Then objFocusCtrl.Focus()
                    End If
                    objFocusCtrl = Nothing
                Catch ex As Exception
                End Try
                ' The message is shown after the form is re-enabled and focus is moved.
                If sErrMsg <> "" Then MessageBox.Show(sErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Selects every cell of every row, or clears the selection. After a load in multi-select mode
    ''' it is called with True, so all rows start selected.
    ''' </summary>
    Private Sub SelectRowsAllOrNone(ByVal PI_Select As Boolean)
        Dim sErrMsg As String = ""
        Try
            With spd1_Main
                If PI_Select Then
                    .Models.Selection.ClearSelection()
                    If .RowCount > 0 Then
                        ' AddSelection takes start row, start column, row count and column count,
                        ' so this range covers the whole sheet; it is skipped on an empty grid.
                        .Models.Selection.AddSelection(0, 0, .RowCount, .ColumnCount)
                    End If
                Else
                    .Models.Selection.ClearSelection()
                End If
            End With
        Catch ex As Exception
            Dim objStackTrace As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace()
            Dim objStackFrame As System.Diagnostics.StackFrame = objStackTrace.GetFrame(0)

            sErrMsg = ex.Message & vbCrLf & vbCrLf & objStackFrame.GetMethod().ReflectedType.ToString & _
                                vbCrLf & objStackFrame.GetMethod().Name
        Finally
            If sErrMsg <> "" Then MessageBox.Show(sErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the picked grid rows from m_ds into m_SansyoInfo.SelLst and closes the form if
    ''' anything was picked. Grid row i matches Rows(i), because the completion handler fills the
    ''' grid in table order.
    ''' </summary>
    Private Sub SelectData()

        Dim sErrMsg As String = ""
        Dim typFK03UriOut As New gtypFK03Uri

        Try
            ' The list is cleared first so it holds only this call's picks.
            m_SansyoInfo.SelLst.Clear()

            Dim selection As CellRange()
            Dim selIdx As Integer
            Dim oneRange As FarPoint.Win.Spread.Model.CellRange
            Dim rowIdx As Integer
            Dim dr As DataRow

            If m_InitialCond.CanMultiSelect Then
                'チェックボックスモード

                If m_ds Is Nothing _
                OrElse m_ds.Tables.Count = 0 _
                OrElse m_ds.Tables(0).Rows.Count = 0 _
                OrElse spd1_Main.SelectionCount = 0 Then Exit Try

                selection = spd1_Main.GetSelections()

                ' Each selection range is walked row by row. For example, a range with Row 3 and
                ' RowCount 2 adds table rows 3 and 4.
                For selIdx = 0 To selection.Length - 1
                    oneRange = selection(selIdx)

                    For rowIdx = oneRange.Row To oneRange.Row + oneRange.RowCount - 1
                        dr = m_ds.Tables(0).Rows(rowIdx)
                        SetToStruct(dr, typFK03UriOut)
                        m_SansyoInfo.SelLst.Add(typFK03UriOut)
                    Next rowIdx
                Next
            Else
                'ラジオボタンモード
                If m_ds Is Nothing _
                OrElse m_ds.Tables.Count = 0 _
                OrElse m_ds.Tables(0).Rows.Count = 0 _
                OrElse spd1_Main.ActiveRowIndex < 0 Then Exit Try

                ' In single-select mode only the active row is taken.
                dr = m_ds.Tables(0).Rows(spd1_Main.ActiveRowIndex)
                SetToStruct(dr, typFK03UriOut)
                m_SansyoInfo.SelLst.Add(typFK03UriOut)
            End If

            ' The form closes only when at least one row was collected; otherwise it stays open
            ' with no message.
            If m_SansyoInfo.SelLst.Count > 0 Then
                m_SansyoInfo.IsSelected = True
                Me.Close()
            End If

        Catch ex As Exception
            Dim objStackTrace As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace()
            Dim objStackFrame As System.Diagnostics.StackFrame = objStackTrace.GetFrame(0)

            sErrMsg = ex.Message & vbCrLf & vbCrLf & objStackFrame.GetMethod().ReflectedType.ToString & _
                                vbCrLf & objStackFrame.GetMethod().Name
        Finally
            If sErrMsg <> "" Then MessageBox.Show(sErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the separate sales-reference program for the active row's DATA_NO. It holds a program
    ''' lock (FK01_FncEntry_PGID) around the launch and leaves the form disabled while bgwKick waits
    ''' for the program.
    ''' </summary>
    Private Sub DenpyoHyouji()

        Dim sErrMsg As String = ""
        Dim nRet As Integer
        Dim sDtlNo As String = ""
        Dim sBat As String = ""
        Dim sOption As String = ""
        Dim sDispPgId As String = ""
        Dim sDispPgName As String = ""
        Dim bPGID_Locked As Boolean = False
        Dim bStartURIDSP As Boolean = False
        Dim bAllDone As Boolean = False
        Dim nPrntHandle As IntPtr

        Try
            Me.Enabled = False
            If m_ds Is Nothing _
            OrElse m_ds.Tables.Count = 0 _
            OrElse m_ds.Tables(0).Rows.Count = 0 _
            OrElse spd1_Main.ActiveRowIndex < 0 Then Exit Try

            ' DATA_NO of the active row becomes the last argument passed to the program.
            sDtlNo = CStr(m_ds.Tables(0).Rows(spd1_Main.ActiveRowIndex).Item("DATA_NO"))

            Com05_PathBuild(gstrExeDirNm, C_URIDSP_EXENAME, sBat) '売上参照のパス

            '（ 会社CD・入力担当者CD・端末名・端末名称・区分(0)・データNO ）
            sOption &= gstrKaiCd & " " & gstrInpMan & " " & gstrTanmatu & " " & gstrTanmatuName & " " & 0 & " " & sDtlNo

            '表示する(している)PGが許可されていなければエラー
            If CheckHyojiPG(C_URIDSP_PGID, "売上参照", "詳細表示", sErrMsg) <> 0 Then Exit Try
            '売上参照の（非表示の場合では開く・表示されていれば最上位に移動）
            nPrntHandle = Me.Handle
            ' A negative return is failure and leaves its text in sErrMsg.
            If FK01_FncToTopGamen(nPrntHandle, sErrMsg) < 0 Then Exit Try
            '売上参照のPGの排他制御をする
            nRet = FK01_FncEntry_PGID(C_URIDSP_PGID, sDispPgId, sDispPgName, sErrMsg, False)
            ' A positive return means the program is already running on another terminal, and the
            ' message is built here; a negative return keeps the text set by the call.
            If nRet <> 0 Then
                If nRet > 0 Then
                    sErrMsg = "他の端末で 『" & sDispPgName & "』 が起動されているため、" & vbNewLine & _
                    "この端末で 『売上参照』 を起動することはできません。"
                End If
                Exit Try
            End If
            ' From here on the lock is held; Finally releases it only if the process never
            ' started.
            bPGID_Locked = True

            ' A Nothing return from Process.Start is treated as a failed launch.
            If Process.Start(sBat, sOption) Is Nothing Then
                sErrMsg = "『売上参照』の起動に失敗しました。"
                Exit Try
            End If
            bStartURIDSP = True

            ' bgwKick polls for the launched program; its completion handler re-enables the form.
            bgwKick.RunWorkerAsync()

            bAllDone = True

        Catch ex As Exception
            Dim objStackTrace As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace()
            Dim objStackFrame As System.Diagnostics.StackFrame = objStackTrace.GetFrame(0)

            sErrMsg = ex.Message & vbCrLf & vbCrLf & objStackFrame.GetMethod().ReflectedType.ToString & _
                                vbCrLf & objStackFrame.GetMethod().Name
        Finally
            ' The failure path brings this form back, re-enables it and shows the error. It then
            ' releases the lock if it was taken but the program never started, and any release
            ' error is shown as a separate message.
            If Not bAllDone Then
                nPrntHandle = Me.Handle
                ' A separate variable keeps this call's error text from overwriting the original
                ' message in sErrMsg.
                Dim junk As String = ""
                FK01_FncToTopGamen(nPrntHandle, junk)
                Me.Enabled = True
                If sErrMsg <> "" Then MessageBox.Show(sErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If bPGID_Locked AndAlso Not bStartURIDSP Then
                    nRet = FK01_FncClear_PGID(C_URIDSP_PGID, sErrMsg)
                    If nRet <> 0 Then
                        MessageBox.Show(sErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            End If
        End Try
    End Sub

#Region "BackgroundWorker関係"

    ''' <summary>
    ''' Runs on the worker thread, so it touches no controls; its outcome travels through e.Result
    ''' and m_sBgErrMsg.
    ''' </summary>
    Private Sub bgwKnsk_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SearchWorker.DoWork

        Try
            e.Result = Com01Def.Com01Err.Err
            m_sBgErrMsg = ""

            ' Fills m_ds from m_sSql using the parameter list FK03Uri.m_SqlParamsFk03Uri.
            Select Case gcnnMain.ExecuteAdapter(m_sSql, m_ds, "", FK03Uri.m_SqlParamsFk03Uri)
                Case Com01Def.Com01Err.Ok
                    e.Result = Com01Def.Com01Err.Ok
                ' Inv is passed through as-is; the completion handler treats only Err as failure,
                ' so Inv still goes on to display m_ds.
                Case Com01Def.Com01Err.Inv
                    e.Result = Com01Def.Com01Err.Inv
                Case Else
                    ' Any other code leaves e.Result at Err and supplies a message.
                    m_sBgErrMsg = "データの読み込みに失敗しました。"
            End Select


        Catch ex As Exception
            Dim objStackTrace As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace()
            Dim objStackFrame As System.Diagnostics.StackFrame = objStackTrace.GetFrame(0)

            m_sBgErrMsg = ex.Message & vbCrLf & vbCrLf & objStackFrame.GetMethod().ReflectedType.ToString & _
                                vbCrLf & objStackFrame.GetMethod().Name
        End Try
    End Sub

    ''' <summary>
    ''' Left empty; the search worker reports no progress.
    ''' </summary>
    Private Sub bgwKnsk_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles SearchWorker.ProgressChanged

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the fetch. It copies m_ds into the grid, picks the initial
    ''' selection and always re-enables the form.
    ''' </summary>
    Private Sub bgwKnsk_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SearchWorker.RunWorkerCompleted
        Dim sErrMsg As String = ""
        Dim bDataFetchOK As Boolean = False
        Try
            ' Only Err aborts; an empty m_sBgErrMsg falls back to a generic message.
            If CInt(e.Result) = Com01Def.Com01Err.Err Then
                If m_sBgErrMsg <> "" Then
                    sErrMsg = m_sBgErrMsg
                Else
                    sErrMsg = "バックグラウンド処理でエラーが発生しました。"
                End If
                Exit Try
            End If

            Dim row As Integer
            Dim dr As DataRow

            spd1_Main.RowCount = 0
            ' Caps the displayed rows at gunyDEN_SEARCH_TOP, where 0 means no cap. For example,
            ' with a cap of 1000 and 1500 fetched rows, 1000 are shown while m_ds keeps all 1500.
            If gunyDEN_SEARCH_TOP <> 0 AndAlso m_ds.Tables(0).Rows.Count > gunyDEN_SEARCH_TOP Then
                spd1_Main.RowCount = gunyDEN_SEARCH_TOP
            Else
                spd1_Main.RowCount = m_ds.Tables(0).Rows.Count
            End If

            For row = 0 To spd1_Main.RowCount - 1
                dr = m_ds.Tables(0).Rows(row)
                With spd1_Main
                    ' Any LOG_FL other than 0 is marked. KEIJO_FL, in contrast, is marked only
                    ' when it equals 1.
                    If CInt(dr("LOG_FL")) = 0 Then
                        .Cells(row, colIdx_FK03Uri.LOG_FL).Value = ""
                    Else
                        .Cells(row, colIdx_FK03Uri.LOG_FL).Value = "■"
                    End If
                    ' A DBNull in a column makes CInt, CStr or CDec throw, which aborts the whole
                    ' load through the Catch.
                    .Cells(row, colIdx_FK03Uri.DEN_NO).Value = CInt(dr("DEN_NO"))
                    .Cells(row, colIdx_FK03Uri.DEN_YMD).Value = Com06.Com06_DayFmt(CStr(dr("DEN_YMD")))
                    If CInt(dr("KEIJO_FL")) = 1 Then
                        .Cells(row, colIdx_FK03Uri.KEIJO_FL).Value = "■"
                    Else
                        .Cells(row, colIdx_FK03Uri.KEIJO_FL).Value = ""
                    End If
                    .Cells(row, colIdx_FK03Uri.JYU_NO).Value = CStr(dr("JYU_NO"))
                    .Cells(row, colIdx_FK03Uri.KYK_NO).Value = CStr(dr("KYK_NO"))
                    .Cells(row, colIdx_FK03Uri.KENMEI).Value = CStr(dr("KENMEI"))
                    .Cells(row, colIdx_FK03Uri.TOKSK_CD).Value = CStr(dr("TOKSK_CD"))
                    .Cells(row, colIdx_FK03Uri.TOKSK_NM1).Value = CStr(dr("TOKSK_NM1"))
                    .Cells(row, colIdx_FK03Uri.NOUNYU_NM1).Value = CStr(dr("NOUNYU_NM1"))

                    .Cells(row, colIdx_FK03Uri.BUSYO_NM).Value = CStr(dr("BUSYO_NM"))
                    .Cells(row, colIdx_FK03Uri.GOTANTOU).Value = CStr(dr("GOTANTOU"))

                    .Cells(row, colIdx_FK03Uri.TAN_RM).Value = CStr(dr("TAN_RM"))

                    .Cells(row, colIdx_FK03Uri.TEKI_NM1).Value = CStr(dr("TEKI_NM1"))

                    ' SIME_YMD passes through Com06_99toDD before the usual date formatting.
                    .Cells(row, colIdx_FK03Uri.SIME_YMD).Value = Com06.Com06_DayFmt(Com06.Com06_99toDD(CStr(dr("SIME_YMD"))))

                    .Cells(row, colIdx_FK03Uri.LINE_CNT).Value = CInt(dr("LINE_CNT"))
                    .Cells(row, colIdx_FK03Uri.TOTAL_KIN).Value = CDec(dr("TOTAL_KIN"))

                    '入力者
                    '入力日付
                    .Cells(row, colIdx_FK03Uri.INPMAN_RM).Value = CStr(dr("INPMAN_RM"))
                    .Cells(row, colIdx_FK03Uri.CHG_YMD).Value = CStr(dr("CHG_YMD"))

                End With
            Next row

            With spd1_Main
                If .RowCount > 0 Then
                    If m_InitialCond.CanMultiSelect Then
                        SelectRowsAllOrNone(True)
                    Else
                        ' The previous row index is kept only on a refresh with a valid stored
                        ' index; otherwise selection starts at row 0.
                        If Not (m_RefreshOnly_On_Knsk AndAlso m_nSelectRowIdx >= 0) Then
                            m_nSelectRowIdx = 0
                        End If

                        .SetActiveCell(m_nSelectRowIdx, 0)
                        'ShowActiveCell作用でフォーカス奪われる（列に）
                        spd1.ShowActiveCell(VerticalPosition.Nearest, HorizontalPosition.Nearest)
                        ' The active cell is set again after ShowActiveCell scrolls it into view.
                        .SetActiveCell(m_nSelectRowIdx, 0)
                    End If
                End If
            End With

            'Me側
            btnSelect.Enabled = spd1_Main.RowCount > 0
            bDataFetchOK = True

        Catch ex As Exception
            Dim objStackTrace As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace()
            Dim objStackFrame As System.Diagnostics.StackFrame = objStackTrace.GetFrame(0)

            sErrMsg = ex.Message & vbCrLf & vbCrLf & objStackFrame.GetMethod().ReflectedType.ToString & _
                                vbCrLf & objStackFrame.GetMethod().Name
        Finally
            Try
                ' On failure the grid, data and SQL are cleared, as in SearchData's failure path.
                If Not bDataFetchOK Then
                    spd1_Main.RowCount = 0
                    m_ds = Nothing
                    m_sSql = ""
                    btnSelect.Enabled = False
                End If
            Catch ex As Exception

            End Try
            ' The form is re-enabled here, since SearchData left it disabled once the worker had
            ' started.
            Me.Enabled = True
            Me.Show()
            Try
                If spd1_Main.RowCount > 0 Then
                    spd1.Focus()
                Else
                    ' With no rows, focus moves to the control after pnlJoken1 in tab order.
                    Me.SelectNextControl(pnlJoken1, True, True, True, True)
                    Me.ActiveControl.Focus()
                End If
            Catch ex As Exception
            End Try

            If sErrMsg <> "" Then MessageBox.Show(sErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Checks every 100 ms whether the launched program has registered, via ReadPgHandle. A 0
    ''' return ends the wait successfully. 15 is retried until nSleptCnt passes 500 (501 waits,
    ''' about 50 seconds of sleep), after which the loop still ends with result 0. Any other return
    ''' exits with -255 and ReadPgHandle's message.
    ''' </summary>
    Private Sub bgwKick_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwKick.DoWork
        Try
            Dim nDrt As Integer

            e.Result = -255
            m_sBgErrMsg = ""

            Dim nSleptCnt As Integer = 0

            Do
                Sleep(100)
                nDrt = ReadPgHandle(C_URIDSP_PGID, m_sBgErrMsg)
                Select Case nDrt
                    Case 0
                        Exit Do
                    Case 15
                        nSleptCnt += 1
                        If nSleptCnt <= 500 Then
                            Continue Do
                        End If
                        Exit Do
                    Case Else
                        ' Exit Sub skips the success assignment, so e.Result stays -255.
                        Exit Sub
                End Select
            Loop


            e.Result = 0

        Catch ex As Exception
            Dim objStackTrace As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace()
            Dim objStackFrame As System.Diagnostics.StackFrame = objStackTrace.GetFrame(0)

            m_sBgErrMsg = ex.Message & vbCrLf & vbCrLf & objStackFrame.GetMethod().ReflectedType.ToString & _
                                vbCrLf & objStackFrame.GetMethod().Name
        End Try

    End Sub

    Private Sub bgwKick_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwKick.ProgressChanged

    End Sub
    ''' <summary>
    ''' Re-enables the form that DenpyoHyouji left disabled, and shows an error only when the wait
    ''' did not end with 0.
    ''' </summary>
    Private Sub bgwKick_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwKick.RunWorkerCompleted
        Dim sErrMsg As String = ""

        Try
            If CInt(e.Result) <> 0 Then
                If m_sBgErrMsg <> "" Then
                    sErrMsg = m_sBgErrMsg
                Else
                    sErrMsg = "バックグラウンド処理でエラーが発生しました。"
                End If
            End If


        Catch ex As Exception
            Dim objStackTrace As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace()
            Dim objStackFrame As System.Diagnostics.StackFrame = objStackTrace.GetFrame(0)

            sErrMsg = ex.Message & vbCrLf & vbCrLf & objStackFrame.GetMethod().ReflectedType.ToString & _
                                vbCrLf & objStackFrame.GetMethod().Name
        Finally
            Me.Enabled = True
            If sErrMsg <> "" Then MessageBox.Show(sErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region
End Class
