'------------------------------------------------------------------------------------------------
' 数値入力コントロール
'------------------------------------------------------------------------------------------------
Public Class Ctl_GcColorNum
    Inherits GrapeCity.Win.Editors.GcNumber

    Public Property orgDisableArrowKeys As Boolean
    Public Property orgInvalidValueAction As GrapeCity.Win.Editors.ValueProcessOption
    Public Property orgMaxValue As Decimal
    Public Property orgMinValue As Decimal

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

End Class
