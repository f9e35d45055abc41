' Detects whether another program screen is currently shown, and reads active-program records for
' this terminal and company. CheckHyojiPG calls FK01's display check in a loop, bringing a shown
' screen to the front and asking the user to close it, until the screen is gone or the user gives
' up. ReadPgHandle queries C14_ACTIVE_PG through the shared connection. Both functions return 0 on
' success, keep -255 on failure, and pass any error text back through PO_ErrMsg.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class FRM_FK03_URI
    Inherits System.Windows.Forms.Form

#Region "コントロールの宣言"

    'このソース内で使われているコントロールの宣言
#End Region

#Region "定数宣言"
    '処理名

#End Region

#Region "列挙体（メンバ定数）定義"

#End Region

#Region "変数宣言"


#End Region

    '-------------------------------------------------------------------------------
    ' 機能　: 画面表示中PG確認
    '
    ' 返り値: 0:false（OK以外が返ったらメッセージ出力し、関数から抜ける）:
    '
    ' 機能説明:
    '         表示中の場合はメッセージを出力し、OKボタンを押された場合、再度チェック
    '         を行う。キャンセルボタンを押された場合、関数を終了する。
    '
    ' 備考  :
    '
    '-------------------------------------------------------------------------------
    Private Function CheckHyojiPG(ByVal PI_TargetPgId As String, ByVal PI_TargetPgNm As String, _
                                   ByVal PI_SyoriNm As String, ByRef PO_ErrMsg As String) As Integer

        ' Stays -255 unless the check reports no shown screen, so Cancel, a failed bring-to-front
        ' or any unexpected status all return -255.
        Dim rtn As Integer = -255
        Dim iTargetPgHandle As IntPtr

        Try
            PO_ErrMsg = ""

            Do
                Select Case FK01.FK01_FncCheckHyojiPG(PI_TargetPgId, iTargetPgHandle, PO_ErrMsg)
                    Case 0
                        '表示中PGなし（OK)
                        rtn = 0
                        Exit Do
                    Case 15
                        '表示中PGあり
                        If FK01.FK01_FncToTopGamen(iTargetPgHandle, PO_ErrMsg) < 0 Then
                            Exit Do
                        End If
                        ' After OK the Select ends without leaving the loop, so the check runs
                        ' again, and a screen that is still shown brings the prompt back.
                        Select Case MessageBox.Show(PI_TargetPgNm & "画面は表示中です。" & PI_TargetPgNm & "画面を閉じてからOKボタンをクリックしてください。" & vbCrLf & PI_SyoriNm & "をしない場合は「キャンセル」をクリックしてください", C_GAMEN_NAME, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                            Case DialogResult.Cancel
                                Exit Do
                        End Select
                    Case Else
                        Exit Do
                End Select
            Loop

        Catch ex As Exception
            Dim trace As StackFrame = (New StackTrace()).GetFrame(0)
            PO_ErrMsg = ex.Message + vbCrLf + vbCrLf + trace.GetMethod().ReflectedType.ToString + vbCrLf + trace.GetMethod().Name
        End Try

        Return rtn

    End Function


    '-------------------------------------------------------------------------------
    ' 機能　: 起動PGテーブルから指定のPGハンドルを読み込む
    '
    ' 返り値:
    '
    ' 機能説明:
    '
    ' 備考  :
    '
    '-------------------------------------------------------------------------------
    Private Function ReadPgHandle(ByVal PI_PgId As String, ByRef PO_ErrMsg As String) As Integer

        Dim rtn As Integer = -255
        Dim sSQL As String
        Dim jErr As Com01Def.Com01Err
        Dim dsWk As DataSet = Nothing

        Try
            PO_ErrMsg = ""

            ' Trimming before the empty check means an ID made only of spaces is rejected as
            ' missing.
            PI_PgId = Trim(PI_PgId)

            If PI_PgId = "" Then
                PO_ErrMsg = "プログラムIDが指定されていません。"
                Exit Try
            End If

            sSQL = ""
            sSQL = sSQL & "SELECT HWND "
            sSQL = sSQL & "FROM C14_ACTIVE_PG "
            sSQL = sSQL & "WHERE "
            ' A zero HWND counts as having no handle, so such rows are never selected.
            sSQL = sSQL & " HWND <> 0 AND "
            ' Single quotes are doubled so that each value stays inside its SQL string literal.
            sSQL = sSQL & " PG_ID = '" & Replace(PI_PgId, "'", "''") & "' AND "
            sSQL = sSQL & " TANID = '" & Replace(FK01.gstrTanmatu, "'", "''") & "' AND "
            sSQL = sSQL & " KAISYA_CD = '" & Replace(FK01.gstrKaiCd, "'", "''") & "' "

            dsWk = New DataSet
            jErr = FK01.gcnnMain.ExecuteAdapter(sSQL, dsWk, "")
            If jErr <> Com01Def.Com01Err.Ok Then
                ' Inv becomes 15 with no message, which keeps it apart from a read failure; a read
                ' failure keeps -255 and sets a message.
                If jErr = Com01Def.Com01Err.Inv Then
                    rtn = 15
                Else
                    PO_ErrMsg = "起動PGテーブルの読み込みに失敗しました。"
                End If
                Exit Try
            End If

            rtn = 0

        Catch ex As Exception
            Dim trace As StackFrame = (New StackTrace()).GetFrame(0)
            PO_ErrMsg = ex.Message + vbCrLf + vbCrLf + trace.GetMethod().ReflectedType.ToString + vbCrLf + trace.GetMethod().Name
        Finally
            ' Errors from Dispose are swallowed here so that they cannot replace the result or
            ' message already set.
            Try
                If dsWk IsNot Nothing Then
                    dsWk.Dispose()
                    dsWk = Nothing
                End If
            Catch ex As Exception
                'DO NOTHING
            End Try
        End Try

        Return rtn

    End Function
End Class
