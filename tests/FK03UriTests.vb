' The sales-slip search dialog FRM_FK03_URI, opened with an owner window as the example does.
Public Class FK03UriTests

    ''' <summary>
    ''' A code of its own; Login clears its rows before each test.
    ''' </summary>
    Private Const C_KAISYA As String = "T05"

    ''' <summary>
    ''' The invariant culture keeps the yyyyMMdd text in Western digits and the Gregorian calendar
    ''' whatever the machine culture, matching the eight-character DEN_YMD values the slips store.
    ''' </summary>
    Private ReadOnly m_Today As String = Date.Today.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture)

    ''' <summary>
    ''' Inserts one D11_URI_HD header and one D12_URI_BD line per group of four values in lines, so
    ''' lines must hold whole groups of four.
    ''' </summary>
    Private Sub Slip(ByVal dataNo As Integer, ByVal denNo As Integer, ByVal ymd As String, ByVal tokskCd As String, ByVal tokskNm As String,
                     ByVal keijo As Integer, ByVal approval As Integer, ByVal chg As Date, ByVal ParamArray lines() As Object)
        ' KENMEI is 件名 followed by the slip number, which the grid check expects in column 6; J1
        ' and S1 match the masters that Data inserts.
        Exec("INSERT INTO D11_URI_HD (KAISYA_CD, DATA_NO, DEN_NO, DEN_YMD, JIGYOU_CD, TAN_CD, TOKSK_CD, TOKSK_NM1, KENMEI, INPMAN, KEIJO_FL, APPROVAL_FL, SIME_YMD, CHG_YMD) " &
             "VALUES (?, ?, ?, ?, 'J1', 'S1', ?, ?, ?, ?, ?, ?, '20260299', ?)",
             C_KAISYA, dataNo, denNo, ymd, tokskCd, tokskNm, "件名" & denNo, C_INPMAN, keijo, approval, chg)
        ' lines: amount, product name, order number, mark
        For i As Integer = 0 To lines.Length - 1 Step 4
            Exec("INSERT INTO D12_URI_BD (KAISYA_CD, DATA_NO, LINE_NO, KIN, HIN_NM1, JYU_NO, CHECK_MK) VALUES (?, ?, ?, ?, ?, ?, ?)",
                 C_KAISYA, dataNo, i \ 4 + 1, CDec(lines(i)), CStr(lines(i + 1)), CStr(lines(i + 2)), CInt(lines(i + 3)))
        Next
    End Sub

    ''' <summary>
    ''' searchTop goes into DEN_SEARCH_TOP; only the query test sets it, to 2, for its topN case.
    ''' </summary>
    Private Sub Data(Optional ByVal searchTop As Integer = 0)
        ' Logs in with program id FK03 instead of DL13; Relogin later repeats the same arguments.
        Login(C_KAISYA, "FK03")
        ' 定期売上あり, 承認伝票を使う, 開いたら検索, 事業所はログインの事業所
        Exec("INSERT INTO M01_UNYO (KAISYA_CD, TEIKI_URI_OPTION, URI_APPROVAL_DENPYO, DENPYO_KENSAKU_INIT_ON, KNSK_INIT_JIGYOU, DEN_SEARCH_TOP) VALUES (?, 1, 1, 1, 1, ?)",
             C_KAISYA, searchTop)
        ' J1 is the office of S1 and of the input user, and its name 本社 is what the dialog is
        ' expected to preselect.
        Exec("INSERT INTO M21_JIGYOU (KAISYA_CD, JIGYOU_CD, JIGYOU_RM) VALUES (?, 'J1', '本社'), (?, 'J2', '大阪')", C_KAISYA, C_KAISYA)
        Exec("INSERT INTO M29_TANTO (KAISYA_CD, TAN_CD, TAN_RM, JIGYOU_CD) VALUES (?, 'S1', '佐藤', 'J1'), (?, ?, '入力者', 'J1')", C_KAISYA, C_KAISYA, C_INPMAN)
        ' The first login ran before M01_UNYO and the masters existed, so logging in again lets
        ' initialization see the options and masters just inserted.
        Relogin()
        ' All slips share one timestamp so their CHG_YMD order is fixed: 102 newest (-1h), then
        ' 103 (-2h), then 101 (-3h).
        Dim now As Date = Date.Now
        ' Slip 101 has two lines, 1000 + 2500 = 3500, only the first marked; it is booked and
        ' approved. The % in its customer name checks that name searches treat % as a literal.
        Slip(1, 101, m_Today, "C1", "山田%商事", 1, FK03Uri.C_APPROVAL_APPROVEEND, now.AddHours(-3), 1000, "ねじ", "7", 1, 2500, "ボルト", "10", 0)
        ' Slip 102 has one unmarked line of 300, is not booked and only has approval requested.
        Slip(2, 102, m_Today, "C2", "鈴木工業", 0, FK03Uri.C_APPROVAL_REQUEST, now.AddHours(-1), 300, "ナット", "55", 0)
        ' Slip 103 is dated six months back, before the dialog's default start date, so the first
        ' search leaves it out.
        Slip(3, 103, Date.Today.AddMonths(-6).ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture), "C1", "山田商事", 1, FK03Uri.C_APPROVAL_APPROVEEND, now.AddHours(-2), 50, "ねじ", "", 0)
        ' Slip 104 exists only in D11_URI_HD_LOG, so it is expected only when log data is
        ' included, shown as 104L by Read.
        Exec("INSERT INTO D11_URI_HD_LOG (KAISYA_CD, DATA_NO, DEN_NO, DEN_YMD, TOKSK_CD, TOKSK_NM1, INPMAN, APPROVAL_FL) VALUES (?, 4, 104, ?, 'C1', '山田商事', ?, 16)",
             C_KAISYA, m_Today, C_INPMAN)
    End Sub

    ''' <summary>
    ''' Log rows excluded, all four approval states on, booked and unbooked slips both; multi
    ''' switches between single and multiple selection.
    ''' </summary>
    Private Function Cond(ByVal multi As Boolean) As FK03Uri.gtypFK03UriInitialCond
        Return New FK03Uri.gtypFK03UriInitialCond With {
            .Default_LogData = FK03Uri.genmFK03UriInitialCond_LogData.Declude,
            .Default_ApprovalState = FK03Uri.C_APPROVAL_SAVE Or FK03Uri.C_APPROVAL_REQUEST Or FK03Uri.C_APPROVAL_BACK Or FK03Uri.C_APPROVAL_APPROVEEND,
            .Default_KeijoFl = FK03Uri.genmFK03InitialCond_KeijoFl.All,
            .MultiSelect = multi,
            .UseDenpyoHyouji = True}
    End Function

    ''' <summary>
    ''' Column 1 of each grid row holds the slip number; returns them in grid order.
    ''' </summary>
    Private Function Listed(ByVal f As FRM_FK03_URI) As Integer()
        Return Enumerable.Range(0, f.spd1_Main.RowCount).Select(Function(r) CInt(f.spd1_Main.Cells(r, 1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub Dialog_SearchesOnOpen_HandsTheChosenSlipToTheCaller_AndReRunsTheSearchWhenShownAgain()
        Data()
        ' The owner fixes the screen whose working area the dialog's right edge is checked
        ' against.
        Using owner As New Form With {.Name = "Owner05"}
            owner.Show()
            Using f As New FRM_FK03_URI(Cond(False))
                ' An Abort result right after construction is what the test treats as a failed
                ' start.
                Assert.NotEqual(DialogResult.Abort, f.DialogResult)
                ' IsSelected is shared state that outlives any form, so it is reset first to make
                ' the later True mean something.
                FK03Uri.m_SansyoInfo.IsSelected = False
                OnShown(Of FRM_FK03_URI)(
                    Sub(d)
                        ' The search starts on opening and runs in the background; WaitIdle
                        ' returns once the form is enabled again, before the grid is read.
                        WaitIdle(d)
                        ' Opened at the top right, from the first of the month three months back, the
                        ' login office chosen; listed newest change first: 102, 101 (103 is older than the start date).
                        Assert.Equal(Screen.FromControl(owner).WorkingArea.Right, d.Right)
                        ' First of the current month, three months back: on the 20th, AddDays(1 -
                        ' 20) gives the 1st, then AddMonths(-3) steps back three months.
                        Assert.Equal(Date.Today.AddDays(1 - Date.Today.Day).AddMonths(-3).ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture), d.txtDenYmd_Fr.Text)
                        Assert.Equal("本社", d.cboJigyou.SelectedItem.Text)
                        Assert.Equal(New Integer() {102, 101}, Listed(d))
                        ' Row 1 is slip 101: ■ in column 3 for its marked line, 7 as the order
                        ' number of its first line, 佐藤 from S1, 2 lines and the sum 3500, and 入力者
                        ' from the input user.
                        Assert.Equal(New Object() {"", 101, Com06.Com06_DayFmt(m_Today), "■", "7", "件名101", "C1", "山田%商事", "佐藤", "2026/02/28", 2, 3500D, "入力者"},
                                     {0, 1, 2, 3, 4, 6, 7, 8, 12, 14, 15, 16, 17}.Select(Function(c) d.spd1_Main.Cells(1, c).Value).ToArray())
                        ' The second row chosen with F5.
                        d.spd1_Main.SetActiveCell(1, 0)
                        ' btnSelect hands the active row over and hides the dialog, so ShowDialog
                        ' returns while the same instance can be shown again.
                        d.btnSelect.PerformClick()
                    End Sub)
                ' OnShown's timer ticks inside this modal loop.
                f.ShowDialog(owner)
                Rethrow()
                ' Handed over, the dialog hidden.
                Assert.True(FK03Uri.m_SansyoInfo.IsSelected)
                ' SelLst carries both DEN_NO and DATA_NO of each chosen slip.
                Assert.Equal(New Integer() {101}, FK03Uri.m_SansyoInfo.SelLst.Select(Function(s) s.DEN_NO).ToArray())
                Assert.Equal(1, FK03Uri.m_SansyoInfo.SelLst(0).DATA_NO)
                Assert.False(f.Visible)

                ' Shown again: the last search runs again (a changed slip now fits) and the row is kept.
                Exec("UPDATE D11_URI_HD SET DEN_YMD = ? WHERE KAISYA_CD = ? AND DATA_NO = 3", m_Today, C_KAISYA)
                ' Moving slip 103 to today puts it after the start date, so the rerun lists it
                ' between 102 and 101 by change time.
                Dim shownRows As Integer() = Nothing, active As Integer = -1
                OnShown(Of FRM_FK03_URI)(
                    Sub(d)
                        WaitIdle(d)
                        shownRows = Listed(d)
                        active = d.spd1_Main.ActiveRowIndex
                        d.btnCancel.PerformClick()
                    End Sub)
                f.ShowDialog(owner)
                Rethrow()
                ' Descending CHG_YMD: 102 (-1h), 103 (-2h), 101 (-3h).
                Assert.Equal(New Integer() {102, 103, 101}, shownRows)
                ' The active row index stays 1, although that row now holds 103 rather than 101.
                Assert.Equal(1, active)
                ' The flag is set only just before each Using ends and is reset right after it, so
                ' it stays False during every other step, including the clicks above that hid the
                ' dialog.
                FK03Uri.m_SansyoInfo.LetFormClose = True
            End Using
            FK03Uri.m_SansyoInfo.LetFormClose = False

            ' Several slips: every listed row is selected after a search, Alt+C clears them.
            Using f As New FRM_FK03_URI(Cond(True))
                ' Shown modeless, so the test drives the buttons directly without OnShown.
                f.Show(owner)
                WaitIdle(f)
                ' SelectionCount 0 proves the clear; btnAll then selects all three rows, which
                ' btnSelect hands over in grid order.
                f.btnNone.PerformClick()
                Assert.Equal(0, f.spd1_Main.SelectionCount)
                f.btnAll.PerformClick()
                f.btnSelect.PerformClick()
                ' 103 is included because its date was moved to today above.
                Assert.Equal(New Integer() {102, 103, 101}, FK03Uri.m_SansyoInfo.SelLst.Select(Function(s) s.DEN_NO).ToArray())
                FK03Uri.m_SansyoInfo.LetFormClose = True
            End Using
            FK03Uri.m_SansyoInfo.LetFormClose = False
        End Using
    End Sub

    <Fact>
    Public Sub Search_RefusesReversedRangesAndNoApprovalState_FocusingTheBox()
        Data()
        Using owner As New Form With {.Name = "Owner05"}
            owner.Show()
            Using f As New FRM_FK03_URI(Cond(False))
                f.Show(owner)
                WaitIdle(f)
                ' Each case holds the action that sets the bad input, the one message expected,
                ' and the control that should end up focused; Nothing as the control marks an
                ' input that must pass.
                Dim cases As New List(Of Tuple(Of Action, String, Control)) From {
                    Tuple.Create(Of Action, String, Control)(Sub()
                                                                 f.txtDenNo_Fr.Text = "20"
                                                                 f.txtDenNo_To.Text = "3"
                                                             End Sub, "伝票Noの範囲指定が不正です。", f.txtDenNo_To),
                    Tuple.Create(Of Action, String, Control)(Sub() f.txtDenYmd_To.Text = "2001/01/01", "売上日の範囲指定が不正です。", f.txtDenYmd_To),
                    Tuple.Create(Of Action, String, Control)(Sub()
                                                                 f.txtJyuNo_Fr.Text = "100"
                                                                 f.txtJyuNo_To.Text = "99"
                                                             End Sub, "明細受注Noの範囲指定が不正です。", f.txtJyuNo_To),
                    Tuple.Create(Of Action, String, Control)(Sub()
                                                                 f.txtKykNo_Fr.Text = "9"
                                                                 ' 9 to "10 " must pass: as text, 10 would sort
                                                                 ' before 9, so no message shows the values are
                                                                 ' compared as numbers despite the trailing space.
                                                                 f.txtKykNo_To.Text = "10 "
                                                             End Sub, "", Nothing),
                    Tuple.Create(Of Action, String, Control)(Sub()
                                                                 f.chkApproval_Save.Checked = False
                                                                 f.chkApproval_Request.Checked = False
                                                                 f.chkApproval_Back.Checked = False
                                                                 f.chkApproval_ApproveEnd.Checked = False
                                                             End Sub, "承認状況が全てOFFだと該当するデータはありません。", f.chkApproval_ApproveEnd),
                    Tuple.Create(Of Action, String, Control)(Sub()
                                                                 ' The amount boxes lie in the detail panel that
                                                                 ' btnSyousai opens.
                                                                 f.btnSyousai.PerformClick()
                                                                 f.txtDenpyoKin_Fr.Text = "1000"
                                                                 f.txtDenpyoKin_To.Text = "999"
                                                             End Sub, "伝票金額の範囲指定が不正です。", f.txtDenpyoKin_To)}
                For Each c In cases
                    ' btnJokenInit resets the conditions before each case, so only that case's
                    ' input is wrong.
                    f.btnJokenInit.PerformClick()
                    c.Item1.Invoke()
                    ' Armed before the click because a message box blocks it; stopped after
                    ' WaitIdle so it cannot swallow a box from the next case.
                    Dim boxes As List(Of String) = CloseMessageBoxes()
                    f.btnSearch.PerformClick()
                    WaitIdle(f)
                    StopClosingMessageBoxes()
                    If c.Item3 Is Nothing Then
                        Assert.Empty(boxes)
                        Continue For
                    End If
                    Assert.Equal(New String() {c.Item2}, boxes.ToArray())
                    ' A refused search must leave the grid empty.
                    Assert.Equal(0, f.spd1_Main.RowCount)
                    Assert.Same(c.Item3, f.ActiveControl)
                Next
                ' The amount box lies in the detail conditions: they were opened again to focus it.
                Assert.True(Field(Of Boolean)(f, "m_IsDispJoken2"))
                Assert.True(f.pnlJoken2.Visible)
                FK03Uri.m_SansyoInfo.LetFormClose = True
            End Using
            FK03Uri.m_SansyoInfo.LetFormClose = False
        End Using
    End Sub

    ''' <summary>The slips MakeSqlRead_FK03Uri reads for the conditions the action sets on FK03Uri.m_JokenFk03Uri.</summary>
    Private Function Read(ByVal setConditions As Action) As String()
        ' The condition object is shared, so it is reset before each call; all four approval
        ' states and both mark values are then switched on so that only setConditions narrows the
        ' result.
        With FK03Uri.m_JokenFk03Uri
            .Initialize()
            .APPROVAL_FL_Save = True
            .APPROVAL_FL_Request = True
            .APPROVAL_FL_Back = True
            .APPROVAL_FL_ApproveEnd = True
            .MARK_on = True
            .MARK_off = True
        End With
        setConditions()
        Dim sql As String = "", msg As String = ""
        ' The SQL comes back in sql, and its parameters are taken from m_SqlParamsFk03Uri on the
        ' next line; a return of 0 is required.
        Assert.Equal(0, FK03Uri.MakeSqlRead_FK03Uri(sql, msg))
        Dim ds As New DataSet
        Assert.True(FK01.gcnnMain.ExecuteAdapter(sql, ds, "T", FK03Uri.m_SqlParamsFk03Uri) >= 0, sql)
        ' Each row becomes its slip number, with L added when LOG_FL is 1, so log rows can be told
        ' apart in the expected arrays.
        Return ds.Tables("T").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("DEN_NO")) & If(CInt(r("LOG_FL")) = 1, "L", "")).ToArray()
    End Function

    <Fact>
    Public Sub Query_NarrowsByHeaderLinesFlagsAndLog_AndSorts()
        ' searchTop 2 is for the topN case at the end.
        Data(searchTop:=2)
        ' Header: a % in a name is no wildcard; dates.
        Assert.Equal(New String() {"101"}, Read(Sub() FK03Uri.m_JokenFk03Uri.TOKSK_NM_like = "%商"))
        ' From today leaves out 103, which is dated six months back.
        Assert.Equal(New String() {"101", "102"}, Read(Sub() FK03Uri.m_JokenFk03Uri.DEN_YMD_from = Com06.Com06_DayFmt(m_Today)))
        ' Lines: a slip qualifies when one line meets every line condition; order numbers compare as numbers.
        Assert.Equal(New String() {"101"}, Read(Sub()
                                                    ' Slip 101 has order numbers 7 and 10; as numbers 10
                                                    ' lies in 8 to 10, while as text both "7" and "10"
                                                    ' sort before "8" and 101 would be lost.
                                                    FK03Uri.m_JokenFk03Uri.JYU_NO_from = "8"
                                                    FK03Uri.m_JokenFk03Uri.JYU_NO_to = "10"
                                                End Sub))
        ' Both 101 and 103 have a ねじ line.
        Assert.Equal(New String() {"101", "103"}, Read(Sub() FK03Uri.m_JokenFk03Uri.HIN_NM1_like = "ね"))
        ' 103 has an unmarked ねじ line and a total of 50, so it fits; 101's ねじ line is marked and
        ' its total is 3500.
        Assert.Equal(New String() {"103"}, Read(Sub()
                                                    FK03Uri.m_JokenFk03Uri.HIN_NM1_like = "ね"
                                                    FK03Uri.m_JokenFk03Uri.MARK_on = False
                                                    FK03Uri.m_JokenFk03Uri.TOTAL_KIN_to = "100"
                                                End Sub))
        ' Flags: booked, approval state.
        Assert.Equal(New String() {"102"}, Read(Sub() FK03Uri.m_JokenFk03Uri.KEIJO_off = True))
        ' Only 102 is in the requested state; 101 and 103 are approved.
        Assert.Equal(New String() {"102"}, Read(Sub() FK03Uri.m_JokenFk03Uri.APPROVAL_FL_ApproveEnd = False))
        ' Deleted slips only when asked for, marked as log rows.
        Assert.Equal(New String() {"101", "102", "103", "104L"}, Read(Sub() FK03Uri.m_JokenFk03Uri.LogData_Include = True))
        ' Sort: by change time, descending; the top-N limit.
        Assert.Equal(New String() {"102", "103", "101"}, Read(Sub()
                                                                  FK03Uri.m_JokenFk03Uri.SortField = FK03Uri.genmFK03UriSort.CHG_YMD
                                                                  FK03Uri.m_JokenFk03Uri.SortAsc = False
                                                              End Sub))
        ' By DEN_YMD, 103 from six months back comes first, and the limit of 2 set in Data keeps
        ' only one slip dated today, 101.
        Assert.Equal(New String() {"103", "101"}, Read(Sub()
                                                           FK03Uri.m_JokenFk03Uri.SortField = FK03Uri.genmFK03UriSort.DEN_YMD
                                                           FK03Uri.m_JokenFk03Uri.topN = True
                                                       End Sub))
    End Sub

    <Fact>
    Public Sub Layout_IsSavedOnDispose_AndReadBack()
        Data()
        Using owner As New Form With {.Name = "Owner05"}
            owner.Show()
            Using f As New FRM_FK03_URI(Cond(False))
                f.Show(owner)
                WaitIdle(f)
                ' Bounds and a column width are changed here; disposing the form is expected to
                ' store them.
                f.Bounds = New Drawing.Rectangle(40, 30, 900, 600)
                f.spd1_Main.Columns(8).Width = 222
                FK03Uri.m_SansyoInfo.LetFormClose = True
            End Using
            FK03Uri.m_SansyoInfo.LetFormClose = False
            ' A new instance must read the stored layout back.
            Using f As New FRM_FK03_URI(Cond(False))
                f.Show(owner)
                WaitIdle(f)
                Assert.Equal(New Drawing.Rectangle(40, 30, 900, 600), f.Bounds)
                ' The width is a Single, so the expected value is 222.0F.
                Assert.Equal(222.0F, f.spd1_Main.Columns(8).Width)
                FK03Uri.m_SansyoInfo.LetFormClose = True
            End Using
            FK03Uri.m_SansyoInfo.LetFormClose = False
        End Using
    End Sub

End Class
