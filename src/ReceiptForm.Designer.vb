<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReceiptForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnDetail = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.lblToksk = New System.Windows.Forms.Label()
        Me.txtTokskCd = New MiteRio.Ctl_GcCdBox(Me.components)
        Me.lblTokskNm = New System.Windows.Forms.Label()
        Me.lblTokskNmLike = New System.Windows.Forms.Label()
        Me.txtTokskNm = New MiteRio.Ctl_GcColorText(Me.components)
        Me.chkUri = New MiteRio.Ctl_ColorCheck()
        Me.lblUriYmd = New System.Windows.Forms.Label()
        Me.txtUriYmdFr = New MiteRio.Ctl_GcColorDate(Me.components)
        Me.lblUriYmdKara = New System.Windows.Forms.Label()
        Me.txtUriYmdTo = New MiteRio.Ctl_GcColorDate(Me.components)
        Me.lblUriDenNo = New System.Windows.Forms.Label()
        Me.txtUriDenNoFr = New MiteRio.Ctl_GcColorText(Me.components)
        Me.lblUriDenNoKara = New System.Windows.Forms.Label()
        Me.txtUriDenNoTo = New MiteRio.Ctl_GcColorText(Me.components)
        Me.chkNyk = New MiteRio.Ctl_ColorCheck()
        Me.lblNykYmd = New System.Windows.Forms.Label()
        Me.txtNykYmdFr = New MiteRio.Ctl_GcColorDate(Me.components)
        Me.lblNykYmdKara = New System.Windows.Forms.Label()
        Me.txtNykYmdTo = New MiteRio.Ctl_GcColorDate(Me.components)
        Me.lblNykDenNo = New System.Windows.Forms.Label()
        Me.txtNykDenNoFr = New MiteRio.Ctl_GcColorText(Me.components)
        Me.lblNykDenNoKara = New System.Windows.Forms.Label()
        Me.txtNykDenNoTo = New MiteRio.Ctl_GcColorText(Me.components)
        Me.grpJoken = New System.Windows.Forms.GroupBox()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.spdList = New FarPoint.Win.Spread.FpSpread()
        Me.spdList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlButton.SuspendLayout()
        Me.grpJoken.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnSearch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(2, 2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 27)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "検索(F1)"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'btnDetail
        '
        Me.btnDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDetail.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDetail.ForeColor = System.Drawing.Color.White
        Me.btnDetail.Location = New System.Drawing.Point(107, 2)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(100, 27)
        Me.btnDetail.TabIndex = 1
        Me.btnDetail.Text = "詳細設定(F8)"
        Me.btnDetail.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(212, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 27)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる(F12)"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.btnSearch)
        Me.pnlButton.Controls.Add(Me.btnDetail)
        Me.pnlButton.Controls.Add(Me.btnClose)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(944, 31)
        Me.pnlButton.TabIndex = 1
        '
        'lblToksk
        '
        Me.lblToksk.Location = New System.Drawing.Point(10, 20)
        Me.lblToksk.Name = "lblToksk"
        Me.lblToksk.Size = New System.Drawing.Size(60, 19)
        Me.lblToksk.Text = "得意先"
        Me.lblToksk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTokskCd
        '
        Me.txtTokskCd.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtTokskCd.HighlightText = True
        Me.txtTokskCd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTokskCd.Location = New System.Drawing.Point(80, 20)
        Me.txtTokskCd.MaxLength = 10
        Me.txtTokskCd.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.txtTokskCd.Name = "txtTokskCd"
        Me.txtTokskCd.orgLabelNm1 = Me.lblTokskNm
        Me.txtTokskCd.orgNeedValidCheck = True
        Me.txtTokskCd.orgSiyoFlg = MiteRio.FK02.FK02Siyokbn.SiyoAll
        Me.txtTokskCd.orgTargetMaster = MiteRio.Ctl_GcCdBox.CdBoxMstType.Toksk
        Me.txtTokskCd.Size = New System.Drawing.Size(90, 19)
        Me.txtTokskCd.TabIndex = 0
        '
        'lblTokskNm
        '
        Me.lblTokskNm.Location = New System.Drawing.Point(175, 20)
        Me.lblTokskNm.Name = "lblTokskNm"
        Me.lblTokskNm.Size = New System.Drawing.Size(260, 19)
        Me.lblTokskNm.Text = ""
        Me.lblTokskNm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTokskNmLike
        '
        Me.lblTokskNmLike.Location = New System.Drawing.Point(450, 20)
        Me.lblTokskNmLike.Name = "lblTokskNmLike"
        Me.lblTokskNmLike.Size = New System.Drawing.Size(70, 19)
        Me.lblTokskNmLike.Text = "得意先名"
        Me.lblTokskNmLike.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTokskNm
        '
        Me.txtTokskNm.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtTokskNm.HighlightText = True
        Me.txtTokskNm.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtTokskNm.Location = New System.Drawing.Point(525, 20)
        Me.txtTokskNm.MaxLength = 60
        Me.txtTokskNm.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.txtTokskNm.Name = "txtTokskNm"
        Me.txtTokskNm.Size = New System.Drawing.Size(250, 19)
        Me.txtTokskNm.TabIndex = 1
        '
        'chkUri
        '
        Me.chkUri.AutoSize = True
        Me.chkUri.Checked = True
        Me.chkUri.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUri.Location = New System.Drawing.Point(10, 46)
        Me.chkUri.Name = "chkUri"
        Me.chkUri.Size = New System.Drawing.Size(48, 16)
        Me.chkUri.TabIndex = 2
        Me.chkUri.Text = "売上"
        Me.chkUri.UseVisualStyleBackColor = True
        '
        'lblUriYmd
        '
        Me.lblUriYmd.Location = New System.Drawing.Point(80, 45)
        Me.lblUriYmd.Name = "lblUriYmd"
        Me.lblUriYmd.Size = New System.Drawing.Size(60, 19)
        Me.lblUriYmd.Text = "伝票日付"
        Me.lblUriYmd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUriYmdFr
        '
        Me.txtUriYmdFr.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtUriYmdFr.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.txtUriYmdFr.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUriYmdFr.Location = New System.Drawing.Point(145, 45)
        Me.txtUriYmdFr.Name = "txtUriYmdFr"
        Me.txtUriYmdFr.Size = New System.Drawing.Size(90, 19)
        Me.txtUriYmdFr.TabIndex = 3
        '
        'lblUriYmdKara
        '
        Me.lblUriYmdKara.Location = New System.Drawing.Point(240, 45)
        Me.lblUriYmdKara.Name = "lblUriYmdKara"
        Me.lblUriYmdKara.Size = New System.Drawing.Size(20, 19)
        Me.lblUriYmdKara.Text = "～"
        Me.lblUriYmdKara.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUriYmdTo
        '
        Me.txtUriYmdTo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtUriYmdTo.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.txtUriYmdTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUriYmdTo.Location = New System.Drawing.Point(262, 45)
        Me.txtUriYmdTo.Name = "txtUriYmdTo"
        Me.txtUriYmdTo.Size = New System.Drawing.Size(90, 19)
        Me.txtUriYmdTo.TabIndex = 4
        '
        'lblUriDenNo
        '
        Me.lblUriDenNo.Location = New System.Drawing.Point(370, 45)
        Me.lblUriDenNo.Name = "lblUriDenNo"
        Me.lblUriDenNo.Size = New System.Drawing.Size(60, 19)
        Me.lblUriDenNo.Text = "伝票No"
        Me.lblUriDenNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUriDenNoFr
        '
        Me.txtUriDenNoFr.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtUriDenNoFr.Format = "9"
        Me.txtUriDenNoFr.HighlightText = True
        Me.txtUriDenNoFr.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUriDenNoFr.Location = New System.Drawing.Point(435, 45)
        Me.txtUriDenNoFr.MaxLength = 9
        Me.txtUriDenNoFr.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.txtUriDenNoFr.Name = "txtUriDenNoFr"
        Me.txtUriDenNoFr.Size = New System.Drawing.Size(90, 19)
        Me.txtUriDenNoFr.TabIndex = 5
        '
        'lblUriDenNoKara
        '
        Me.lblUriDenNoKara.Location = New System.Drawing.Point(530, 45)
        Me.lblUriDenNoKara.Name = "lblUriDenNoKara"
        Me.lblUriDenNoKara.Size = New System.Drawing.Size(20, 19)
        Me.lblUriDenNoKara.Text = "～"
        Me.lblUriDenNoKara.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUriDenNoTo
        '
        Me.txtUriDenNoTo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtUriDenNoTo.Format = "9"
        Me.txtUriDenNoTo.HighlightText = True
        Me.txtUriDenNoTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUriDenNoTo.Location = New System.Drawing.Point(552, 45)
        Me.txtUriDenNoTo.MaxLength = 9
        Me.txtUriDenNoTo.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.txtUriDenNoTo.Name = "txtUriDenNoTo"
        Me.txtUriDenNoTo.Size = New System.Drawing.Size(90, 19)
        Me.txtUriDenNoTo.TabIndex = 6
        '
        'chkNyk
        '
        Me.chkNyk.AutoSize = True
        Me.chkNyk.Checked = True
        Me.chkNyk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNyk.Location = New System.Drawing.Point(10, 71)
        Me.chkNyk.Name = "chkNyk"
        Me.chkNyk.Size = New System.Drawing.Size(48, 16)
        Me.chkNyk.TabIndex = 7
        Me.chkNyk.Text = "入金"
        Me.chkNyk.UseVisualStyleBackColor = True
        '
        'lblNykYmd
        '
        Me.lblNykYmd.Location = New System.Drawing.Point(80, 70)
        Me.lblNykYmd.Name = "lblNykYmd"
        Me.lblNykYmd.Size = New System.Drawing.Size(60, 19)
        Me.lblNykYmd.Text = "伝票日付"
        Me.lblNykYmd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNykYmdFr
        '
        Me.txtNykYmdFr.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtNykYmdFr.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.txtNykYmdFr.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNykYmdFr.Location = New System.Drawing.Point(145, 70)
        Me.txtNykYmdFr.Name = "txtNykYmdFr"
        Me.txtNykYmdFr.Size = New System.Drawing.Size(90, 19)
        Me.txtNykYmdFr.TabIndex = 8
        '
        'lblNykYmdKara
        '
        Me.lblNykYmdKara.Location = New System.Drawing.Point(240, 70)
        Me.lblNykYmdKara.Name = "lblNykYmdKara"
        Me.lblNykYmdKara.Size = New System.Drawing.Size(20, 19)
        Me.lblNykYmdKara.Text = "～"
        Me.lblNykYmdKara.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNykYmdTo
        '
        Me.txtNykYmdTo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtNykYmdTo.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.txtNykYmdTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNykYmdTo.Location = New System.Drawing.Point(262, 70)
        Me.txtNykYmdTo.Name = "txtNykYmdTo"
        Me.txtNykYmdTo.Size = New System.Drawing.Size(90, 19)
        Me.txtNykYmdTo.TabIndex = 9
        '
        'lblNykDenNo
        '
        Me.lblNykDenNo.Location = New System.Drawing.Point(370, 70)
        Me.lblNykDenNo.Name = "lblNykDenNo"
        Me.lblNykDenNo.Size = New System.Drawing.Size(60, 19)
        Me.lblNykDenNo.Text = "伝票No"
        Me.lblNykDenNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNykDenNoFr
        '
        Me.txtNykDenNoFr.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtNykDenNoFr.Format = "9"
        Me.txtNykDenNoFr.HighlightText = True
        Me.txtNykDenNoFr.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNykDenNoFr.Location = New System.Drawing.Point(435, 70)
        Me.txtNykDenNoFr.MaxLength = 9
        Me.txtNykDenNoFr.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.txtNykDenNoFr.Name = "txtNykDenNoFr"
        Me.txtNykDenNoFr.Size = New System.Drawing.Size(90, 19)
        Me.txtNykDenNoFr.TabIndex = 10
        '
        'lblNykDenNoKara
        '
        Me.lblNykDenNoKara.Location = New System.Drawing.Point(530, 70)
        Me.lblNykDenNoKara.Name = "lblNykDenNoKara"
        Me.lblNykDenNoKara.Size = New System.Drawing.Size(20, 19)
        Me.lblNykDenNoKara.Text = "～"
        Me.lblNykDenNoKara.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNykDenNoTo
        '
        Me.txtNykDenNoTo.AcceptsCrLf = GrapeCity.Win.Editors.CrLfMode.Replace
        Me.txtNykDenNoTo.Format = "9"
        Me.txtNykDenNoTo.HighlightText = True
        Me.txtNykDenNoTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNykDenNoTo.Location = New System.Drawing.Point(552, 70)
        Me.txtNykDenNoTo.MaxLength = 9
        Me.txtNykDenNoTo.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.txtNykDenNoTo.Name = "txtNykDenNoTo"
        Me.txtNykDenNoTo.Size = New System.Drawing.Size(90, 19)
        Me.txtNykDenNoTo.TabIndex = 11
        '
        'grpJoken
        '
        Me.grpJoken.Controls.Add(Me.lblToksk)
        Me.grpJoken.Controls.Add(Me.txtTokskCd)
        Me.grpJoken.Controls.Add(Me.lblTokskNm)
        Me.grpJoken.Controls.Add(Me.lblTokskNmLike)
        Me.grpJoken.Controls.Add(Me.txtTokskNm)
        Me.grpJoken.Controls.Add(Me.chkUri)
        Me.grpJoken.Controls.Add(Me.lblUriYmd)
        Me.grpJoken.Controls.Add(Me.txtUriYmdFr)
        Me.grpJoken.Controls.Add(Me.lblUriYmdKara)
        Me.grpJoken.Controls.Add(Me.txtUriYmdTo)
        Me.grpJoken.Controls.Add(Me.lblUriDenNo)
        Me.grpJoken.Controls.Add(Me.txtUriDenNoFr)
        Me.grpJoken.Controls.Add(Me.lblUriDenNoKara)
        Me.grpJoken.Controls.Add(Me.txtUriDenNoTo)
        Me.grpJoken.Controls.Add(Me.chkNyk)
        Me.grpJoken.Controls.Add(Me.lblNykYmd)
        Me.grpJoken.Controls.Add(Me.txtNykYmdFr)
        Me.grpJoken.Controls.Add(Me.lblNykYmdKara)
        Me.grpJoken.Controls.Add(Me.txtNykYmdTo)
        Me.grpJoken.Controls.Add(Me.lblNykDenNo)
        Me.grpJoken.Controls.Add(Me.txtNykDenNoFr)
        Me.grpJoken.Controls.Add(Me.lblNykDenNoKara)
        Me.grpJoken.Controls.Add(Me.txtNykDenNoTo)
        Me.grpJoken.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpJoken.Location = New System.Drawing.Point(0, 31)
        Me.grpJoken.Name = "grpJoken"
        Me.grpJoken.Size = New System.Drawing.Size(944, 100)
        Me.grpJoken.TabIndex = 0
        Me.grpJoken.TabStop = False
        Me.grpJoken.Text = "検索条件"
        '
        'spdList
        '
        Me.spdList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spdList.Location = New System.Drawing.Point(0, 131)
        Me.spdList.Name = "spdList"
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdList_Sheet1})
        Me.spdList.Size = New System.Drawing.Size(944, 430)
        Me.spdList.TabIndex = 2
        '
        'spdList_Sheet1
        '
        Me.spdList_Sheet1.Reset()
        Me.spdList_Sheet1.SheetName = "Sheet1"
        Me.spdList_Sheet1.ColumnCount = 11
        Me.spdList_Sheet1.RowCount = 0
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "種類"
        Me.spdList_Sheet1.Columns.Get(0).Width = 50
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "日付"
        Me.spdList_Sheet1.Columns.Get(1).Width = 90
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "伝票No"
        Me.spdList_Sheet1.Columns.Get(2).Width = 80
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "得意先コード"
        Me.spdList_Sheet1.Columns.Get(3).Width = 90
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "得意先名"
        Me.spdList_Sheet1.Columns.Get(4).Width = 220
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "摘要"
        Me.spdList_Sheet1.Columns.Get(5).Width = 200
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "金額"
        Me.spdList_Sheet1.Columns.Get(6).Width = 100
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "消費税"
        Me.spdList_Sheet1.Columns.Get(7).Width = 90
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "明細数"
        Me.spdList_Sheet1.Columns.Get(8).Width = 60
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "担当者"
        Me.spdList_Sheet1.Columns.Get(9).Width = 90
        Me.spdList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "入力者"
        Me.spdList_Sheet1.Columns.Get(10).Width = 90
        Me.spdList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        '
        'ReceiptForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 561)
        Me.Controls.Add(Me.spdList)
        Me.Controls.Add(Me.grpJoken)
        Me.Controls.Add(Me.pnlButton)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeyPreview = True
        Me.Name = "ReceiptForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "領収書"
        Me.pnlButton.ResumeLayout(False)
        Me.grpJoken.ResumeLayout(False)
        Me.grpJoken.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnDetail As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents lblToksk As System.Windows.Forms.Label
    Friend WithEvents txtTokskCd As MiteRio.Ctl_GcCdBox
    Friend WithEvents lblTokskNm As System.Windows.Forms.Label
    Friend WithEvents lblTokskNmLike As System.Windows.Forms.Label
    Friend WithEvents txtTokskNm As MiteRio.Ctl_GcColorText
    Friend WithEvents chkUri As MiteRio.Ctl_ColorCheck
    Friend WithEvents lblUriYmd As System.Windows.Forms.Label
    Friend WithEvents txtUriYmdFr As MiteRio.Ctl_GcColorDate
    Friend WithEvents lblUriYmdKara As System.Windows.Forms.Label
    Friend WithEvents txtUriYmdTo As MiteRio.Ctl_GcColorDate
    Friend WithEvents lblUriDenNo As System.Windows.Forms.Label
    Friend WithEvents txtUriDenNoFr As MiteRio.Ctl_GcColorText
    Friend WithEvents lblUriDenNoKara As System.Windows.Forms.Label
    Friend WithEvents txtUriDenNoTo As MiteRio.Ctl_GcColorText
    Friend WithEvents chkNyk As MiteRio.Ctl_ColorCheck
    Friend WithEvents lblNykYmd As System.Windows.Forms.Label
    Friend WithEvents txtNykYmdFr As MiteRio.Ctl_GcColorDate
    Friend WithEvents lblNykYmdKara As System.Windows.Forms.Label
    Friend WithEvents txtNykYmdTo As MiteRio.Ctl_GcColorDate
    Friend WithEvents lblNykDenNo As System.Windows.Forms.Label
    Friend WithEvents txtNykDenNoFr As MiteRio.Ctl_GcColorText
    Friend WithEvents lblNykDenNoKara As System.Windows.Forms.Label
    Friend WithEvents txtNykDenNoTo As MiteRio.Ctl_GcColorText
    Friend WithEvents grpJoken As System.Windows.Forms.GroupBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents spdList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdList_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
