' The receipt detail settings FRM_DL13_002, opened from the main window.
Public Class DetailSettingTests

    ''' <summary>
    ''' Each test class uses its own code here, and Login deletes every row carrying that code in
    ''' the public tables, so classes do not see each other's data.
    ''' </summary>
    Private Const C_KAISYA As String = "T04"

    ''' <summary>
    ''' Adds one M33_NOUNYU row, N1, whose name the second opening expects in lblNonyuSakiNm, and
    ''' two M21_JIGYOU rows that the test expects in cboJigyou after an empty first item.
    ''' </summary>
    Private Sub Data()
        Login(C_KAISYA)
        Exec("INSERT INTO M33_NOUNYU (KAISYA_CD, NOUNYU_CD, NOUNYU_RM) VALUES (?, 'N1', '東京倉庫')", C_KAISYA)
        ' A multi-row VALUES list needs one parameter per row, so C_KAISYA is passed twice.
        Exec("INSERT INTO M21_JIGYOU (KAISYA_CD, JIGYOU_CD, JIGYOU_RM) VALUES (?, 'J1', '本社'), (?, 'J2', '大阪')", C_KAISYA, C_KAISYA)
    End Sub

    ''' <summary>Clicks 詳細設定 on the main window and runs the action on the dialog.</summary>
    Private Sub OpenDetail(ByVal main As ReceiptForm, ByVal action As Action(Of FRM_DL13_002))
        ' The timer starts before the click so that it ticks inside the loop the click starts;
        ' Rethrow then raises any assertion that failed inside the action.
        OnShown(action)
        main.btnDetail.PerformClick()
        Rethrow()
    End Sub

    <Fact>
    Public Sub Ok_StoresConditionsAndPrinter_AndReopeningShowsThem()
        Data()
        Using f As New ReceiptForm
            f.Show()
            OpenDetail(f, Sub(d)
                              ' Item 0 is the empty entry, then J1's and J2's names in that order,
                              ' so SelectedIndex 2 below picks J2.
                              Assert.Equal(New String() {"", "本社", "大阪"}, d.cboJigyou.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
                              ' Login deleted the ini file, so with no saved printer the combo is
                              ' expected to start on PDF.
                              Assert.Equal("PDF", d.cboPrinter.SelectedItem.Text)
                              d.txtNonyuCd.Text = "N1"
                              d.cboJigyou.SelectedIndex = 2
                              ' The surrounding spaces check trimming: m_Joken.Tekiyou_Like is
                              ' expected to hold the text without them.
                              d.txtTekiyo.Text = " 摘要 "
                              d.radMarkOn.Checked = True
                              d.chkInjiZei.Checked = False
                              d.txtYohakuTop.Text = "12"
                              d.btnOk.PerformClick()
                          End Sub)
            ' OK writes the choices into the shared m_Joken: index 2 comes back as code J2, and
            ' the text without its spaces.
            With MDL_DL13_Main.m_Joken
                Assert.Equal("N1", .NounyuCd)
                Assert.Equal("J2", .JigyouCd)
                Assert.Equal("摘要", .Tekiyou_Like)
                Assert.Equal(DenpyoQuery.enmMark.MarkOn, .Mark)
                Assert.False(.injiZei)
                Assert.Equal(12, .YohakuTop)
            End With
            Dim printer As String = ""
            ' The printer is expected under section FRM_DL13_001 of the program ini, not under the
            ' dialog's own name; a return of 0 is what the test treats as found.
            Assert.Equal(0, Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, "FRM_DL13_001", "ZenkaiPrinterName", printer))
            Assert.Equal("PDF", printer)

            ' Reopening must load m_Joken back into the boxes, including the name looked up from
            ' code N1.
            OpenDetail(f, Sub(d)
                              Assert.Equal("N1", d.txtNonyuCd.Text)
                              Assert.Equal("東京倉庫", d.lblNonyuSakiNm.Text)
                              Assert.Equal("大阪", d.cboJigyou.SelectedItem.Text)
                              Assert.Equal("摘要", d.txtTekiyo.Text)
                              Assert.True(d.radMarkOn.Checked)
                              d.btnCancel.PerformClick()
                          End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_StoresNothing_AndAnEmptyMarginKeepsTheDialogOpen()
        Data()
        Using f As New ReceiptForm
            f.Show()
            ' Cancel after editing the code must leave m_Joken.NounyuCd empty and write no ini
            ' file.
            OpenDetail(f, Sub(d)
                              d.txtNonyuCd.Text = "N1"
                              d.btnCancel.PerformClick()
                          End Sub)
            Assert.Equal("", MDL_DL13_Main.m_Joken.NounyuCd)
            Assert.False(IO.File.Exists(FK01.gstrMyPgIniFullPath))

            Dim seen As List(Of String) = Nothing
            Dim stillOpen As Boolean = False
            OpenDetail(f, Sub(d)
                              ' An empty margin fails validation when OK is clicked; the dialog
                              ' must stay open without an OK result.
                              d.txtYohakuLeft.Text = ""
                              ' The watcher is armed before the click because the message box
                              ' blocks PerformClick until it is closed.
                              seen = CloseNextMessageBox()
                              d.btnOk.PerformClick()
                              ' Read before btnCancel closes the dialog; Visible alone could stay
                              ' true while a result is pending, so both are checked.
                              stillOpen = d.Visible AndAlso d.DialogResult <> DialogResult.OK
                              d.btnCancel.PerformClick()
                          End Sub)
            Assert.True(stillOpen)
            ' seen(0) is the caption; the message text in seen(1) is not checked.
            Assert.Equal("領収書", seen(0))
        End Using
    End Sub

End Class
