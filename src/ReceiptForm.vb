'------------------------------------------------------------------------------------------------
' 領収書：メイン画面（伝票の検索・一覧）
'------------------------------------------------------------------------------------------------
Public Class ReceiptForm

    ''' <summary>
    ''' Handed to DenpyoQuery.GetData_Denpyo on every search, while ShowList draws the list from
    ''' m_dtDenpyo rather than from this field.
    ''' </summary>
    Private m_ds As New DataSet                 '検索結果

    '----------------------------------------------------------------------------
    '　機能：コンストラクタ
    '----------------------------------------------------------------------------
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' One message carries both exceptions and input errors, and the Finally block shows it
        ' only when it is not empty, so a run without problems shows nothing.
        Dim ErrMsg As String = ""
        Try
            'ショートカットキー設定
            CtlDef.SetShortcuts(Me, Me.GcShortcut1, Nothing, True)
            '検索条件の初期化
            MDL_DL13_Main.m_Joken.Initialize()

            Me.ActiveControl = Me.txtTokskCd
        Catch ex As Exception
            ' Frame 0 of a new StackTrace is the method running this line, so the message names
            ' this class and constructor rather than the method where the exception was thrown.
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetMethod().ReflectedType.ToString() & vbCrLf & st.GetMethod().Name
        Finally
            If ErrMsg <> "" Then
                MessageBox.Show(ErrMsg, C_MSGBOX_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Abort marks a form that failed to start, and a caller can test DialogResult
                ' before showing it, as btnDetail_Click does for its dialog.
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            End If
        End Try
    End Sub

    '----------------------------------------------------------------------------
    '　機能：フォームKeyDownイベント（F1:検索 F8:詳細設定 F12:閉じる）
    '----------------------------------------------------------------------------
    Private Sub ReceiptForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' No shortcut runs while the active control's drop-down list is open or while the form is
        ' disabled; the key is then left unhandled for normal processing.
        If CtlDef.GetCustomControlIsDroppedDown(Me.ActiveControl) = True Or Me.Enabled = False Then Exit Sub

        Select Case e.KeyCode
            Case Keys.F1
                ' Handled is set before the action runs, so the key is not also processed by the
                ' active control.
                e.Handled = True
                ' The click handlers read neither sender nor e, so passing Nothing for both is
                ' enough.
                Call btnSearch_Click(Nothing, Nothing)
            Case Keys.F8
                e.Handled = True
                Call btnDetail_Click(Nothing, Nothing)
            Case Keys.F12
                e.Handled = True
                Call btnClose_Click(Nothing, Nothing)
        End Select
    End Sub

    '----------------------------------------------------------------------------
    '　機能：検索ボタン押下処理
    '----------------------------------------------------------------------------
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim ErrMsg As String = ""

        Try
            ' At least one of chkUri and chkNyk must be checked, otherwise Exit Try jumps to
            ' Finally, which shows this message, and the previous list stays as it was.
            If Not chkUri.Checked And Not chkNyk.Checked Then
                ErrMsg = "売上・入金のどちらかを選択してください"
                Exit Try
            End If
            ' GetData_Denpyo receives no conditions as arguments, so the screen's values must be
            ' in MDL_DL13_Main.m_Joken before it runs.
            Me.SetJoken()

            ' The FRM_COM09_001 window stays up during the query, and Finally closes and clears it
            ' on every path, exceptions included, before any message box appears.
            m_frmSyori = New FRM_COM09_001
            m_frmSyori.ShowSyori(Me)

            ' A negative result ends the search and leaves the list untouched, and whatever ErrMsg
            ' holds at that point is shown by Finally.
            If DenpyoQuery.GetData_Denpyo(m_ds, ErrMsg) < 0 Then Exit Try

            Me.ShowList()
        Catch ex As Exception
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            ErrMsg = ex.Message & vbCrLf & vbCrLf & st.GetMethod().ReflectedType.ToString() & vbCrLf & st.GetMethod().Name
        Finally
            If m_frmSyori IsNot Nothing Then
                m_frmSyori.Close()
                m_frmSyori = Nothing
            End If
            If ErrMsg <> "" Then
                MessageBox.Show(ErrMsg, C_MSGBOX_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Try
    End Sub

    '----------------------------------------------------------------------------
    '　機能：詳細設定ボタン押下処理
    '----------------------------------------------------------------------------
    Private Sub btnDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        ' FRM_DL13_002 is shown only if its construction did not set Abort, and Using disposes it
        ' in both cases.
        Using frm As New FRM_DL13_002
            If frm.DialogResult <> Windows.Forms.DialogResult.Abort Then
                frm.ShowDialog(Me)
            End If
        End Using
    End Sub

    '----------------------------------------------------------------------------
    '　機能：閉じるボタン押下処理
    '----------------------------------------------------------------------------
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    '----------------------------------------------------------------------------
    '　機能：画面の条件を m_Joken にセット（日付は yyyyMMdd）
    '----------------------------------------------------------------------------
    Private Sub SetJoken()
        ' Texts are trimmed so that leading or trailing spaces do not become part of a condition,
        ' and the two check boxes are copied as flags alongside their own date and number ranges.
        With MDL_DL13_Main.m_Joken
            .TokskCd = Me.txtTokskCd.Text.Trim
            .TokskNm_Like = Me.txtTokskNm.Text.Trim
            .UriGetCheck = Me.chkUri.Checked
            .UriDenYmdFr = Ymd(Me.txtUriYmdFr)
            .UriDenYmdTo = Ymd(Me.txtUriYmdTo)
            .UriDenNoFr = Me.txtUriDenNoFr.Text.Trim
            .UriDenNoTo = Me.txtUriDenNoTo.Text.Trim
            .NykGetCheck = Me.chkNyk.Checked
            .NykDenYmdFr = Ymd(Me.txtNykYmdFr)
            .NykDenYmdTo = Ymd(Me.txtNykYmdTo)
            .NykDenNoFr = Me.txtNykDenNoFr.Text.Trim
            .NykDenNoTo = Me.txtNykDenNoTo.Text.Trim
        End With
    End Sub

    ''' <summary>
    ''' An empty date box gives an empty string; otherwise the result is eight digits, year, month
    ''' and day, each zero-padded, and the invariant culture keeps the Gregorian calendar and ASCII
    ''' digits whatever the user's culture is.
    ''' </summary>
    Private Function Ymd(ByVal PI_Date As Ctl_GcColorDate) As String
        If PI_Date.Value Is Nothing Then Return ""
        Return PI_Date.Value.Value.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
    End Function

    '----------------------------------------------------------------------------
    '　機能：m_dtDenpyo を一覧に表示
    '----------------------------------------------------------------------------
    Private Sub ShowList()
        With Me.spdList_Sheet1
            ' RowCount is set first so that every row of the result has a place and any rows left
            ' over from a longer earlier result are removed; an empty result empties the list.
            .RowCount = m_dtDenpyo.Rows.Count
            For i As Integer = 0 To m_dtDenpyo.Rows.Count - 1
                Dim dr As DataRow = m_dtDenpyo.Rows(i)
                ' Cell columns 0 to 10 are filled in a fixed order that the sheet's column layout
                ' must follow; DEN_YMD is the only field reformatted, as a string, through
                ' Com06.Com06_DayFmt.
                .Cells(i, 0).Value = dr("SYURUI")
                .Cells(i, 1).Value = Com06.Com06_DayFmt(CStr(dr("DEN_YMD")))
                .Cells(i, 2).Value = dr("DEN_NO")
                .Cells(i, 3).Value = dr("TOKSK_CD")
                .Cells(i, 4).Value = dr("TOKSK_NM1")
                .Cells(i, 5).Value = dr("TEKI_NM1")
                .Cells(i, 6).Value = dr("KIN")
                .Cells(i, 7).Value = dr("IKKATUZEI")
                .Cells(i, 8).Value = dr("MEISAI_CNT")
                .Cells(i, 9).Value = dr("TAN_RM")
                .Cells(i, 10).Value = dr("INPMAN_RM")
            Next
        End With
    End Sub

End Class
