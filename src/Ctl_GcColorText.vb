'------------------------------------------------------------------------------------------------
' 文字入力コントロール
'------------------------------------------------------------------------------------------------
Public Class Ctl_GcColorText
    Inherits GrapeCity.Win.Editors.GcTextBox

    Public Sub New()
    End Sub

    ''' <summary>
    ''' This overload lets the designer register the box in the form's container.
    ''' </summary>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

End Class
