Imports FarPoint.Win.Spread

'------------------------------------------------------------------------------------------------
' 共通処理：スプレッド
'------------------------------------------------------------------------------------------------
Public Module SpdComm

    '------------------------------------------------------------------------------------------------
    '[機能]  アクティブ行の枠（フォーカスインジケータ）を太線に
    '------------------------------------------------------------------------------------------------
    Public Sub SetFocusIndicator(ByVal PI_Spd As FpSpread)
        ' Replaces the default focus frame with a solid blue frame two pixels thick around the
        ' active row.
        PI_Spd.FocusRenderer = New SolidFocusIndicatorRenderer(Color.Blue, 2)
    End Sub

    '------------------------------------------------------------------------------------------------
    '[機能]  Enterで行を移動させない（Enterは画面側の処理に使う）
    '------------------------------------------------------------------------------------------------
    Public Sub ChangeInputmap(ByVal PI_Spd As FpSpread)
        ' Both maps are changed: WhenFocused applies while the grid itself has focus and
        ' WhenAncestorOfFocused while a child such as a cell editor has it, so binding Enter to
        ' None in each stops the row move wherever focus sits in the grid.
        For Each mode As InputMapMode In New InputMapMode() {InputMapMode.WhenFocused, InputMapMode.WhenAncestorOfFocused}
            PI_Spd.GetInputMap(mode).Put(New Keystroke(Keys.Enter, Keys.None), SpreadActions.None)
        Next
    End Sub

End Module
