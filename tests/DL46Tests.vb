' The overseas-document detail settings FRM_DL46_002, opened as the example opens it.
Public Class DL46Tests

    ''' <summary>
    ''' Every row these tests insert and every row they read back is keyed by this company code.
    ''' </summary>
    Private Const C_KAISYA As String = "T07"

    ''' <summary>
    ''' Logs in, then adds the option title, one supplier S1 and two business units J1 and J2, which
    ''' the dialog lists after a blank first item.
    ''' </summary>
    Private Sub Data()
        Login(C_KAISYA, "DL46")
        Exec("INSERT INTO M01_UNYO (KAISYA_CD, KIKAKU_TITLE) VALUES (?, '規格')", C_KAISYA)
        Exec("INSERT INTO M41_SIRSK (KAISYA_CD, SIRSK_CD, SIRSK_RM) VALUES (?, 'S1', '海外仕入')", C_KAISYA)
        Exec("INSERT INTO M21_JIGYOU (KAISYA_CD, JIGYOU_CD, JIGYOU_RM) VALUES (?, 'J1', '本社'), (?, 'J2', '大阪')", C_KAISYA, C_KAISYA)
        Relogin()   'the options again, with the title
        ' Resets m_Joken, so each test starts with no conditions left over from an earlier one.
        MDL_DL46_Main.m_Joken = Nothing
    End Sub

    ''' <summary>
    ''' Opens the dialog with an owner window, as the example does, and runs the action on it; a
    ''' dialog that the action leaves open is closed, so that a failure ends the test. Message boxes
    ''' are closed, and their texts go to messages (none is expected without it).
    ''' </summary>
    Private Function Open(ByVal action As Action(Of FRM_DL46_002), Optional ByVal messages As List(Of String) = Nothing) As DialogResult
        ' From here on, message boxes are closed and their texts are collected in seen.
        ' StopClosingMessageBoxes in the Finally ends this even when showing the dialog throws.
        Dim seen As List(Of String) = CloseMessageBoxes()
        Try
            Using owner As New Form, d As New FRM_DL46_002
                owner.Show()
                ' The dialog's constructor must not already have set Abort as its result.
                Assert.NotEqual(DialogResult.Abort, d.DialogResult)
                ' The action runs once the dialog is shown. If the action neither accepted nor
                ' cancelled the dialog, it is closed here, so ShowDialog still returns.
                OnShown(Of FRM_DL46_002)(Sub(f)
                                             action(f)
                                             If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.Close()
                                         End Sub)
                Open = d.ShowDialog(owner)
            End Using
        Finally
            StopClosingMessageBoxes()
        End Try
        ' Rethrow comes only after the dialog and owner are disposed and box closing has stopped.
        ' The message check follows it.
        Rethrow()
        ' Without a list, any message box at all fails the test. With one, the caller asserts the
        ' texts itself.
        If messages Is Nothing Then
            Assert.Empty(seen)
        Else
            messages.AddRange(seen)
        End If
    End Function

    Private Sub Key(ByVal d As FRM_DL46_002, ByVal k As Keys)
        ' Calls the protected OnKeyDown through reflection, so the dialog's key handling runs as
        ' for a key pressed on the form itself, whatever control has focus, and without a real
        ' keyboard message.
        GetType(Form).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(d, {New KeyEventArgs(k)})
    End Sub

    Private Function Kyoyu() As DataTable
        ' The ItemArray asserts below compare against exactly this column order: name, phone, then
        ' five flags stored as 0 or 1.
        Return Query("SELECT CONSIGNNEE_NM1, CONSIGNNEE_TEL, USE_SIGN_GAZO, SUR_INJI_DEC_ZERO, TANKA_INJI_DEC_ZERO, INJI_HIN_CD, INJI_HIN_NM2 " &
                     "FROM M02_DL46_KYOYU WHERE KAISYA_CD = ?", C_KAISYA)
    End Function

    <Fact>
    Public Sub Dialog_ShowsTheConditions_OkStoresThemTheFolderAndTheSharedSettings()
        Data()
        ' The folder is read from the ini section of FRM_DL46_001 under ZenkaiDir, and txtOutDir
        ' must show it.
        Com05.Com05_IniSet(FK01.gstrMyPgIniFullPath, "FRM_DL46_001", "ZenkaiDir", "/tmp/dl46old")
        ' The conditions are set before the dialog opens, and the dialog shows them when it
        ' starts.
        With MDL_DL46_Main.m_Joken
            .SirskCd = "S1"
            .JigyouCd = "J2"
            .Consignnee_Nm1 = "ACME Ltd."
            .SurInjiDecZero = MDL_DL46_001.enmInjiDecimalZero.Zero
            .InjiHinNm2 = True
            .Mark = MDL_DL46_001.enmMark.MarkOff
        End With

        Dim shift As Integer = 0
        Assert.Equal(DialogResult.OK, Open(Sub(d)
                                               Assert.Equal("海外仕入", d.lblTokskNm.Text)
                                               ' The blank item comes first, so J2 (大阪) is at index
                                               ' 2.
                                               Assert.Equal(New String() {"", "本社", "大阪"}, d.cboJigyou.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
                                               Assert.Equal("大阪", d.cboJigyou.SelectedItem.Text)
                                               Assert.Equal("ACME Ltd.", d.txtConsignnee_Nm1.Text)
                                               Assert.True(d.radSurDecInjiZero.Checked)
                                               Assert.True(d.radTankaDecInjiNasi.Checked)
                                               ' The check box caption is the KIKAKU_TITLE that
                                               ' Data stored and Relogin loaded.
                                               Assert.Equal("規格", d.chkInjiHinNm2.Text)
                                               Assert.True(d.chkInjiHinNm2.Checked)
                                               Assert.True(d.radoMarkOff.Checked)
                                               Assert.Equal("/tmp/dl46old", d.txtOutDir.Text)

                                               ' The shared section starts closed; 表示 opens it and moves what lies below.
                                               Assert.Equal(20, d.grpJoken1.Height)
                                               ' The closed section is 20 high. After 表示, grpJoken2
                                               ' must have moved down by exactly as much as
                                               ' grpJoken1 grew.
                                               Dim top As Integer = d.grpJoken2.Top
                                               d.btnKyouyu.PerformClick()
                                               Assert.Equal("非表示", d.btnKyouyu.Text)
                                               shift = d.grpJoken2.Top - top
                                               Assert.Equal(shift, d.grpJoken1.Height - 20)

                                               d.txtConsignnee_Tel.Text = "03-1234-5678"
                                               d.chkUseSignGazo.Checked = True
                                               d.radTankaDecInjiZero.Checked = True
                                               d.chkInjiHinCd.Checked = True
                                               ' Index 1 is 本社, that is J1, because index 0 is the
                                               ' blank item.
                                               d.cboJigyou.SelectedIndex = 1
                                               d.txtHtuNoFr.Text = "100"
                                               d.txtBikou.Text = " 備考 "
                                               d.radMarkOn.Checked = True
                                               d.txtOutDir.Text = "/tmp/dl46new"
                                               d.btnOk.PerformClick()
                                           End Sub))
        ' The shift was captured inside the action, and it is checked here, after the dialog is
        ' closed.
        Assert.True(shift > 0)
        With MDL_DL46_Main.m_Joken
            Assert.Equal("03-1234-5678", .Consignnee_Tel)
            Assert.True(.UseSignGazo)
            Assert.Equal(MDL_DL46_001.enmInjiDecimalZero.Zero, .TankaInjiDecZero)
            Assert.Equal("J1", .JigyouCd)
            Assert.Equal("S1", .SirskCd)
            ' "100" is right-aligned to nine characters: six spaces and three digits. The empty To
            ' takes the same value.
            Assert.Equal("      100", .HtuNoFr)
            Assert.Equal("      100", .HtuNoTo)
            ' The leading and trailing spaces of " 備考 " are trimmed before storing.
            Assert.Equal("備考", .Bikou_Like)
            Assert.Equal(MDL_DL46_001.enmMark.MarkOn, .Mark)
        End With
        Dim dir As String = ""
        Assert.Equal(0, Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, "FRM_DL46_001", "ZenkaiDir", dir))
        Assert.Equal("/tmp/dl46new", dir)
        Dim row As DataRow = Kyoyu().Rows(0)
        ' Both flags checked give 1. The Zero choice of both decimal groups also gives 1.
        Assert.Equal(New Object() {"ACME Ltd.", "03-1234-5678", 1, 1, 1, 1, 1}, row.ItemArray)

        ' Esc changes nothing; F5 stores again over the company's row.
        Assert.Equal(DialogResult.Cancel, Open(Sub(d)
                                                   d.txtConsignnee_Tel.Text = "099"
                                                   Key(d, Keys.Escape)
                                               End Sub))
        ' Cancelling by Esc leaves m_Joken as it was before the dialog opened.
        Assert.Equal("03-1234-5678", MDL_DL46_Main.m_Joken.Consignnee_Tel)
        Assert.Equal(DialogResult.OK, Open(Sub(d)
                                               d.txtConsignnee_Tel.Text = "06-1111"
                                               d.chkInjiHinNm2.Checked = False
                                               Key(d, Keys.F5)
                                           End Sub))
        Dim rows As DataTable = Kyoyu()
        ' Still one row for the company, so the second OK overwrote the first row instead of
        ' adding a second one.
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(New Object() {"ACME Ltd.", "06-1111", 1, 1, 1, 1, 0}, rows.Rows(0).ItemArray)
    End Sub

    <Fact>
    Public Sub SharedSettings_AreReadBack_ANewDialogShowsThem_AndAnUnchangedOkKeepsTheRow()
        Data()
        ' No row for the company: the read leaves m_Joken as it is.
        MDL_DL46_Main.m_Joken.Consignnee_Nm2 = "kept"
        ' The read finds no row for T07, so it must not clear a field already set.
        MDL_DL46_001.ReadUnyo_Kyoyu()
        Assert.Equal("kept", MDL_DL46_Main.m_Joken.Consignnee_Nm2)

        Assert.Equal(DialogResult.OK, Open(Sub(d)
                                               d.txtConsignnee_Nm1.Text = "Acme Trading Ltd."
                                               d.txtConsignnee_Tel.Text = "03-9999"
                                               d.radSurDecInjiZero.Checked = True
                                               d.chkInjiHinCd.Checked = True
                                               d.btnOk.PerformClick()
                                           End Sub))
        Dim stored As Object() = Kyoyu().Rows(0).ItemArray
        ' Resetting and reading back proves the dialog shows values that came from the stored row,
        ' not from memory.
        MDL_DL46_Main.m_Joken = Nothing
        MDL_DL46_001.ReadUnyo_Kyoyu()
        Assert.Equal(DialogResult.OK, Open(Sub(d)
                                               Assert.Equal("Acme Trading Ltd.", d.txtConsignnee_Nm1.Text)
                                               ' Nm2 is not among the columns Kyoyu reads, but it
                                               ' survives the reset. So the OK stored it together
                                               ' with the rest.
                                               Assert.Equal("kept", d.txtConsignnee_Nm2.Text)
                                               Assert.Equal("03-9999", d.txtConsignnee_Tel.Text)
                                               Assert.True(d.radSurDecInjiZero.Checked)
                                               Assert.True(d.radTankaDecInjiNasi.Checked)
                                               Assert.True(d.chkInjiHinCd.Checked)
                                               Assert.False(d.chkUseSignGazo.Checked)
                                               d.btnOk.PerformClick()
                                           End Sub))
        Assert.Equal(stored, Kyoyu().Rows(0).ItemArray)
        ' Mapping, traced from the controls: sign image unchecked gives 0; Sur Zero gives 1; Tanka
        ' 無し gives 0; item code checked gives 1; second name unchecked gives 0.
        Assert.Equal(New Object() {"Acme Trading Ltd.", "03-9999", 0, 1, 0, 1, 0}, stored)
    End Sub

    <Fact>
    Public Sub LeavingTheBoxes_PadsNumbersAndRaisesTheTo_AndOkRefusesAReversedRange()
        Data()
        Dim seen As New List(Of String)
        Dim stillOpen As Boolean = False
        Assert.Equal(DialogResult.Cancel, Open(Sub(d)
                                                   d.txtHtuNoTo.Focus()
                                                   d.txtHtuNoTo.Text = "2"
                                                   d.txtHtuNoFr.Focus()
                                                   ' Leaving the To box pads "2" to nine characters:
                                                   ' eight spaces and the digit.
                                                   Assert.Equal("        2", d.txtHtuNoTo.Text)
                                                   d.txtHtuNoFr.Text = "15"
                                                   d.txtJyuNoFr.Focus()
                                                   Assert.Equal("       15", d.txtHtuNoFr.Text)
                                                   ' A From of 15 above the To of 2 raises To to 15
                                                   ' when From is left.
                                                   Assert.Equal("       15", d.txtHtuNoTo.Text)

                                                   d.txtJyuNoFr.Text = "7"
                                                   d.txtJyuNoTo.Focus()
                                                   Assert.Equal("        7", d.txtJyuNoFr.Text)
                                                   ' An empty To takes the From value when From is
                                                   ' left.
                                                   Assert.Equal("        7", d.txtJyuNoTo.Text)
                                                   d.txtJyuNoTo.Text = "123"
                                                   d.txtDenYmdTo.Focus()
                                                   Assert.Equal("      123", d.txtJyuNoTo.Text)

                                                   d.txtDenYmdTo.Text = "2026/01/10"
                                                   d.txtDenYmdFr.Focus()
                                                   d.txtDenYmdFr.Text = "2026/02/01"
                                                   d.txtSirskNm.Focus()
                                                   ' Dates follow the same rule: leaving From at
                                                   ' 2026/02/01 raises the earlier To of 2026/01/10.
                                                   Assert.Equal("2026/02/01", d.txtDenYmdTo.Text)

                                                   ' A To typed smaller than From in a box not yet left: F5 shows the range error.
                                                   d.txtJyuNoTo.Focus()
                                                   d.txtJyuNoTo.Text = "5"
                                                   Key(d, Keys.F5)
                                                   ' The result is recorded before cancelling, because
                                                   ' after the cancel the dialog is always closed.
                                                   stillOpen = d.Visible AndAlso d.DialogResult <> DialogResult.OK
                                                   d.btnCancel.PerformClick()
                                               End Sub, seen))
        Assert.True(stillOpen)
        Assert.Equal(New String() {"受注Noの範囲指定が不正です"}, seen.ToArray())
        ' The refused F5 stored nothing: no condition in m_Joken and no shared-settings row.
        Assert.Null(MDL_DL46_Main.m_Joken.JyuNoTo)
        Assert.Equal(0, Kyoyu().Rows.Count)
    End Sub

End Class
