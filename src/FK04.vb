Imports System.Drawing.Printing

'------------------------------------------------------------------------------------------------
' 共通処理：コンボボックス・プリンター
'------------------------------------------------------------------------------------------------
Public Module FK04

    '------------------------------------------------------------------------------------------------
    '[機能]  事業所コンボの設定（表示：略名、Tag：事業所CD）。PI_Blank=Trueなら先頭に空白（Tag ""）
    '[戻値]  0:正常 / -255:エラー
    '------------------------------------------------------------------------------------------------
    Public Function FK04_SetCombo_Jigyou(ByVal PI_Blank As Boolean, ByRef PO_ErrMsg As String, ByVal PI_Combo As Ctl_GcColorCombo) As Integer
        Try
            PO_ErrMsg = ""
            Dim ds As New DataSet
            ' Only rows whose SIYO_KBN equals the SiyoOn value are loaded, in JIGYOU_CD order.
            If FK01.gcnnMain.ExecuteAdapter("SELECT JIGYOU_CD, JIGYOU_RM FROM M21_JIGYOU WHERE KAISYA_CD = ? AND SIYO_KBN = ? ORDER BY JIGYOU_CD",
                                            ds, "JIGYOU", FK01.gstrKaiCd, CInt(FK02.FK02Siyokbn.SiyoOn)) < 0 Then
                PO_ErrMsg = "事業所の読み込みに失敗しました"
                Return -255
            End If
            ' The items are cleared only after a successful read, so on failure the combo keeps
            ' its old list.
            PI_Combo.Items.Clear()
            ' The blank entry goes in first, so it sits at index 0 ahead of every offices row.
            If PI_Blank Then PI_Combo.AddList("", "")
            For Each dr As DataRow In ds.Tables("JIGYOU").Rows
                PI_Combo.AddList(CStr(dr("JIGYOU_RM")), CStr(dr("JIGYOU_CD")))
            Next
            Return 0
        Catch ex As Exception
            PO_ErrMsg = ex.Message
            Return -255
        End Try
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  Tag（PI_Kbn=1なら表示文字）がPI_Valueの項目の位置。なければPI_NotFoundIdx
    '        PI_Select=Trueならその位置を選択する
    '------------------------------------------------------------------------------------------------
    Public Function FK04_GetComboSelectIndex(ByVal PI_Combo As Ctl_GcColorCombo, ByVal PI_Value As String, ByVal PI_Select As Boolean,
                                             ByVal PI_NotFoundIdx As Integer, ByVal PI_Kbn As Integer) As Integer
        Dim idx As Integer = PI_NotFoundIdx
        For i As Integer = 0 To PI_Combo.Items.Count - 1
            Dim item As GrapeCity.Win.Editors.ListItem = CType(PI_Combo.Items(i), GrapeCity.Win.Editors.ListItem)
            ' A Nothing PI_Value is treated as "", so it matches the blank item. CStr of a Nothing
            ' Tag also gives "".
            If CStr(If(PI_Kbn = 1, item.Text, item.Tag)) = If(PI_Value, "") Then
                idx = i
                Exit For
            End If
        Next
        ' A not-found index past the end of the list becomes -1, which clears the selection when
        ' PI_Select is True. An in-range not-found index is used as it is.
        If idx >= PI_Combo.Items.Count Then idx = -1
        If PI_Select Then PI_Combo.SelectedIndex = idx
        Return idx
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  この端末のプリンター一覧（PO_Default：通常使うプリンター）
    '------------------------------------------------------------------------------------------------
    Public Function FK04_GetPrinter(ByRef PO_Default As String) As String()
        Dim lst As New List(Of String)
        For Each nm As String In PrinterSettings.InstalledPrinters
            lst.Add(nm)
        Next
        ' A new PrinterSettings starts on the default printer, so its name is that default.
        PO_Default = New PrinterSettings().PrinterName
        Return lst.ToArray()
    End Function

End Module
