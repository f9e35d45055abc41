' Starting the receipt program.
Public Class StartTests

    Private Const C_KAISYA As String = "T01"

    <Fact>
    Public Sub Main_LogsInWritesTheStartLogAndShowsTheMainWindow()
        Login(C_KAISYA)
        Dim title As String = Nothing
        ' Armed before Main, which does not return while the main window is open; closing the
        ' window from the action lets Main return.
        OnShown(Of ReceiptForm)(Sub(f)
                                    title = f.Text
                                    f.Close()
                                End Sub)
        MDL_DL13_Main.Main()
        Rethrow()
        Assert.Equal("領収書", title)

        ' clean:=False logs in again without deleting rows, so the start log that Main wrote can
        ' still be read.
        Login(C_KAISYA, clean:=False)
        Dim log As DataTable = Query("SELECT SOUSA, PG_ID, INPMAN, TANMATU FROM C10_OPE_LOG WHERE KAISYA_CD = ?", C_KAISYA)
        Assert.Equal(1, log.Rows.Count)
        Assert.Equal("起動", log.Rows(0)("SOUSA"))
        Assert.Equal("DL13", log.Rows(0)("PG_ID"))
        Assert.Equal(C_INPMAN, log.Rows(0)("INPMAN"))
    End Sub

    <Fact>
    Public Sub Main_WithoutLoginArguments_ShowsTheMessageAndEnds()
        ' An empty argument array leaves login nothing to use; Main is expected to show a message
        ' and return.
        FK01.garrLoginArgs = New String() {}
        Dim seen As List(Of String) = CloseNextMessageBox()
        MDL_DL13_Main.Main()
        Rethrow()
        ' seen(0) is the caption and seen(1) the message text.
        Assert.Equal(MDL_DL13_Main.C_MSGBOX_TITLE, seen(0))
        Assert.Contains("起動引数", seen(1))
    End Sub

End Class
