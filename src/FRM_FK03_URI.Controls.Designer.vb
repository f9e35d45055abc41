Partial Class FRM_FK03_URI
    Inherits System.Windows.Forms.Form

    Friend WithEvents tlpFoot As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents pnl1 As System.Windows.Forms.Panel
    Friend WithEvents Ani_ProgressRev1 As Ani_ProgressRev
    Friend WithEvents grpJoken1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlJoken1 As System.Windows.Forms.Panel
    Friend WithEvents grpJoken2 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlJoken2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTokskCd As MiteRio.Ctl_GcCdBox
    Friend WithEvents lblTokskRm As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtJyuNo_To As MiteRio.Ctl_GcColorText
    Friend WithEvents lblJyuNo_Between As System.Windows.Forms.Label
    Friend WithEvents txtJyuNo_Fr As MiteRio.Ctl_GcColorText
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlKeijoFl As System.Windows.Forms.Panel
    Friend WithEvents lblJyuNo_Title As System.Windows.Forms.Label
    Friend WithEvents txtDenYmd_Fr As MiteRio.Ctl_GcColorDate
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDenYmd_To As MiteRio.Ctl_GcColorDate
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents pnlSortField As System.Windows.Forms.Panel
    Friend WithEvents pnlSortOrder As System.Windows.Forms.Panel
    Friend WithEvents btnSyousai As System.Windows.Forms.Button
    Friend WithEvents btnJokenInit As System.Windows.Forms.Button
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents btnNone As System.Windows.Forms.Button
    Friend WithEvents btnDenpyo As System.Windows.Forms.Button
    Friend WithEvents grpKekka As System.Windows.Forms.GroupBox
    Friend WithEvents spd1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spd1_Main As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlJoken2Line_3 As System.Windows.Forms.Panel
    Friend WithEvents pnlJoken2Line_2 As System.Windows.Forms.Panel
    '検索条件_営業担当者
    Friend WithEvents lblTanRm As System.Windows.Forms.Label
    Friend WithEvents txtTanCd As MiteRio.Ctl_GcCdBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    '検索条件_部課
    Friend WithEvents lblBukaRm As System.Windows.Forms.Label
    Friend WithEvents txtBukaCd As MiteRio.Ctl_GcCdBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    '検索条件_事業
    Friend WithEvents cboJigyou As MiteRio.Ctl_GcColorCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlJoken2Line_1 As System.Windows.Forms.Panel
    '検索条件_納入先
    Friend WithEvents lblNounyuRm As System.Windows.Forms.Label
    Friend WithEvents txtNounyuCd As MiteRio.Ctl_GcCdBox
    Friend WithEvents lblNounyu_Title As System.Windows.Forms.Label
    Friend WithEvents pnlJoken2Line_7 As System.Windows.Forms.Panel
    '検索条件_入力者
    Friend WithEvents lblInpmanRm As System.Windows.Forms.Label
    Friend WithEvents txtInpmanCd As MiteRio.Ctl_GcCdBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents pnlJoken2Line_6 As System.Windows.Forms.Panel
    '検索条件_チェック無し検索
    Friend WithEvents pnlCheckMk As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtBikou_Like As MiteRio.Ctl_GcColorText
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents pnlJoken2Line_5 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtHinNm_Like As MiteRio.Ctl_GcColorText
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents pnlJoken2Line_4 As System.Windows.Forms.Panel
End Class
