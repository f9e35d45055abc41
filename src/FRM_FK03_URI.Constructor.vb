' Builds the form from an initial-condition value: the constructor stores it, then runs
' MyInitialize, which reports problems through an error-message string instead of throwing. Any
' exception becomes the same kind of message, so both paths meet in one Finally block that shows
' it and sets the dialog result to Abort. The fields hold the startup values of two search dates,
' heights for the second search-condition group, and first-run flags.
Option Explicit On

Imports System.Data.Odbc
Imports Pao.Utility
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan
Imports GrapeCity.Win.Editors.Formatting
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Fields
Imports FarPoint.Win
Imports System.ComponentModel

Partial Public Class FRM_FK03_URI
    Inherits System.Windows.Forms.Form

    '=========================================================================
    '　変数宣言
    '=========================================================================
    '▼▼▼クラス用パブリック定数▼▼▼
#Region "クラス用パブリック定数"
#End Region

    '▼▼▼クラス用パブリック変数▼▼▼
#Region "クラス用パブリック変数"
#End Region

    '▼▼▼クラス用変数▼▼▼
#Region "クラス用変数"
    Private m_sSearchYmd_1_Def As String = ""    '利用するシステム日付#1の初期起動時の値
    Private m_sSearchYmd_2_Def As String = ""    '利用するシステム日付#2の初期起動時の値

    Private m_nGrpJoken2Height_Disp As Integer = 171      '検索条件(2)表示時の高さ
    Private m_nGrpJoken2Height_Hide As Integer = 20       '検索条件(2)非表示時の高さ
    Private m_IsDispJoken2 As Boolean = True                '検索条件(2)が表示されているならtrue

    Private m_sSql As String = ""
    Private m_nSelectRowIdx As Integer = -1

    Private m_IsFirstCall As Boolean = True              '初回起動時の処理中の場合にtrueにする
    Private m_RefreshOnly_On_Knsk As Boolean = False
    Private m_sIniSectionNm As String = ""

    Private m_sBgErrMsg As String = ""

#End Region

    '=========================================================================
    'コンストラクタ
    '=========================================================================
    Public Sub New(ByVal PI_InitialCond As FK03Uri.gtypFK03UriInitialCond)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' Empty means success; MyInitialize fills it on failure, and the Finally block acts only
        ' when it is non-empty.
        Dim sErrMsg As String = ""

        Try

            m_InitialCond = PI_InitialCond

            '初期処理
            MyInitialize(sErrMsg)

        Catch ex As Exception
            ' Frame 0 of a fresh stack trace is this constructor, so the message names this class
            ' and its constructor, not the place where the exception arose.
            Dim st As StackFrame = New StackTrace().GetFrame(0)
            sErrMsg = ex.Message & vbCrLf & vbCrLf &
                      st.GetMethod().ReflectedType.ToString & vbCrLf &
                      st.GetMethod().Name
        Finally
            If sErrMsg <> "" Then
                MessageBox.Show(sErrMsg, C_GAMEN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Set after either kind of failure, whether MyInitialize reported it or an
                ' exception was caught.
                Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            End If
        End Try

    End Sub

End Class
