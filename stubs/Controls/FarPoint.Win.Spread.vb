' Stand-in for FarPoint.Win.Spread (Spread for Windows Forms), a third-party grid control that no
' registry serves. A plain Windows Forms control with only the members this program uses: it keeps
' sheets, rows, columns, headers and cell values, draws a plain grid (column headers, rows, cell
' text, the active and selected rows highlighted, scroll bars), selects and activates rows with the
' mouse and the arrow keys and raises CellDoubleClick and ColumnWidthChanged. Style, skin and other
' settings the designers make are stored only, except the colours the grid is drawn with.

Namespace FarPoint.Win

    Public Enum VisualStyles
        [Auto]
        [On]
        [Off]
    End Enum

End Namespace

Namespace FarPoint.Win.Spread.Model

    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    ''' <summary>A block of cells; a column (count) of -1 stands for whole rows.</summary>
    Public Class CellRange
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer

        Public Sub New(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer)
            Me.Row = row
            Me.Column = column
            Me.RowCount = rowCount
            Me.ColumnCount = columnCount
        End Sub
    End Class

    ''' <summary>The selected blocks of a sheet.</summary>
    Public Class DefaultSheetSelectionModel
        Private ReadOnly m_Ranges As New List(Of CellRange)

        Friend Event Changed As EventHandler

        Public Sub ClearSelection()
            m_Ranges.Clear()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub AddSelection(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer)
            m_Ranges.Add(New CellRange(row, column, rowCount, columnCount))
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Function IsSelected(ByVal row As Integer, ByVal column As Integer) As Boolean
            For Each r As CellRange In m_Ranges
                If row >= r.Row AndAlso row < r.Row + r.RowCount AndAlso
                   (r.Column < 0 OrElse column < 0 OrElse (column >= r.Column AndAlso column < r.Column + r.ColumnCount)) Then Return True
            Next
            Return False
        End Function

        ''' <summary>Takes one row out of every block that holds it.</summary>
        Friend Sub RemoveRow(ByVal row As Integer)
            For i As Integer = m_Ranges.Count - 1 To 0 Step -1
                Dim r As CellRange = m_Ranges(i)
                If row >= r.Row AndAlso row < r.Row + r.RowCount Then
                    m_Ranges.RemoveAt(i)
                    If row + 1 < r.Row + r.RowCount Then m_Ranges.Insert(i, New CellRange(row + 1, r.Column, r.Row + r.RowCount - row - 1, r.ColumnCount))
                    If row > r.Row Then m_Ranges.Insert(i, New CellRange(r.Row, r.Column, row - r.Row, r.ColumnCount))
                End If
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend ReadOnly Property Ranges As List(Of CellRange)
            Get
                Return m_Ranges
            End Get
        End Property
    End Class

End Namespace

Namespace FarPoint.Win.Spread.CellType

    ''' <summary>How a cell's value is shown as text.</summary>
    Public MustInherit Class BaseCellType
        Public MustOverride Function Format(ByVal value As Object) As String
    End Class

    Public Class TextCellType
        Inherits BaseCellType

        Public Overrides Function Format(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value)
        End Function
    End Class

    Public Class CurrencyCellType
        Inherits BaseCellType

        ''' <summary>-1: the culture's currency digits.</summary>
        Public Property DecimalPlaces As Integer = -1
        Public Property MaximumValue As Decimal = Decimal.MaxValue
        Public Property MinimumValue As Decimal = Decimal.MinValue
        Public Property NegativeRed As Boolean
        Public Property ShowCurrencySymbol As Boolean = True
        Public Property ShowSeparator As Boolean

        Public Overrides Function Format(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then Return If(value Is Nothing OrElse IsDBNull(value), "", CStr(value))
            Dim nfi As Globalization.NumberFormatInfo = Globalization.NumberFormatInfo.CurrentInfo
            Dim digits As Integer = If(DecimalPlaces < 0, nfi.CurrencyDecimalDigits, DecimalPlaces)
            Dim s As String = CDec(value).ToString(If(ShowSeparator, "N", "F") & digits, nfi)
            Return If(ShowCurrencySymbol, nfi.CurrencySymbol & s, s)
        End Function
    End Class

    Public Enum DateTimeFormat
        ShortDate
        UserDefined
    End Enum

    Public Class DateTimeCellType
        Inherits BaseCellType

        Public Property Calendar As Globalization.Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property DateDefault As Date
        Public Property DateTimeFormat As DateTimeFormat = DateTimeFormat.ShortDate
        Public Property MaximumTime As TimeSpan
        Public Property TimeDefault As Date
        Public Property UserDefinedFormat As String = ""

        ''' <summary>Dates, and text that reads as a date, in the chosen format; other text as it is.</summary>
        Public Overrides Function Format(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim d As Date
            If TypeOf value Is Date Then
                d = CDate(value)
            ElseIf Not Date.TryParse(CStr(value), d) Then
                Return CStr(value)
            End If
            Return d.ToString(If(DateTimeFormat = DateTimeFormat.UserDefined, UserDefinedFormat, "d"))
        End Function
    End Class

End Namespace

Namespace FarPoint.Win.Spread

    Public Enum OperationMode
        Normal
        [ReadOnly]
        RowMode
        SingleSelect
        MultiSelect
    End Enum

    <Flags>
    Public Enum SelectionBlockOptions
        None = 0
        Cells = 1
        Rows = 2
        Columns = 4
        Sheet = 8
    End Enum

    Public Enum TabStripPolicy
        AsNeeded
        Always
        Never
    End Enum

    Public Enum GridLines
        None
        Horizontal
        Vertical
        Both
    End Enum

    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum

    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
    End Enum

    Public Enum VerticalPosition
        Top
        Center
        Bottom
        Nearest
    End Enum

    Public Enum HorizontalPosition
        Left
        Center
        Right
        Nearest
    End Enum

    Public Enum InputMapMode
        WhenFocused
        WhenAncestorOfFocused
    End Enum

    ''' <summary>The actions a key can be bound to in an InputMap.</summary>
    Public NotInheritable Class SpreadActions
        Public Shared ReadOnly None As Object = "None"
        Public Shared ReadOnly MoveToNextRow As Object = "MoveToNextRow"
        Public Shared ReadOnly MoveToPreviousRow As Object = "MoveToPreviousRow"
    End Class

    Public Class Keystroke
        Public ReadOnly Property KeyCode As Keys
        Public ReadOnly Property Modifiers As Keys

        Public Sub New(ByVal keyCode As Keys, ByVal modifiers As Keys)
            Me.KeyCode = keyCode
            Me.Modifiers = modifiers
        End Sub

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim k As Keystroke = TryCast(obj, Keystroke)
            Return k IsNot Nothing AndAlso k.KeyCode = KeyCode AndAlso k.Modifiers = Modifiers
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return CInt(KeyCode) Xor (CInt(Modifiers) >> 16)
        End Function
    End Class

    ''' <summary>Which action a key runs in the grid.</summary>
    Public Class InputMap
        Private ReadOnly m_Map As New Dictionary(Of Keystroke, Object)

        Public Sub Put(ByVal key As Keystroke, ByVal action As Object)
            m_Map(key) = action
        End Sub

        Public Function [Get](ByVal key As Keystroke) As Object
            Dim action As Object = Nothing
            If m_Map.TryGetValue(key, action) Then Return action
            Return SpreadActions.None
        End Function
    End Class

    ''' <summary>Draws the frame around the active row or cell.</summary>
    Public Interface IFocusIndicatorRenderer
    End Interface

    Public Class SolidFocusIndicatorRenderer
        Implements IFocusIndicatorRenderer

        Public ReadOnly Property Color As Color
        Public ReadOnly Property Thickness As Integer

        Public Sub New(ByVal color As Color, ByVal thickness As Integer)
            Me.Color = color
            Me.Thickness = thickness
        End Sub
    End Class

    ''' <summary>Colours and the like of a sheet; those the grid is drawn with are read.</summary>
    Public Class SheetSkin
        Public ReadOnly Property Name As String
        Public ReadOnly Property BackColor As Color
        Public ReadOnly Property CellBackColor As Color
        Public ReadOnly Property CellForeColor As Color
        Public ReadOnly Property GridLineColor As Color
        Public ReadOnly Property GridLines As GridLines
        Public ReadOnly Property HeaderBackColor As Color
        Public ReadOnly Property HeaderForeColor As Color
        Public ReadOnly Property SelectionBackColor As Color
        Public ReadOnly Property SelectionForeColor As Color
        Private ReadOnly m_Stored As Object()

        Public Sub New(ByVal name As String, ByVal backColor As Color, ByVal cellBackColor As Color, ByVal cellForeColor As Color,
                       ByVal gridLineColor As Color, ByVal gridLines As GridLines, ByVal headerBackColor As Color, ByVal headerForeColor As Color,
                       ByVal lockBackColor As Color, ByVal lockForeColor As Color, ByVal selectionBackColor As Color, ByVal selectionForeColor As Color,
                       ByVal scrollBarBackColor As Color, ByVal scrollBarForeColor As Color,
                       ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean, ByVal flag4 As Boolean,
                       ByVal flag5 As Boolean, ByVal flag6 As Boolean, ByVal flag7 As Boolean, ByVal flag8 As Boolean,
                       ByVal columnHeaderStyle As String, ByVal rowHeaderStyle As String, ByVal cornerStyle As String,
                       ByVal dataAreaStyle As String, ByVal footerStyle As String)
            Me.Name = name
            Me.BackColor = backColor
            Me.CellBackColor = cellBackColor
            Me.CellForeColor = cellForeColor
            Me.GridLineColor = gridLineColor
            Me.GridLines = gridLines
            Me.HeaderBackColor = headerBackColor
            Me.HeaderForeColor = headerForeColor
            Me.SelectionBackColor = selectionBackColor
            Me.SelectionForeColor = selectionForeColor
            ' The lock and scroll-bar colours, flag1 to flag8 and the five style names are stored
            ' only and never drawn, whereas Spread applies the whole skin to the sheet.
            m_Stored = New Object() {lockBackColor, lockForeColor, scrollBarBackColor, scrollBarForeColor,
                                     flag1, flag2, flag3, flag4, flag5, flag6, flag7, flag8,
                                     columnHeaderStyle, rowHeaderStyle, cornerStyle, dataAreaStyle, footerStyle}
        End Sub
    End Class

    Public Class StyleInfo
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Locked As Boolean
        Public Property Parent As String = ""
        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    ''' <summary>One cell of the data area or of a header.</summary>
    Public Class Cell
        Private ReadOnly m_Sheet As SheetView
        Private ReadOnly m_Column As Integer
        Private m_Value As Object

        Friend Sub New(ByVal sheet As SheetView, ByVal column As Integer)
            m_Sheet = sheet
            m_Column = column
        End Sub

        Public Property Value As Object
            Get
                Return m_Value
            End Get
            Set(ByVal v As Object)
                m_Value = v
                m_Sheet.OnChanged()
            End Set
        End Property

        ''' <summary>The value as shown, formatted by the cell's or its column's cell type.</summary>
        Public Property Text As String
            Get
                Dim ct As Global.FarPoint.Win.Spread.CellType.BaseCellType = CellType
                If ct Is Nothing AndAlso m_Column >= 0 Then ct = m_Sheet.Columns.Get(m_Column).CellType
                If ct IsNot Nothing Then Return ct.Format(m_Value)
                If m_Value Is Nothing OrElse IsDBNull(m_Value) Then Return ""
                Return CStr(m_Value)
            End Get
            Set(ByVal v As String)
                Value = v
            End Set
        End Property

        Public Property CellType As Global.FarPoint.Win.Spread.CellType.BaseCellType
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Locked As Boolean
    End Class

    ''' <summary>The cells of a sheet or a header, made as they are first used.</summary>
    Public Class Cells
        Private ReadOnly m_Sheet As SheetView
        Private ReadOnly m_IsData As Boolean
        Private ReadOnly m_Cells As New Dictionary(Of Long, Cell)

        Friend Sub New(ByVal sheet As SheetView, ByVal isData As Boolean)
            m_Sheet = sheet
            m_IsData = isData
        End Sub

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As Cell
            Get
                Return [Get](row, column)
            End Get
        End Property

        Public Function [Get](ByVal row As Integer, ByVal column As Integer) As Cell
            If row < 0 OrElse column < 0 Then Throw New ArgumentOutOfRangeException(If(row < 0, "row", "column"))
            Dim key As Long = CLng(row) << 32 Or CLng(column)
            Dim c As Cell = Nothing
            If Not m_Cells.TryGetValue(key, c) Then
                c = New Cell(m_Sheet, If(m_IsData, column, -1))
                m_Cells(key) = c
            End If
            Return c
        End Function

        ''' <summary>The cell if one was made, else Nothing (drawing makes none).</summary>
        Friend Function Find(ByVal row As Integer, ByVal column As Integer) As Cell
            Dim c As Cell = Nothing
            m_Cells.TryGetValue(CLng(row) << 32 Or CLng(column), c)
            Return c
        End Function

        ''' <summary>Drops the cells at or beyond the given row or column count.</summary>
        Friend Sub Trim(ByVal rowCount As Integer, ByVal columnCount As Integer)
            For Each key As Long In m_Cells.Keys.ToList()
                If (key >> 32) >= rowCount OrElse (key And &HFFFFFFFFL) >= columnCount Then m_Cells.Remove(key)
            Next
        End Sub

        Friend Sub Clear()
            m_Cells.Clear()
        End Sub
    End Class

    Public Class Column
        Private ReadOnly m_Sheet As SheetView
        Private ReadOnly m_Index As Integer
        Private m_Width As Single = 60
        Private m_Visible As Boolean = True

        Friend Sub New(ByVal sheet As SheetView, ByVal index As Integer)
            m_Sheet = sheet
            m_Index = index
        End Sub

        Public Property Width As Single
            Get
                Return m_Width
            End Get
            Set(ByVal v As Single)
                m_Width = Math.Max(0, v)
                m_Sheet.OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal v As Boolean)
                m_Visible = v
                m_Sheet.OnChanged()
            End Set
        End Property

        ''' <summary>The text of the column's header cell.</summary>
        Public Property Label As String
            Get
                If m_Index < 0 Then Return ""
                Return m_Sheet.ColumnHeader.Cells.Get(0, m_Index).Text
            End Get
            Set(ByVal v As String)
                If m_Index >= 0 Then m_Sheet.ColumnHeader.Cells.Get(0, m_Index).Value = v
            End Set
        End Property

        ''' <summary>Nothing: follow the sheet's default column.</summary>
        Public Property Resizable As Boolean
            Get
                If m_Resizable.HasValue OrElse m_Index < 0 Then Return m_Resizable.GetValueOrDefault(True)
                Return m_Sheet.Columns.Default.Resizable
            End Get
            Set(ByVal v As Boolean)
                m_Resizable = v
            End Set
        End Property
        Private m_Resizable As Boolean?

        Public Property CellType As Global.FarPoint.Win.Spread.CellType.BaseCellType
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Locked As Boolean
        Public Property DataField As String = ""
        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    ''' <summary>The columns of a sheet or a header; index -1 and Default stand for all columns.</summary>
    Public Class Columns
        Private ReadOnly m_Sheet As SheetView
        Private ReadOnly m_Columns As New Dictionary(Of Integer, Column)

        Friend Sub New(ByVal sheet As SheetView)
            m_Sheet = sheet
            Me.Default = New Column(sheet, -1)
        End Sub

        Public ReadOnly Property [Default] As Column

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return [Get](index)
            End Get
        End Property

        Public Function [Get](ByVal index As Integer) As Column
            If index = -1 Then Return [Default]
            If index < 0 Then Throw New ArgumentOutOfRangeException("index")
            Dim c As Column = Nothing
            If Not m_Columns.TryGetValue(index, c) Then
                c = New Column(m_Sheet, index)
                m_Columns(index) = c
            End If
            Return c
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return m_Sheet.ColumnCount
            End Get
        End Property

        Friend Sub Trim(ByVal count As Integer)
            For Each k As Integer In m_Columns.Keys.ToList()
                If k >= count Then m_Columns.Remove(k)
            Next
        End Sub

        Friend Sub Clear()
            m_Columns.Clear()
        End Sub
    End Class

    Public Class Row
        Public Property Height As Single = 20
        Public Property Resizable As Boolean = True
        Public Property Visible As Boolean = True
        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    ''' <summary>The rows of a sheet or a header; index -1 and Default stand for all rows. The grid
    ''' draws every data row at the default height.</summary>
    Public Class Rows
        Private ReadOnly m_Sheet As SheetView
        Private ReadOnly m_Rows As New Dictionary(Of Integer, Row)

        Friend Sub New(ByVal sheet As SheetView)
            m_Sheet = sheet
        End Sub

        Public ReadOnly Property [Default] As New Row

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return [Get](index)
            End Get
        End Property

        Public Function [Get](ByVal index As Integer) As Row
            If index = -1 Then Return [Default]
            If index < 0 Then Throw New ArgumentOutOfRangeException("index")
            Dim r As Row = Nothing
            If Not m_Rows.TryGetValue(index, r) Then
                r = New Row With {.Height = [Default].Height}
                m_Rows(index) = r
            End If
            Return r
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return m_Sheet.RowCount
            End Get
        End Property

        Friend Sub Trim(ByVal count As Integer)
            For Each k As Integer In m_Rows.Keys.ToList()
                If k >= count Then m_Rows.Remove(k)
            Next
        End Sub

        Friend Sub Clear()
            m_Rows.Clear()
        End Sub
    End Class

    ''' <summary>A header (column header, row header, column footer) or the filter bar.</summary>
    Public Class SheetHeader
        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Columns As Columns
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property DefaultStyle As New StyleInfo

        Friend Sub New(ByVal sheet As SheetView)
            Cells = New Cells(sheet, False)
            Columns = New Columns(sheet)
            Rows = New Rows(sheet)
        End Sub
    End Class

    Public Class DocumentModels
        Public ReadOnly Property Selection As New Model.DefaultSheetSelectionModel
    End Class

    ''' <summary>One sheet: its cells, rows, columns, headers, active cell and selection.</summary>
    Public Class SheetView
        Implements ISupportInitialize

        Private m_RowCount As Integer
        Private m_ColumnCount As Integer
        Private m_DataSource As Object

        Friend Owner As FpSpread

        Public Sub New()
            Reset()
        End Sub

        ''' <summary>Back to an empty sheet with default settings.</summary>
        Public Sub Reset()
            If Models IsNot Nothing Then RemoveHandler Models.Selection.Changed, AddressOf Selection_Changed
            Cells = New Cells(Me, True)
            Columns = New Columns(Me)
            Rows = New Rows(Me)
            ColumnHeader = New SheetHeader(Me)
            ' The row header is kept but never drawn here, whereas Spread shows a row header
            ' column by default.
            RowHeader = New SheetHeader(Me)
            ColumnFooter = New SheetHeader(Me)
            FilterBar = New SheetHeader(Me)
            Models = New DocumentModels
            AddHandler Models.Selection.Changed, AddressOf Selection_Changed
            DefaultStyle = New StyleInfo
            SheetCornerStyle = New StyleInfo
            ColumnFooterSheetCornerStyle = New StyleInfo
            FilterBarHeaderStyle = New StyleInfo
            m_RowCount = 0
            m_ColumnCount = 0
            ActiveRowIndex = 0
            ActiveColumnIndex = 0
            OnChanged()
        End Sub

        Public Property Cells As Cells
        Public Property Columns As Columns
        Public Property Rows As Rows
        Public Property ColumnHeader As SheetHeader
        Public Property RowHeader As SheetHeader
        Public Property ColumnFooter As SheetHeader
        Public Property FilterBar As SheetHeader
        Public Property Models As DocumentModels
        Public Property DefaultStyle As StyleInfo
        Public Property SheetCornerStyle As StyleInfo
        Public Property ColumnFooterSheetCornerStyle As StyleInfo
        Public Property FilterBarHeaderStyle As StyleInfo
        Public Property ActiveSkin As SheetSkin
        Public Property SheetName As String = ""
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property FrozenColumnCount As Integer
        Public Property Protect As Boolean
        ''' <summary>
        ''' Normal and ReadOnly behave alike in this stub, and no mode lets a cell be edited,
        ''' whereas Spread's Normal mode lets the user edit unlocked cells.
        ''' </summary>
        Public Property OperationMode As OperationMode
        Public Property AutoGenerateColumns As Boolean = True
        Public Property DataAutoCellTypes As Boolean = True
        Public Property DataAutoSizeColumns As Boolean = True

        Public Property RowCount As Integer
            Get
                Return m_RowCount
            End Get
            Set(ByVal v As Integer)
                m_RowCount = Math.Max(0, v)
                Cells.Trim(m_RowCount, Integer.MaxValue)
                RowHeader.Cells.Trim(m_RowCount, Integer.MaxValue)
                Rows.Trim(m_RowCount)
                For Each r As Model.CellRange In Models.Selection.Ranges.ToList()
                    If r.Row >= m_RowCount Then Models.Selection.Ranges.Remove(r)
                Next
                If ActiveRowIndex >= m_RowCount Then ActiveRowIndex = Math.Max(0, m_RowCount - 1)
                OnChanged()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return m_ColumnCount
            End Get
            Set(ByVal v As Integer)
                m_ColumnCount = Math.Max(0, v)
                Cells.Trim(Integer.MaxValue, m_ColumnCount)
                ColumnHeader.Cells.Trim(Integer.MaxValue, m_ColumnCount)
                Columns.Trim(m_ColumnCount)
                If ActiveColumnIndex >= m_ColumnCount Then ActiveColumnIndex = m_ColumnCount - 1
                OnChanged()
            End Set
        End Property

        ''' <summary>A DataTable, DataView or DataSet (its first table): the rows are copied into the
        ''' cells, each column from its DataField (or, with AutoGenerateColumns, in table order).</summary>
        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(ByVal v As Object)
                ' The rows are copied into the cells once, so later changes to the table do not
                ' reach the sheet, unlike Spread, which keeps the sheet bound to its source.
                m_DataSource = v
                Dim view As DataView = Nothing
                If TypeOf v Is DataView Then
                    view = CType(v, DataView)
                ElseIf TypeOf v Is DataTable Then
                    view = CType(v, DataTable).DefaultView
                ElseIf TypeOf v Is DataSet AndAlso CType(v, DataSet).Tables.Count > 0 Then
                    view = CType(v, DataSet).Tables(0).DefaultView
                End If
                If view Is Nothing Then Exit Property
                If AutoGenerateColumns Then
                    ColumnCount = view.Table.Columns.Count
                    For c As Integer = 0 To ColumnCount - 1
                        Columns.Get(c).DataField = view.Table.Columns(c).ColumnName
                        Columns.Get(c).Label = view.Table.Columns(c).ColumnName
                    Next
                End If
                RowCount = 0
                RowCount = view.Count
                For c As Integer = 0 To ColumnCount - 1
                    Dim field As String = Columns.Get(c).DataField
                    If field = "" OrElse Not view.Table.Columns.Contains(field) Then Continue For
                    For r As Integer = 0 To view.Count - 1
                        Cells.Get(r, c).Value = view(r)(field)
                    Next
                Next
            End Set
        End Property

        Public Property ActiveRowIndex As Integer
        Public Property ActiveColumnIndex As Integer

        Public Sub SetActiveCell(ByVal row As Integer, ByVal column As Integer)
            ActiveRowIndex = row
            ActiveColumnIndex = column
            OnChanged()
        End Sub

        Public ReadOnly Property SelectionCount As Integer
            Get
                Return Models.Selection.Ranges.Count
            End Get
        End Property

        Public Function GetSelection(ByVal index As Integer) As Model.CellRange
            Return Models.Selection.Ranges(index)
        End Function

        Public Function GetSelections() As Model.CellRange()
            Return Models.Selection.Ranges.ToArray()
        End Function

        Private Sub Selection_Changed(ByVal sender As Object, ByVal e As EventArgs)
            OnChanged()
        End Sub

        Friend Sub OnChanged()
            If Owner IsNot Nothing Then Owner.OnSheetChanged(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SheetViewCollection
        Private ReadOnly m_Owner As FpSpread
        Private ReadOnly m_List As New List(Of SheetView)

        Friend Sub New(ByVal owner As FpSpread)
            m_Owner = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As SheetView
            Get
                Return m_List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Public Sub Add(ByVal sheet As SheetView)
            sheet.Owner = m_Owner
            m_List.Add(sheet)
            m_Owner.OnSheetChanged(sheet)
        End Sub

        Public Sub AddRange(ByVal sheets As SheetView())
            For Each s As SheetView In sheets
                Add(s)
            Next
        End Sub
    End Class

    Public Class CellClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property View As SheetView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean

        Public Sub New(ByVal view As SheetView, ByVal row As Integer, ByVal column As Integer, ByVal button As MouseButtons,
                       ByVal columnHeader As Boolean, ByVal rowHeader As Boolean)
            Me.View = view
            Me.Row = row
            Me.Column = column
            Me.Button = button
            Me.ColumnHeader = columnHeader
            Me.RowHeader = rowHeader
        End Sub
    End Class

    Public Class ColumnWidthChangeExtents
        Public ReadOnly Property FirstColumn As Integer
        Public ReadOnly Property LastColumn As Integer

        Public Sub New(ByVal firstColumn As Integer, ByVal lastColumn As Integer)
            Me.FirstColumn = firstColumn
            Me.LastColumn = lastColumn
        End Sub
    End Class

    Public Class ColumnWidthChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property ColumnList As ColumnWidthChangeExtents()

        Public Sub New(ByVal columnList As ColumnWidthChangeExtents())
            Me.ColumnList = columnList
        End Sub
    End Class

    ''' <summary>The grid control: draws the active sheet and lets the user pick rows and size columns.</summary>
    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Private Const C_RESIZE_GRIP As Integer = 3

        Private ReadOnly m_VScroll As New VScrollBar With {.Dock = DockStyle.Right, .Visible = False}
        Private ReadOnly m_HScroll As New HScrollBar With {.Dock = DockStyle.Bottom, .Visible = False}
        Private ReadOnly m_InputMaps As New Dictionary(Of InputMapMode, InputMap)
        Private m_ActiveSheetIndex As Integer
        Private m_ResizeColumn As Integer = -1
        Private m_ResizeStartX As Integer
        Private m_ResizeStartWidth As Single

        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event ColumnWidthChanged As EventHandler(Of ColumnWidthChangedEventArgs)

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            Controls.Add(m_VScroll)
            Controls.Add(m_HScroll)
            AddHandler m_VScroll.ValueChanged, Sub() Invalidate()
            AddHandler m_HScroll.ValueChanged, Sub() Invalidate()
            ' Only Down, Up and Enter are given actions, whereas Spread's default maps also bind
            ' keys such as Page Up, Page Down, Home, End and Tab.
            For Each mode As InputMapMode In [Enum].GetValues(GetType(InputMapMode))
                Dim map As New InputMap
                map.Put(New Keystroke(Keys.Down, Keys.None), SpreadActions.MoveToNextRow)
                map.Put(New Keystroke(Keys.Up, Keys.None), SpreadActions.MoveToPreviousRow)
                map.Put(New Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRow)
                m_InputMaps(mode) = map
            Next
        End Sub

        Public ReadOnly Property Sheets As SheetViewCollection

        Public Property ActiveSheetIndex As Integer
            Get
                Return m_ActiveSheetIndex
            End Get
            Set(ByVal v As Integer)
                m_ActiveSheetIndex = v
                UpdateScrollBars()
                Invalidate()
            End Set
        End Property

        Public Property ActiveSheet As SheetView
            Get
                If m_ActiveSheetIndex < 0 OrElse m_ActiveSheetIndex >= Sheets.Count Then Return Nothing
                Return Sheets(m_ActiveSheetIndex)
            End Get
            Set(ByVal v As SheetView)
                For i As Integer = 0 To Sheets.Count - 1
                    If Sheets(i) Is v Then ActiveSheetIndex = i
                Next
            End Set
        End Property

        Public Property BorderStyle As BorderStyle = BorderStyle.Fixed3D
        Public Property SelectionBlockOptions As SelectionBlockOptions = SelectionBlockOptions.Cells Or SelectionBlockOptions.Rows Or SelectionBlockOptions.Columns Or SelectionBlockOptions.Sheet
        Public Property TabStripPolicy As TabStripPolicy
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property AllowUserZoom As Boolean = True
        Public Property AutoClipboard As Boolean = True
        Public Property RetainSelectionBlock As Boolean = True
        Public Property FocusRenderer As IFocusIndicatorRenderer

        ''' <summary>
        ''' Does nothing in this stub; in Spread it scrolls the given viewport so that the column
        ''' becomes its leftmost one.
        ''' </summary>
        Public Sub SetViewportLeftColumn(ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer, ByVal column As Integer)
        End Sub

        ''' <summary>
        ''' Does nothing in this stub; in Spread it makes the given viewport the active one.
        ''' </summary>
        Public Sub SetActiveViewport(ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer, ByVal unused As Integer)
        End Sub

        Public Function GetInputMap(ByVal mode As InputMapMode) As InputMap
            Return m_InputMaps(mode)
        End Function

        Friend Sub OnSheetChanged(ByVal sheet As SheetView)
            If sheet IsNot ActiveSheet Then Exit Sub
            UpdateScrollBars()
            Invalidate()
        End Sub

#Region "Layout"

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return CInt(ActiveSheet.ColumnHeader.Rows.Get(0).Height)
            End Get
        End Property

        Private ReadOnly Property RowHeight As Integer
            Get
                Return Math.Max(1, CInt(ActiveSheet.Rows.Default.Height))
            End Get
        End Property

        Private ReadOnly Property DataWidth As Integer
            Get
                Return ClientSize.Width - If(m_VScroll.Visible, m_VScroll.Width, 0)
            End Get
        End Property

        Private ReadOnly Property DataHeight As Integer
            Get
                Return ClientSize.Height - If(m_HScroll.Visible, m_HScroll.Height, 0) - HeaderHeight
            End Get
        End Property

        Private ReadOnly Property VisibleRowCount As Integer
            Get
                Return Math.Max(1, DataHeight \ RowHeight)
            End Get
        End Property

        Private ReadOnly Property TopRow As Integer
            Get
                Return If(m_VScroll.Visible, m_VScroll.Value, 0)
            End Get
        End Property

        Private Function ColumnLeft(ByVal column As Integer) As Integer
            ' FrozenColumnCount is not applied, so every column scrolls with the bar, whereas
            ' Spread keeps frozen columns fixed at the left.
            Dim x As Integer = -If(m_HScroll.Visible, m_HScroll.Value, 0)
            For c As Integer = 0 To column - 1
                If ActiveSheet.Columns.Get(c).Visible Then x += CInt(ActiveSheet.Columns.Get(c).Width)
            Next
            Return x
        End Function

        Private Function TotalWidth() As Integer
            Dim w As Integer = 0
            For c As Integer = 0 To ActiveSheet.ColumnCount - 1
                If ActiveSheet.Columns.Get(c).Visible Then w += CInt(ActiveSheet.Columns.Get(c).Width)
            Next
            Return w
        End Function

        Private Sub UpdateScrollBars()
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Exit Sub
            m_HScroll.Visible = TotalWidth() > ClientSize.Width
            m_VScroll.Visible = sheet.RowCount > Math.Max(1, (ClientSize.Height - If(m_HScroll.Visible, m_HScroll.Height, 0) - HeaderHeight) \ RowHeight)
            m_HScroll.Visible = TotalWidth() > DataWidth
            If m_VScroll.Visible Then
                m_VScroll.LargeChange = VisibleRowCount
                m_VScroll.Maximum = Math.Max(0, sheet.RowCount - 1)
                If m_VScroll.Value > sheet.RowCount - VisibleRowCount Then m_VScroll.Value = Math.Max(0, sheet.RowCount - VisibleRowCount)
            Else
                m_VScroll.Value = 0
            End If
            If m_HScroll.Visible Then
                m_HScroll.LargeChange = Math.Max(1, DataWidth)
                m_HScroll.Maximum = TotalWidth()
                If m_HScroll.Value > TotalWidth() - DataWidth Then m_HScroll.Value = Math.Max(0, TotalWidth() - DataWidth)
            Else
                m_HScroll.Value = 0
            End If
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            UpdateScrollBars()
        End Sub

        ''' <summary>The data row and column at a point; row -1 on the column header, -2 below the rows.</summary>
        Private Sub HitTest(ByVal pt As Point, ByRef row As Integer, ByRef column As Integer)
            Dim sheet As SheetView = ActiveSheet
            column = -1
            For c As Integer = 0 To sheet.ColumnCount - 1
                If Not sheet.Columns.Get(c).Visible Then Continue For
                Dim left As Integer = ColumnLeft(c)
                If pt.X >= left AndAlso pt.X < left + CInt(sheet.Columns.Get(c).Width) Then column = c : Exit For
            Next
            If pt.Y < HeaderHeight Then
                row = -1
            Else
                row = TopRow + (pt.Y - HeaderHeight) \ RowHeight
                If row >= sheet.RowCount Then row = -2
            End If
        End Sub

        ''' <summary>The visible column whose right edge lies under the point in the column header, else -1.</summary>
        Private Function ResizeColumnAt(ByVal pt As Point) As Integer
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing OrElse pt.Y >= HeaderHeight Then Return -1
            For c As Integer = 0 To sheet.ColumnCount - 1
                Dim col As Column = sheet.Columns.Get(c)
                If Not col.Visible Then Continue For
                If Math.Abs(pt.X - (ColumnLeft(c) + CInt(col.Width))) <= C_RESIZE_GRIP Then Return If(col.Resizable, c, -1)
            Next
            Return -1
        End Function

        Public Sub ShowActiveCell(ByVal vertical As VerticalPosition, ByVal horizontal As HorizontalPosition)
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Exit Sub
            UpdateScrollBars()
            If m_VScroll.Visible AndAlso sheet.ActiveRowIndex >= 0 Then
                Dim top As Integer = m_VScroll.Value
                If sheet.ActiveRowIndex < top Then
                    top = sheet.ActiveRowIndex
                ElseIf sheet.ActiveRowIndex >= top + VisibleRowCount Then
                    top = sheet.ActiveRowIndex - VisibleRowCount + 1
                End If
                m_VScroll.Value = Math.Max(0, Math.Min(top, sheet.RowCount - VisibleRowCount))
            End If
            If m_HScroll.Visible AndAlso sheet.ActiveColumnIndex >= 0 Then
                Dim left As Integer = ColumnLeft(sheet.ActiveColumnIndex) + m_HScroll.Value
                Dim right As Integer = left + CInt(sheet.Columns.Get(sheet.ActiveColumnIndex).Width)
                Dim x As Integer = m_HScroll.Value
                If left < x Then
                    x = left
                ElseIf right > x + DataWidth Then
                    x = right - DataWidth
                End If
                m_HScroll.Value = Math.Max(0, Math.Min(x, TotalWidth() - DataWidth))
            End If
            Invalidate()
        End Sub

#End Region

#Region "Drawing"

        Private Shared Function Pick(ByVal ParamArray colors As Color()) As Color
            For Each c As Color In colors
                If Not c.IsEmpty Then Return c
            Next
            Return Color.Empty
        End Function

        Private Function IsRowHighlighted(ByVal sheet As SheetView, ByVal row As Integer) As Boolean
            Select Case sheet.OperationMode
                Case OperationMode.RowMode, OperationMode.SingleSelect
                    Return row = sheet.ActiveRowIndex
                Case Else
                    Return sheet.Models.Selection.IsSelected(row, -1)
            End Select
        End Function

        Private Shared Function Flags(ByVal align As CellHorizontalAlignment, ByVal value As Object) As TextFormatFlags
            Dim f As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis
            Select Case align
                Case CellHorizontalAlignment.Center : f = f Or TextFormatFlags.HorizontalCenter
                Case CellHorizontalAlignment.Right : f = f Or TextFormatFlags.Right
                Case CellHorizontalAlignment.General
                    If value IsNot Nothing AndAlso Not TypeOf value Is String AndAlso IsNumeric(value) Then f = f Or TextFormatFlags.Right
            End Select
            Return f
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim sheet As SheetView = ActiveSheet
            g.Clear(If(BackColor.IsEmpty, SystemColors.AppWorkspace, BackColor))
            If sheet Is Nothing Then Exit Sub
            Dim skin As SheetSkin = sheet.ActiveSkin
            Dim cellBack As Color = Pick(sheet.DefaultStyle.BackColor, If(skin Is Nothing, Color.Empty, skin.CellBackColor), SystemColors.Window)
            Dim cellFore As Color = Pick(sheet.DefaultStyle.ForeColor, If(skin Is Nothing, Color.Empty, skin.CellForeColor), SystemColors.WindowText)
            Dim headBack As Color = Pick(sheet.ColumnHeader.DefaultStyle.BackColor, If(skin Is Nothing, Color.Empty, skin.HeaderBackColor), SystemColors.Control)
            Dim headFore As Color = Pick(sheet.ColumnHeader.DefaultStyle.ForeColor, If(skin Is Nothing, Color.Empty, skin.HeaderForeColor), SystemColors.ControlText)
            Dim selBack As Color = Pick(If(skin Is Nothing, Color.Empty, skin.SelectionBackColor), SystemColors.Highlight)
            Dim selFore As Color = Pick(If(skin Is Nothing, Color.Empty, skin.SelectionForeColor), SystemColors.HighlightText)
            Dim lineColor As Color = Pick(If(skin Is Nothing, Color.Empty, skin.GridLineColor), Color.LightGray)
            Dim lines As GridLines = If(skin Is Nothing, GridLines.Both, skin.GridLines)
            Dim hh As Integer = HeaderHeight, rh As Integer = RowHeight
            Dim dataRight As Integer = DataWidth

            g.SetClip(New Rectangle(0, 0, dataRight, ClientSize.Height - If(m_HScroll.Visible, m_HScroll.Height, 0)))
            Using lineDark As New Pen(SystemColors.ControlDark), linePen As New Pen(lineColor), backBrush As New SolidBrush(cellBack),
                  headBrush As New SolidBrush(headBack), selBrush As New SolidBrush(selBack)
                For c As Integer = 0 To sheet.ColumnCount - 1
                    Dim col As Column = sheet.Columns.Get(c)
                    If Not col.Visible Then Continue For
                    Dim x As Integer = ColumnLeft(c), w As Integer = CInt(col.Width)
                    If x > dataRight OrElse x + w < 0 Then Continue For
                    Dim hr As New Rectangle(x, 0, w, hh)
                    g.FillRectangle(headBrush, hr)
                    g.DrawRectangle(lineDark, x, 0, w - 1, hh - 1)
                    ' Only row 0 of the column header is drawn, whereas Spread draws every column
                    ' header row.
                    Dim hc As Cell = sheet.ColumnHeader.Cells.Find(0, c)
                    If hc IsNot Nothing Then
                        TextRenderer.DrawText(g, hc.Text, Font, Rectangle.Inflate(hr, -2, 0), headFore,
                                              Flags(If(hc.HorizontalAlignment = CellHorizontalAlignment.General, CellHorizontalAlignment.Center, hc.HorizontalAlignment), Nothing))
                    End If
                    ' Rows whose Visible is False are still drawn here, whereas Spread leaves
                    ' hidden rows out.
                    For r As Integer = TopRow To Math.Min(sheet.RowCount - 1, TopRow + VisibleRowCount)
                        Dim cr As New Rectangle(x, hh + (r - TopRow) * rh, w, rh)
                        Dim sel As Boolean = IsRowHighlighted(sheet, r)
                        g.FillRectangle(If(sel, selBrush, backBrush), cr)
                        If lines = GridLines.Horizontal OrElse lines = GridLines.Both Then g.DrawLine(linePen, cr.Left, cr.Bottom - 1, cr.Right, cr.Bottom - 1)
                        If lines = GridLines.Vertical OrElse lines = GridLines.Both Then g.DrawLine(linePen, cr.Right - 1, cr.Top, cr.Right - 1, cr.Bottom)
                        Dim cell As Cell = sheet.Cells.Find(r, c)
                        If cell Is Nothing Then Continue For
                        Dim align As CellHorizontalAlignment = If(cell.HorizontalAlignment <> CellHorizontalAlignment.General, cell.HorizontalAlignment, col.HorizontalAlignment)
                        TextRenderer.DrawText(g, cell.Text, Font, Rectangle.Inflate(cr, -2, 0), If(sel, selFore, cellFore), Flags(align, cell.Value))
                    Next
                Next
                Dim ar As Integer = sheet.ActiveRowIndex
                If Focused AndAlso ar >= TopRow AndAlso ar < sheet.RowCount AndAlso ar <= TopRow + VisibleRowCount Then
                    ' Only a SolidFocusIndicatorRenderer is honoured, through its colour and
                    ' thickness, and any other renderer or none gives the system focus rectangle;
                    ' in Spread the renderer paints the indicator itself.
                    Dim renderer As SolidFocusIndicatorRenderer = TryCast(FocusRenderer, SolidFocusIndicatorRenderer)
                    Dim fr As New Rectangle(0, hh + (ar - TopRow) * rh, Math.Min(dataRight, ColumnLeft(sheet.ColumnCount)), rh)
                    If renderer IsNot Nothing Then
                        Using p As New Pen(renderer.Color, renderer.Thickness)
                            g.DrawRectangle(p, fr.X, fr.Y, fr.Width - 1, fr.Height - 1)
                        End Using
                    Else
                        ControlPaint.DrawFocusRectangle(g, fr)
                    End If
                End If
            End Using
            g.ResetClip()
            If BorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

#End Region

#Region "Mouse and keys"

        ''' <summary>Makes a row active and selects it as the operation mode says.</summary>
        Private Sub ClickRow(ByVal row As Integer, ByVal column As Integer)
            Dim sheet As SheetView = ActiveSheet
            Dim sel As Model.DefaultSheetSelectionModel = sheet.Models.Selection
            sheet.SetActiveCell(row, Math.Max(0, column))
            Select Case sheet.OperationMode
                Case OperationMode.MultiSelect
                    If sel.IsSelected(row, -1) Then sel.RemoveRow(row) Else sel.AddSelection(row, -1, 1, -1)
                Case Else
                    sel.ClearSelection()
                    sel.AddSelection(row, -1, 1, -1)
            End Select
            ShowActiveCell(VerticalPosition.Nearest, HorizontalPosition.Nearest)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If ActiveSheet Is Nothing Then Exit Sub
            Focus()
            If e.Button <> MouseButtons.Left Then Exit Sub
            m_ResizeColumn = ResizeColumnAt(e.Location)
            If m_ResizeColumn >= 0 Then
                m_ResizeStartX = e.X
                m_ResizeStartWidth = ActiveSheet.Columns.Get(m_ResizeColumn).Width
                Capture = True
                Exit Sub
            End If
            Dim row, column As Integer
            HitTest(e.Location, row, column)
            If row >= 0 Then ClickRow(row, column)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If m_ResizeColumn >= 0 Then
                ActiveSheet.Columns.Get(m_ResizeColumn).Width = Math.Max(0, m_ResizeStartWidth + e.X - m_ResizeStartX)
            Else
                Cursor = If(ResizeColumnAt(e.Location) >= 0, Cursors.VSplit, Cursors.Default)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If m_ResizeColumn < 0 Then Exit Sub
            Dim c As Integer = m_ResizeColumn
            m_ResizeColumn = -1
            Capture = False
            RaiseEvent ColumnWidthChanged(Me, New ColumnWidthChangedEventArgs(New ColumnWidthChangeExtents() {New ColumnWidthChangeExtents(c, c)}))
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            If ActiveSheet Is Nothing OrElse ResizeColumnAt(e.Location) >= 0 Then Exit Sub
            Dim row, column As Integer
            HitTest(e.Location, row, column)
            ' Raised only for data rows, with ColumnHeader and RowHeader always False, whereas
            ' Spread also raises it for header cells and sets those flags.
            If row >= 0 Then RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(ActiveSheet, row, column, e.Button, False, False))
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Not m_VScroll.Visible Then Exit Sub
            Dim v As Integer = m_VScroll.Value - Math.Sign(e.Delta) * 3
            m_VScroll.Value = Math.Max(0, Math.Min(v, m_VScroll.Maximum - m_VScroll.LargeChange + 1))
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Enter
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>The KeyDown event first; a key it leaves unhandled runs its InputMap action.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim sheet As SheetView = ActiveSheet
            If e.Handled OrElse sheet Is Nothing OrElse sheet.RowCount = 0 Then Exit Sub
            ' Only the WhenFocused map is read, and the WhenAncestorOfFocused map is kept but
            ' never consulted, whereas in Spread that map applies while a cell editor inside the
            ' grid has focus.
            Dim action As Object = GetInputMap(InputMapMode.WhenFocused).Get(New Keystroke(e.KeyCode, e.Modifiers))
            Dim row As Integer = sheet.ActiveRowIndex
            If action Is SpreadActions.MoveToNextRow Then
                row = Math.Min(sheet.RowCount - 1, row + 1)
            ElseIf action Is SpreadActions.MoveToPreviousRow Then
                row = Math.Max(0, row - 1)
            Else
                Exit Sub
            End If
            e.Handled = True
            sheet.SetActiveCell(row, Math.Max(0, sheet.ActiveColumnIndex))
            If sheet.OperationMode = OperationMode.RowMode OrElse sheet.OperationMode = OperationMode.SingleSelect Then
                sheet.Models.Selection.ClearSelection()
                sheet.Models.Selection.AddSelection(row, -1, 1, -1)
            End If
            ShowActiveCell(VerticalPosition.Nearest, HorizontalPosition.Nearest)
        End Sub

#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
