'------------------------------------------------------------------------------------------------
' 例：会社の共有設定を読み込んでから海外文書(発注)の詳細設定 FRM_DL46_002 を開き、OKで保存された内容を表示する
' (FK01 is initialised by the caller)
'------------------------------------------------------------------------------------------------
Public Module Dl46Example

    ''' <summary>
    ''' Loads the company's shared settings, opens the detail dialog and, only when it closes with
    ''' OK, prints the three places its values end up: the condition fields, the ini folder key and
    ''' the shared-settings row.
    ''' </summary>
    Public Sub Run(ByVal owner As Form)
        Dim rtn As DialogResult
        '共有設定の読み込み（DL46の起動時と同じ）
        Try
            MDL_DL46_001.ReadUnyo_Kyoyu()
        Catch ex As Exception
            MessageBox.Show(ex.Message, FK01.gstrPgID, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        ' DialogResult is read before ShowDialog is called, so an Abort at this point can only
        ' have been set while the dialog was being constructed.
        Using dlg As New FRM_DL46_002
            ' The dialog has already shown its message when set-up failed.
            If dlg.DialogResult = DialogResult.Abort Then
                Console.WriteLine("FRM_DL46_002: Abort")
                Exit Sub
            End If
            ' The result is kept in rtn because dlg is disposed at End Using and is not used after
            ' that.
            rtn = dlg.ShowDialog(owner)
        End Using
        Console.WriteLine("FRM_DL46_002: " & rtn.ToString())
        If rtn <> DialogResult.OK Then Exit Sub

        '条件（MDL_DL46_Main.m_Joken）
        Dim joken As Object = MDL_DL46_Main.m_Joken
        ' Only public fields are listed, and Convert.ToString turns a Nothing field into an empty
        ' string.
        For Each f As Reflection.FieldInfo In GetType(MDL_DL46_001.Joken).GetFields()
            Console.WriteLine("m_Joken." & f.Name & " = [" & Convert.ToString(f.GetValue(joken)) & "]")
        Next

        '出力先フォルダ（ini）
        Dim dir As String = ""
        ' Com05_IniGet leaves dir untouched when the key is missing, so the line prints as [].
        Com05.Com05_IniGet(FK01.gstrMyPgIniFullPath, "FRM_DL46_001", "ZenkaiDir", dir)
        Console.WriteLine("ini " & FK01.gstrMyPgIniFullPath & " [FRM_DL46_001] ZenkaiDir = [" & dir & "]")

        '共有設定（データベース）
        Dim ds As New DataSet
        ' Ok means at least one row came back, so Rows(0) exists; zero rows and a failed query
        ' both take the Else branch.
        If FK01.gcnnMain.ExecuteAdapter("SELECT * FROM M02_DL46_KYOYU WHERE KAISYA_CD = ?", ds, "KYOYU", FK01.gstrKaiCd) = Com01Def.Com01Err.Ok Then
            Dim dr As DataRow = ds.Tables("KYOYU").Rows(0)
            For Each col As DataColumn In ds.Tables("KYOYU").Columns
                Console.WriteLine("M02_DL46_KYOYU." & col.ColumnName.ToUpperInvariant() & " = [" & Convert.ToString(dr(col)) & "]")
            Next
        Else
            Console.WriteLine("M02_DL46_KYOYU: no row for " & FK01.gstrKaiCd)
        End If
    End Sub

End Module
