' Starts the program. It guards against a second instance with a named mutex, initializes the
' shared FK01 layer, logs the start, runs ReceiptForm, then finalizes. Errors are collected in
' strErrMsg and shown once in the Finally block, which also releases the mutex when this process
' holds it.
Option Explicit On
Option Strict On

Imports System

Module MDL_DL13_Main


    '------------------------------------------------------------------------------------------------
    '   定数
    '------------------------------------------------------------------------------------------------
    Public Const C_MSGBOX_TITLE As String = "領収書"
    Public Const ProgramId As String = "DL13"

    '帳票タイトル
    Public Const C_DOCUMENT_TITLE_PACKING As String = "PACKING LIST"
    Public Const C_DOCUMENT_TITLE_INVOICE As String = "INVOICE"

    '------------------------------------------------------------------------------------------------
    '   変数
    '------------------------------------------------------------------------------------------------
    Private m_mutex As Threading.Mutex
    ''' <summary>
    ''' Read by DenpyoQuery when building and running the slip queries.
    ''' </summary>
    Public m_Joken As DenpyoQuery.Joken = Nothing  '条件
    ''' <summary>
    ''' Replaced by GetData_Denpyo with the merged, sorted slips.
    ''' </summary>
    Public m_dtDenpyo As DataTable
    Public m_frmSyori As FRM_COM09_001 = Nothing
    Public m_iniKeyPrinterNm As String = "ZenkaiPrinterName"
    Public m_dtPrintOn As DataTable

    '------------------------------------------------------------------------------------------------
    '[機能]  Main処理
    '------------------------------------------------------------------------------------------------
    Sub Main()
        Dim strErrMsg As String = ""
        Dim strMutexName As String
        Dim bMutex As Boolean = False

        Try
            '二重起動チェック
            bMutex = False
            ' Mutex names treat backslash as a namespace separator, so all backslashes are
            ' removed; the path plus executable name ties the lock to this install location.
            strMutexName = Replace(My.Application.Info.DirectoryPath & My.Application.Info.AssemblyName & ".exe", "\", "")
            m_mutex = New System.Threading.Mutex(False, strMutexName) 'Mutexオブジェクトの作成
            ' A zero timeout makes the check immediate; False means another process owns the
            ' mutex.
            If m_mutex.WaitOne(0, False) = False Then
                bMutex = False
                MessageBox.Show("このアプリケーションを複数起動することはできません", _
                                C_MSGBOX_TITLE, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                Application.Exit()
            Else
                bMutex = True
                Application.EnableVisualStyles()
                Application.SetCompatibleTextRenderingDefault(False)

                'FK01 初期処理
                gstrPgID = ProgramId
                ' Exit Sub still runs Finally, which shows any message the initializer returned
                ' and releases the mutex.
                If FK01.FK01_Initialize(True, strErrMsg) <> 0 Then Exit Sub

                '操作ログ書込み
                FK01.FK01_WriteOpeLog("起動", "")

                'プログラム起動
                Using frmParent As ReceiptForm = New ReceiptForm()
                    ' A form whose DialogResult is already Abort after construction is disposed
                    ' without being shown.
                    If frmParent.DialogResult <> DialogResult.Abort Then
                        Application.Run(frmParent)
                    End If
                End Using

                'FK01 終了処理
                FK01.FK01_Finalize()
            End If
        Catch ex As Exception
            Dim trace As StackFrame = New StackTrace().GetFrame(0)
            strErrMsg = ex.Message & vbNewLine & vbNewLine & trace.GetMethod().ToString()
        Finally
            If strErrMsg <> "" Then
                MessageBox.Show(strErrMsg, _
                                C_MSGBOX_TITLE, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
            End If
            If bMutex = True Then
                ' Only an owned mutex is released, because ReleaseMutex on one this thread does
                ' not own throws.
                m_mutex.ReleaseMutex()
            End If
        End Try

    End Sub

End Module
