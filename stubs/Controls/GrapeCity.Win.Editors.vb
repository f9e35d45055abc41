' Stand-in for GrapeCity.Win.Editors (InputMan), a third-party input-control library that no
' registry serves. Plain Windows Forms controls with only the members this program uses: the
' settings the designers make are stored, and text, values, items and selection work for real.

Namespace GrapeCity.Win.Editors

    Public Enum CrLfMode
        [Default]
        Replace
    End Enum

    Public Enum AllowSpace
        None
        Narrow
        Normal
        Disabled
    End Enum

    Public Enum EllipsisMode
        None
        EllipsisEnd
        Show
    End Enum

    Public Enum FlatStyleEx
        System
        Flat
    End Enum

    Public Enum LengthUnit
        Character
        [Byte]
    End Enum

    Public Enum TabCharMode
        [Default]
        Replace
    End Enum

    Public Enum HighlightText
        None
        All
    End Enum

    Public Enum ValueProcessOption
        Raise
        Reset
        UseValidator
    End Enum

    Public Enum ValueSignControl
        Both
        NegativeOnly
    End Enum

    Public Class DropDownSettings
        Public Property AllowDrop As Boolean = True
        Public Property AllowResize As Boolean = True
    End Class

    Public Class SpinSettings
        Public Property AllowSpin As Boolean = True
        Public Property SpinOnKeys As Boolean = True
        Public Property Wrap As Boolean = True
    End Class

    Public Class ItemStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
    End Class

    Public Class ListHeaderPane
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>A button beside the edit field.</summary>
    Public Class SideButtonBase
        Public Property Name As String
    End Class

    ''' <summary>Up/down buttons; the number box they sit on steps by one.</summary>
    Public Class SpinButton
        Inherits SideButtonBase
    End Class

    Public Class SideButtonCollection
        Inherits List(Of SideButtonBase)
    End Class

    ''' <summary>What the edit boxes share: the InputMan settings are stored only.</summary>
    Public MustInherit Class GcEditBase
        Inherits TextBox
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AcceptsCrLf As CrLfMode
        Public Property ContentAlignment As ContentAlignment
        ''' <summary>
        ''' DisabledBackColor and DisabledForeColor are only stored in this stub; in InputMan they
        ''' set the colors the box shows while it is disabled.
        ''' </summary>
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        Public Property FlatStyle As FlatStyleEx
        Public ReadOnly Property DropDown As New DropDownSettings

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GcTextBox
        Inherits GcEditBase

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property AcceptsTabChar As TabCharMode
        Public Property AllowSpace As AllowSpace
        Public Property Ellipsis As EllipsisMode
        Public Property Format As String = ""
        Public Property HighlightText As Boolean
        Public Property MaxLengthUnit As LengthUnit
    End Class

    ''' <summary>Date box: shows the date as yyyy/MM/dd; Value is Nothing while the text is no date.</summary>
    Public Class GcDate
        Inherits GcEditBase

        Public Const DisplayFormat As String = "yyyy/MM/dd"

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property HighlightText As HighlightText
        ''' <summary>
        ''' PromptChar is only stored here, so an empty date shows no prompt characters, unlike
        ''' InputMan's GcDate, which fills empty fields with it.
        ''' </summary>
        Public Property PromptChar As Char = "_"c
        Public ReadOnly Property Spin As New SpinSettings

        ''' <summary>Text set as yyyyMMdd (as programs set dates) is shown as yyyy/MM/dd.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal v As String)
                Dim d As Date
                If v IsNot Nothing AndAlso Date.TryParseExact(v.Trim(), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then
                    v = d.ToString(DisplayFormat, Globalization.CultureInfo.InvariantCulture)
                End If
                MyBase.Text = v
            End Set
        End Property

        Public Property Value As Date?
            Get
                Dim d As Date
                If Date.TryParseExact(Text.Trim(), DisplayFormat, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then
                    Return d
                End If
                Return Nothing
            End Get
            Set(ByVal v As Date?)
                Text = If(v.HasValue, v.Value.ToString(DisplayFormat, Globalization.CultureInfo.InvariantCulture), "")
            End Set
        End Property
    End Class

    Public Class NumberIntegerPartField
        Public Property MaxDigits As Integer = 9
        Public Property GroupSizes As Integer()
    End Class

    Public Class NumberDecimalPartField
        Public Property MaxDigits As Integer
    End Class

    Public Class NumberFields
        Public ReadOnly Property IntegerPart As New NumberIntegerPartField
        Public ReadOnly Property DecimalPart As New NumberDecimalPartField
    End Class

    ''' <summary>Number box: Value is Nothing while the text is empty or no number.</summary>
    Public Class GcNumber
        Inherits GcEditBase

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property HighlightText As Boolean
        Public Property ValueSign As Integer
        ''' <summary>
        ''' The spin settings are only stored in this stub: no key or button steps the value, unlike
        ''' InputMan's GcNumber.
        ''' </summary>
        Public ReadOnly Property Spin As New SpinSettings
        Public ReadOnly Property Fields As New NumberFields
        Public ReadOnly Property SideButtons As New SideButtonCollection

        Public Property Value As Decimal?
            Get
                Dim d As Decimal
                If Decimal.TryParse(Text.Trim(), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, d) Then
                    Return d
                End If
                Return Nothing
            End Get
            Set(ByVal v As Decimal?)
                Text = If(v.HasValue, v.Value.ToString(Globalization.CultureInfo.InvariantCulture), "")
            End Set
        End Property
    End Class

    ''' <summary>An item of a GcComboBox: the shown text and a tag.</summary>
    Public Class ListItem
        Public Property Text As String
        Public Property Tag As Object

        Public Sub New(ByVal text As String, ByVal tag As Object)
            Me.Text = text
            Me.Tag = tag
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>Combo box whose items are ListItems.</summary>
    Public Class GcComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AcceptsCrLf As CrLfMode
        Public Property ContentAlignment As ContentAlignment
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        Public Shadows Property FlatStyle As FlatStyleEx
        ''' <summary>
        ''' ReadOnly is only stored here, so the user can still edit the text and pick items, unlike
        ''' InputMan's GcComboBox.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
        Public Property Modified As Boolean
        Public Shadows ReadOnly Property DropDown As New DropDownSettings
        Public ReadOnly Property Spin As New SpinSettings
        Public ReadOnly Property ListDisabledItemStyle As New ItemStyle
        Public ReadOnly Property ListHeaderPane As New ListHeaderPane

        Public Shadows ReadOnly Property SelectedItem As ListItem
            Get
                Return TryCast(MyBase.SelectedItem, ListItem)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Runs an action when a key is pressed on a control it is set on.</summary>
    Public Class GcShortcut
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetShortcut(ByVal target As Control, ByVal key As Keys, ByVal action As Action(Of Control))
            AddHandler target.KeyDown,
                Sub(sender As Object, e As KeyEventArgs)
                    If e.KeyData = key AndAlso Not e.Handled Then
                        e.Handled = True
                        e.SuppressKeyPress = True
                        action(target)
                    End If
                End Sub
        End Sub
    End Class

End Namespace
