' Searching the slips for receipts in the main window.
Public Class SearchTests

    ''' <summary>
    ''' A code of its own; Login clears its rows before each test.
    ''' </summary>
    Private Const C_KAISYA As String = "T03"

    ''' <summary>
    ''' Inserts a header and one line per group of three values in lines (amount, HIN_CD, CHECK_MK);
    ''' IKKATUZEI is a tenth of the amount, so 1000 and 2000 give 100 and 200, shown summed as 300.
    ''' </summary>
    Private Sub Uri(ByVal dataNo As Integer, ByVal denNo As Integer, ByVal ymd As String, ByVal tokskCd As String, ByVal tokskNm As String,
                    ByVal ParamArray lines() As Object)
        Exec("INSERT INTO D11_URI_HD (KAISYA_CD, DATA_NO, DEN_NO, DEN_YMD, TOKSK_CD, TOKSK_NM1, TEKI_NM1, TAN_CD, INPMAN) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)",
             C_KAISYA, dataNo, denNo, ymd, tokskCd, tokskNm, "摘要" & denNo, "S1", C_INPMAN)
        For i As Integer = 0 To lines.Length - 1 Step 3
            Exec("INSERT INTO D12_URI_BD (KAISYA_CD, DATA_NO, LINE_NO, KIN, IKKATUZEI, HIN_CD, CHECK_MK) VALUES (?, ?, ?, ?, ?, ?, ?)",
                 C_KAISYA, dataNo, i \ 3 + 1, CDec(lines(i)), CDec(lines(i)) / 10, CStr(lines(i + 1)), CInt(lines(i + 2)))
        Next
    End Sub

    ''' <summary>
    ''' One D71_NYUKN_HD header with a single D72_NYUKN_BD line carrying the whole amount and zero
    ''' ZEI.
    ''' </summary>
    Private Sub Nyk(ByVal dataNo As Integer, ByVal denNo As Integer, ByVal ymd As String, ByVal tokskCd As String, ByVal kin As Decimal)
        Exec("INSERT INTO D71_NYUKN_HD (KAISYA_CD, DATA_NO, DEN_NO, DEN_YMD, TOKSK_CD, TAN_CD, INPMAN) VALUES (?, ?, ?, ?, ?, ?, ?)",
             C_KAISYA, dataNo, denNo, ymd, tokskCd, "S1", C_INPMAN)
        Exec("INSERT INTO D72_NYUKN_BD (KAISYA_CD, DATA_NO, LINE_NO, KIN, ZEI) VALUES (?, ?, 1, ?, 0)", C_KAISYA, dataNo, kin)
    End Sub

    Private Sub Data()
        Login(C_KAISYA)
        ' The doubled quote escapes it inside the SQL literal, storing O'Neil商事. C2 has GAIKOKU_FL
        ' 1, and its slip 102 is expected to stay out of the list.
        Exec("INSERT INTO M32_TOKSK (KAISYA_CD, TOKSK_CD, TOKSK_NM1, GAIKOKU_FL) VALUES (?, 'C1', 'O''Neil商事', 0), (?, 'C2', 'Overseas', 1)", C_KAISYA, C_KAISYA)
        Exec("INSERT INTO M29_TANTO (KAISYA_CD, TAN_CD, TAN_RM) VALUES (?, 'S1', '佐藤'), (?, ?, '入力者')", C_KAISYA, C_KAISYA, C_INPMAN)
        Uri(1, 101, "20260110", "C1", "O'Neil商事", 1000, "H1", 1, 2000, "H2", 0)
        Uri(2, 102, "20260115", "C2", "Overseas", 700, "H1", 0)
        Nyk(1, 201, "20260112", "C1", 500)
        ' m_Joken is shared module state that earlier tests may have changed, so it is reset here.
        MDL_DL13_Main.m_Joken.Initialize()
    End Sub

    <Fact>
    Public Sub Search_ListsSalesAndPaymentsNewestFirst_LeavingOutOverseasCustomers()
        Data()
        Using f As New ReceiptForm
            f.Show()
            f.txtUriYmdFr.Text = "2026/01/01"
            f.txtUriYmdTo.Text = "2026/01/31"
            f.btnSearch.PerformClick()
            ' The date typed with slashes is stored without them.
            Assert.Equal("20260101", MDL_DL13_Main.m_Joken.UriDenYmdFr)

            With f.spdList_Sheet1
                ' Two rows: payment 201 and sale 101, without C2's sale 102. The payment on the
                ' 12th comes before the sale on the 10th, newest first.
                Assert.Equal(2, .RowCount)
                Assert.Equal(New Object() {"入金", "2026/01/12", 201, "C1", "O'Neil商事", 500D, 1L, "佐藤", "入力者"},
                             {0, 1, 2, 3, 4, 6, 8, 9, 10}.Select(Function(c) .Cells(0, c).Value).ToArray())
                ' Sale 101: amount 1000 + 2000, tax 100 + 200, two lines.
                Assert.Equal(New Object() {"売上", "2026/01/10", 101, 3000D, 300D, 2L, "摘要101"},
                             {0, 1, 2, 6, 7, 8, 5}.Select(Function(c) .Cells(1, c).Value).ToArray())
            End With

            ' Payments only, and a customer with no slips: an empty list.
            f.chkUri.Checked = False
            ' With sales unchecked only the payment remains.
            f.btnSearch.PerformClick()
            Assert.Equal(1, f.spdList_Sheet1.RowCount)
            f.txtTokskCd.Text = "C9"
            f.btnSearch.PerformClick()
            Assert.Equal(0, f.spdList_Sheet1.RowCount)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the query the main window uses on the current m_Joken and returns the table it leaves
    ''' in m_dtDenpyo.
    ''' </summary>
    Private Function Search() As DataTable
        Dim msg As String = ""
        Assert.True(DenpyoQuery.GetData_Denpyo(New DataSet, msg) = 0, msg)
        Return MDL_DL13_Main.m_dtDenpyo
    End Function

    <Fact>
    Public Sub Conditions_QuotesAndSlipNumbersAreLiteral()
        Data()
        ' Lowercase with an embedded quote: the match is expected to ignore case and treat the
        ' quote as a literal, finding both the payment and the sale of O'Neil商事.
        MDL_DL13_Main.m_Joken.TokskNm_Like = "o'ne"
        Assert.Equal(New Object() {201, 101}, Search().Rows.Cast(Of DataRow).Select(Function(r) r("DEN_NO")).ToArray())

        ' A slip number that is no integer matches nothing rather than being ignored.
        MDL_DL13_Main.m_Joken.NykGetCheck = False
        MDL_DL13_Main.m_Joken.UriDenNoFr = "1,000"
        Assert.Equal(0, Search().Rows.Count)
    End Sub

    <Fact>
    Public Sub Conditions_OnDetailLinesNarrowTheSum()
        Data()
        MDL_DL13_Main.m_Joken.NykGetCheck = False
        ' Only unmarked lines count: of slip 101 just the 2000 line, so KIN is 2000 and MEISAI_CNT
        ' is 1.
        MDL_DL13_Main.m_Joken.Mark = DenpyoQuery.enmMark.MarkOff
        Dim dt As DataTable = Search()
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(2000D, CDec(dt.Rows(0)("KIN")))
        Assert.Equal(1L, CLng(dt.Rows(0)("MEISAI_CNT")))

        MDL_DL13_Main.m_Joken.Mark = DenpyoQuery.enmMark.All
        ' HinCd H1 keeps only the 1000 line of 101.
        MDL_DL13_Main.m_Joken.HinCd = "H1"
        Assert.Equal(1000D, CDec(Search().Rows(0)("KIN")))
    End Sub

End Class
