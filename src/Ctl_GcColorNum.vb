'------------------------------------------------------------------------------------------------
' 数値入力コントロール
'------------------------------------------------------------------------------------------------
Public Class Ctl_GcColorNum
    Inherits GrapeCity.Win.Editors.GcNumber

    Public Property orgDisableArrowKeys As Boolean
    Public Property orgInvalidValueAction As GrapeCity.Win.Editors.ValueProcessOption
    ''' <summary>
    ''' These Decimal bounds are only stored here; they are not passed to the base control.
    ''' </summary>
    Public Property orgMaxValue As Decimal
    Public Property orgMinValue As Decimal
    Public Property AllowDeleteToNull As Boolean    'Deleteで空にできる（設定のみ）

    '------------------------------------------------------------------------------------------------
    '[機能]  表示の書式：小数桁数と桁区切り文字（設定のみ）
    '------------------------------------------------------------------------------------------------
    Public Sub SetDisplayFields(ByVal PI_DecimalDigits As Integer, ByVal PI_Separator As String)
        m_DisplayDecimalDigits = PI_DecimalDigits
        m_DisplaySeparator = PI_Separator
    End Sub
    Private m_DisplayDecimalDigits As Integer
    Private m_DisplaySeparator As String = ""

    '------------------------------------------------------------------------------------------------
    '[機能]  入力の桁数：整数部と小数部（PI_Suffix：後ろに付ける文字、設定のみ）
    '------------------------------------------------------------------------------------------------
    Public Sub SetInputFields(ByVal PI_IntegerDigits As Integer, ByVal PI_DecimalDigits As Integer, ByVal PI_Suffix As String)
        ' The digit limits are applied to the base control's input fields; for example, 5 and 2
        ' allow entry up to 99999.99.
        Fields.IntegerPart.MaxDigits = PI_IntegerDigits
        Fields.DecimalPart.MaxDigits = PI_DecimalDigits
        m_InputSuffix = PI_Suffix
    End Sub
    Private m_InputSuffix As String = ""

    Public Sub New()
    End Sub

    ''' <summary>
    ''' This overload registers the control in the designer's container so the form disposes it.
    ''' </summary>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

End Class
