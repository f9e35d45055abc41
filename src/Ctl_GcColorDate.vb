'------------------------------------------------------------------------------------------------
' 日付入力コントロール
'------------------------------------------------------------------------------------------------
Public Class Ctl_GcColorDate
    Inherits GrapeCity.Win.Editors.GcDate

    Public Property orgInvalidValueAction As GrapeCity.Win.Editors.ValueProcessOption
    ''' <summary>
    ''' Both bounds are kept as strings that default to empty; this class only stores them.
    ''' </summary>
    Public Property orgMaxValue As String = ""
    Public Property orgMinValue As String = ""

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

End Class
