'------------------------------------------------------------------------------------------------
' コンボボックス
'------------------------------------------------------------------------------------------------
Public Class Ctl_GcColorCombo
    Inherits GrapeCity.Win.Editors.GcComboBox

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The container overload lets the designer add the box to the form's components so it is
    ''' disposed with the form.
    ''' </summary>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    '------------------------------------------------------------------------------------------------
    '[機能]  項目の追加（表示文字、Tag）
    '------------------------------------------------------------------------------------------------
    Public Sub AddList(ByVal PI_Text As String, ByVal PI_Tag As Object)
        ' Each item pairs its display text with a Tag value, which a caller can read back from the
        ' selected item.
        Me.Items.Add(New GrapeCity.Win.Editors.ListItem(PI_Text, PI_Tag))
    End Sub

End Class
