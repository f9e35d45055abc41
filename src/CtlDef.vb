'------------------------------------------------------------------------------------------------
' 共通定義：コントロール
'------------------------------------------------------------------------------------------------
Public Module CtlDef

    ''' <summary>Back color of a box that cannot be edited.</summary>
    Public lockedBackColor As Color = Color.FromArgb(219, 255, 150)

    '------------------------------------------------------------------------------------------------
    '[機能]  PI_Parent以下の入力コントロール（PI_ExcptNmの名前を除く）にショートカットを設定
    '        PI_EnterNext=True：Enterで次、Shift+Enterで前の項目へ
    '------------------------------------------------------------------------------------------------
    Public Sub SetShortcuts(ByVal PI_Parent As Control, ByVal PI_Shortcut As GrapeCity.Win.Editors.GcShortcut,
                            ByVal PI_ExcptNm As String(), ByVal PI_EnterNext As Boolean)
        For Each ctl As Control In PI_Parent.Controls
            ' An excluded control is skipped together with every control inside it, because
            ' Continue For also skips the recursive call.
            If PI_ExcptNm IsNot Nothing AndAlso PI_ExcptNm.Contains(ctl.Name) Then Continue For
            ' AndAlso binds tighter than OrElse, so the test matches text boxes, combo boxes, and
            ' button-based controls that are not plain Buttons.
            If TypeOf ctl Is TextBoxBase OrElse TypeOf ctl Is ComboBox OrElse TypeOf ctl Is ButtonBase AndAlso Not TypeOf ctl Is Button Then
                SetShortcuts_Control(ctl, PI_Shortcut, PI_ExcptNm, PI_EnterNext)
            Else
                ' Every other control, plain Buttons included, is treated as a container and
                ' walked recursively, so controls nested in panels are covered.
                SetShortcuts(ctl, PI_Shortcut, PI_ExcptNm, PI_EnterNext)
            End If
        Next
    End Sub

    '------------------------------------------------------------------------------------------------
    '[機能]  一つのコントロールにショートカットを設定
    '------------------------------------------------------------------------------------------------
    Public Sub SetShortcuts_Control(ByVal PI_Ctl As Control, ByVal PI_Shortcut As GrapeCity.Win.Editors.GcShortcut,
                                    ByVal PI_ExcptNm As String(), ByVal PI_EnterNext As Boolean)
        ' When PI_EnterNext is False, no shortcut is set on the control.
        If Not PI_EnterNext Then Exit Sub
        ' The arguments to SelectNextControl are forward, tab stops only, nested controls
        ' included, and wrap, so Enter on the last field goes back to the first.
        PI_Shortcut.SetShortcut(PI_Ctl, Keys.Enter, Sub(c) c.FindForm().SelectNextControl(c, True, True, True, True))
        PI_Shortcut.SetShortcut(PI_Ctl, Keys.Enter Or Keys.Shift, Sub(c) c.FindForm().SelectNextControl(c, False, True, True, True))
    End Sub

    '------------------------------------------------------------------------------------------------
    '[機能]  コンボボックスのリストが開いているか
    '------------------------------------------------------------------------------------------------
    Public Function GetCustomControlIsDroppedDown(ByVal PI_Ctl As Object) As Boolean
        Dim cbo As ComboBox = TryCast(PI_Ctl, ComboBox)
        ' Anything that is not a ComboBox gives False.
        Return cbo IsNot Nothing AndAlso cbo.DroppedDown
    End Function

End Module
