' The dedicated slip view (F10 / 伝票表示) from FRM_FK03_URI, which starts the viewer
' FkHb_D11S.exe (the stand-in built next to the program) and waits for its window row.
Public Class DenpyoHyoujiTests

    Private Const C_KAISYA As String = "T06"
    Private Const C_PGID As String = "D11S"

    Private Sub Data()
        Login(C_KAISYA, "FK03")
        Exec("INSERT INTO M01_UNYO (KAISYA_CD, DENPYO_KENSAKU_INIT_ON) VALUES (?, 1)", C_KAISYA)
        Relogin()
        Exec("INSERT INTO D11_URI_HD (KAISYA_CD, DATA_NO, DEN_NO, DEN_YMD, TOKSK_NM1, INPMAN) VALUES (?, 61, 601, ?, '山田商事', ?)",
             C_KAISYA, Date.Today.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture), C_INPMAN)
    End Sub

    Private Function Rows() As DataTable
        Return Query("SELECT TANID, HWND FROM C14_ACTIVE_PG WHERE KAISYA_CD = ? AND PG_ID = ?", C_KAISYA, C_PGID)
    End Function

    ''' <summary>Ids of the viewers started for this test's company (found by their command line).</summary>
    Private Function Viewers() As List(Of Integer)
        Dim found As New List(Of Integer)
        For Each dir As String In IO.Directory.GetDirectories("/proc")
            Dim pid As Integer
            If Not Integer.TryParse(IO.Path.GetFileName(dir), pid) Then Continue For
            Try
                Dim cmd As String = IO.File.ReadAllText(IO.Path.Combine(dir, "cmdline")).Replace(ChrW(0), " ")
                If cmd.Contains("FkHb_D11S.exe " & C_KAISYA & " ") Then found.Add(pid)
            Catch ex As IO.IOException
            Catch ex As UnauthorizedAccessException
            End Try
        Next
        Return found
    End Function

    <Fact>
    Public Sub F10_StartsTheViewerAndWaitsForItsWindow_RefusesALockOfAnotherTerminal_AndReleasesTheLockWhenTheStartFails()
        Data()
        Dim boxes As List(Of String) = CloseMessageBoxes()
        Using owner As New Form With {.Name = "Owner06"}
            owner.Show()
            Using f As New FRM_FK03_URI(New FK03Uri.gtypFK03UriInitialCond With {.Default_ApprovalState = 23, .UseDenpyoHyouji = True})
                Try
                    f.Show(owner)
                    WaitIdle(f)
                    Assert.Equal(1, f.spd1_Main.RowCount)

                    ' The viewer starts with the slip's data number; the dialog comes back once its window row is in.
                    f.btnDenpyo.PerformClick()
                    Assert.False(f.Enabled)
                    WaitIdle(f)
                    Assert.Empty(boxes)
                    Assert.Equal(1, Viewers().Count)
                    Dim row As DataRow = Rows().Rows(0)
                    Assert.Equal("TERM01", CStr(row("TANID")))
                    Assert.NotEqual(0L, CLng(row("HWND")))

                    ' Again while it is open: the 表示中 prompt, nothing started (the prompt is cancelled).
                    f.btnDenpyo.PerformClick()
                    WaitIdle(f)
                    Assert.Equal(1, boxes.Count)
                    Assert.Contains("売上参照画面は表示中です。", boxes(0))
                    Assert.Equal(1, Viewers().Count)
                    boxes.Clear()
                Finally
                    For Each pid As Integer In Viewers()
                        Process.GetProcessById(pid).Kill()
                    Next
                End Try

                ' Another terminal holds the program id: refused, nothing started, its row left alone.
                Exec("DELETE FROM C14_ACTIVE_PG WHERE KAISYA_CD = ?", C_KAISYA)
                Exec("INSERT INTO C14_ACTIVE_PG (KAISYA_CD, PG_ID, TANID, PG_NM, HWND) VALUES (?, ?, 'TERM99', '売上参照', 0)", C_KAISYA, C_PGID)
                f.btnDenpyo.PerformClick()
                WaitIdle(f)
                Assert.Equal(New String() {"他の端末で 『売上参照』 が起動されているため、" & vbNewLine & "この端末で 『売上参照』 を起動することはできません。"}, boxes.ToArray())
                Assert.Equal(New String() {"TERM99"}, Rows().Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TANID"))).ToArray())
                Assert.Empty(Viewers())
                boxes.Clear()

                ' The viewer cannot be started: the message, and the lock taken for it is released.
                Exec("DELETE FROM C14_ACTIVE_PG WHERE KAISYA_CD = ?", C_KAISYA)
                Dim exeDir As String = FK01.gstrExeDirNm
                FK01.gstrExeDirNm = IO.Path.GetTempPath()
                Try
                    f.btnDenpyo.PerformClick()
                    WaitIdle(f)
                Finally
                    FK01.gstrExeDirNm = exeDir
                End Try
                Assert.Equal(1, boxes.Count)
                Assert.Equal(0, Rows().Rows.Count)
                Assert.True(f.Enabled)
                FK03Uri.m_SansyoInfo.LetFormClose = True
            End Using
            FK03Uri.m_SansyoInfo.LetFormClose = False
        End Using
        StopClosingMessageBoxes()
    End Sub

End Class
