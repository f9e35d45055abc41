' Example for the dialogs that nothing in the program opens: logs in as the suite's programs do,
' makes an owner window, opens the dialog the first argument names and prints what it handed back.
'   DialogExample.exe <fk03|dl46> 会社CD 入力担当者CD 端末名 端末名称
Public Module Program

    <STAThread>
    Public Function Main(ByVal args As String()) As Integer
        If args.Length < 5 Then
            Console.Error.WriteLine("usage: DialogExample <fk03|dl46> 会社CD 入力担当者CD 端末名 端末名称")
            Return 2
        End If
        Dim dialog As String = args(0).ToLowerInvariant()
        FK01.garrLoginArgs = args.Skip(1).ToArray()
        FK01.gstrPgID = dialog.ToUpperInvariant()
        Application.EnableVisualStyles()

        Dim msg As String = ""
        If FK01.FK01_Initialize(True, msg) <> 0 Then
            MessageBox.Show(msg, FK01.gstrPgID, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 1
        End If
        Try
            Using owner As New Form With {.Name = "DialogExample", .Text = "DialogExample", .StartPosition = FormStartPosition.CenterScreen}
                owner.Show()
                Select Case dialog
                    Case "fk03"
                        Fk03Example.Run(owner)
                    Case "dl46"
                        Dl46Example.Run(owner)
                    Case Else
                        Console.Error.WriteLine("unknown dialog: " & args(0))
                        Return 2
                End Select
            End Using
        Finally
            FK01.FK01_Finalize()
        End Try
        Return 0
    End Function

End Module
