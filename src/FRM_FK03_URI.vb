' This is the designer half of a Windows Forms search form. It declares the input controls: text,
' code, date and numeric boxes, radio buttons for sort and status choices, and check boxes for
' approval and mark filters. It also declares two background workers, a hidden-code constant
' block, and fields for the initial conditions and the extracted DataSet. Dispose frees the
' designer's component container first and then hands off to the base form.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FRM_FK03_URI
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer path. The
        ' container stays Nothing when no designer component needed one, which is why it is
        ' checked before use.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the form's handle and child
        ' controls are torn down in both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring each control WithEvents lets the other half of the class attach handlers with
    ''' Handles clauses. If a control is renamed here, those clauses no longer compile.
    ''' </summary>
    Friend WithEvents lblKenmei_Fukumu As System.Windows.Forms.Label
    Friend WithEvents txtKenmei_Like As Ctl_GcColorText
    Friend WithEvents lblKenmei_Title As System.Windows.Forms.Label
    Friend WithEvents lblHinRm As System.Windows.Forms.Label
    Friend WithEvents txtHinCd As Ctl_GcCdBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTokskTno As MiteRio.Ctl_GcColorText
    Friend WithEvents lblTokskTno_Title As System.Windows.Forms.Label
    Friend WithEvents lblTekiNm_Fukumu As System.Windows.Forms.Label
    Friend WithEvents txtTekiNm_Like As MiteRio.Ctl_GcColorText
    Friend WithEvents lblTekiNm_Title As System.Windows.Forms.Label
    Friend WithEvents radKeijoFl_Sumi As Ctl_ColorRadio
    Friend WithEvents radKeijoFl_Mi As Ctl_ColorRadio
    Friend WithEvents radKeijoFl_Any As Ctl_ColorRadio
    Friend WithEvents radSortOrder_Desc As Ctl_ColorRadio
    Friend WithEvents radSortField_DenNo As Ctl_ColorRadio
    Friend WithEvents radSortField_DenYmd As Ctl_ColorRadio
    Friend WithEvents radSortOrder_Asc As Ctl_ColorRadio
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a thread-pool thread and raises RunWorkerCompleted on the
    ''' thread that started it. Control updates therefore belong in the completed or progress
    ''' events, not in DoWork.
    ''' </summary>
    Friend WithEvents SearchWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwKick As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtDenNo_To As MiteRio.Ctl_GcColorText
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDenNo_Fr As MiteRio.Ctl_GcColorText
    Friend WithEvents pnlLogData As System.Windows.Forms.Panel
    Friend WithEvents radLogData_Declude As Ctl_ColorRadio
    Friend WithEvents radLogData_Include As Ctl_ColorRadio
    Friend WithEvents lblLogData_Title As System.Windows.Forms.Label
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTokskNm_Like As Ctl_GcColorText
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtLastChgYmd_Fr As MiteRio.Ctl_GcColorDate
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents radSortField_ChgYmd As MiteRio.Ctl_ColorRadio
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtGotantou_Like As MiteRio.Ctl_GcColorText
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDenpyoKin_To As MiteRio.Ctl_GcColorNum
    Friend WithEvents txtDenpyoKin_Fr As MiteRio.Ctl_GcColorNum
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtBusyoNm_Like As MiteRio.Ctl_GcColorText
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblSrsrchTop As System.Windows.Forms.Label
    Friend WithEvents pnlApprove As System.Windows.Forms.Panel
    Friend WithEvents chkApproval_Save As Ctl_ColorCheck
    Friend WithEvents chkApproval_Back As Ctl_ColorCheck
    Friend WithEvents chkApproval_Request As Ctl_ColorCheck
    Friend WithEvents lblApprove_Title As System.Windows.Forms.Label
    Friend WithEvents chkApproval_ApproveEnd As Ctl_ColorCheck
    Friend WithEvents chkMarkNasi As Ctl_ColorCheck
    Friend WithEvents chkMarkAri As Ctl_ColorCheck
    Friend WithEvents lblKykNo_Title As System.Windows.Forms.Label
    Friend WithEvents txtKykNo_To As Ctl_GcColorText
    Friend WithEvents lblKykNo_Kara As Label
    Friend WithEvents txtKykNo_Fr As Ctl_GcColorText

#Region "定数定義"
    Private Const C_GAMEN_NAME As String = "売上伝票検索"
    ''' <summary>
    ''' A Const is substituted into the calling code at compile time, so changing the value of 5
    ''' takes effect only after a rebuild.
    ''' </summary>
    Private Const C_DISPCOL_WIDTH_MIN As Integer = 5 '列幅の最小値

    '個別設定画面のPGID
    Private Const C_URIDSP_PGID As String = "D11S"

    ''' <summary>
    ''' This executable file name is kept next to the PGID above, so the two values can be changed
    ''' together.
    ''' </summary>
    Private Const C_URIDSP_EXENAME As String = "FkHb_D11S.exe"

#End Region

    '変数定義
    Private m_InitialCond As FK03Uri.gtypFK03UriInitialCond
    ''' <summary>
    ''' The field starts as Nothing, so any code that reads it must allow for that until a DataSet
    ''' has been assigned.
    ''' </summary>
    Private m_ds As DataSet                   ' 抽出したデータセット

    ''' <summary>
    ''' Suspends the calling thread for the given milliseconds (managed Thread.Sleep). Called on the
    ''' UI thread, the form stops painting and ignores input for that whole time, so waits belong in
    ''' the background workers or must stay very short.
    ''' </summary>
    Private Shared Sub Sleep(ByVal dwMilliseconds As Integer)
        ' Thread.Sleep with 0 gives up the rest of the current time slice. Any negative value
        ' other than -1 raises ArgumentOutOfRangeException, and -1 waits forever.
        System.Threading.Thread.Sleep(dwMilliseconds)
    End Sub

End Class
