'------------------------------------------------------------------------------------------------
' 処理中アニメーション：StartDspからEndDspまで表示し、点の列を色の点が右から左へ流れる
'------------------------------------------------------------------------------------------------
Public Class Ani_ProgressRev
    Inherits Control

    ''' <summary>
    ''' This is the number of dots drawn, and also the divisor that splits the width into one cell
    ''' per dot.
    ''' </summary>
    Private Const C_DOT_COUNT As Integer = 10
    Private WithEvents m_Timer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' This is the index of the coloured dot; it starts at the rightmost dot.
    ''' </summary>
    Private m_TopDot As Integer = C_DOT_COUNT - 1

    Public Sub New()
        ' Double buffering with user painting means each repaint is drawn off-screen in one pass,
        ' so the repaint on every timer tick does not flicker.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
    End Sub

    ''' <summary>点が一つ進む間隔（ミリ秒）</summary>
    Public Property StepInterval As Integer
        Get
            Return m_Timer.Interval
        End Get
        Set(ByVal value As Integer)
            ' Values below 1 are raised to 1, because a Windows Forms Timer rejects an interval
            ' that is not positive.
            m_Timer.Interval = Math.Max(1, value)
        End Set
    End Property

    ''' <summary>先頭の点の色</summary>
    Public Property TopDotColor As Color = Color.OrangeRed

    Public Sub StartDsp()
        m_TopDot = C_DOT_COUNT - 1
        Me.Visible = True
        m_Timer.Start()
    End Sub

    Public Sub EndDsp()
        m_Timer.Stop()
        Me.Visible = False
    End Sub

    Private Sub m_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
        ' Adding C_DOT_COUNT - 1 before Mod moves the dot one place left and wraps around: 5
        ' becomes 4, and 0 becomes (0 + 9) Mod 10 = 9.
        m_TopDot = (m_TopDot + C_DOT_COUNT - 1) Mod C_DOT_COUNT
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The diameter is the cell width less a 2-pixel gap, capped at Height - 2 and never below
        ' 2; for Width 200 and Height 12 it is Min(10, 18) = 10.
        Dim d As Integer = Math.Max(2, Math.Min(Height - 2, Width \ C_DOT_COUNT - 2))
        Dim pitch As Single = CSng(Width) / C_DOT_COUNT
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using top As New SolidBrush(TopDotColor), other As New SolidBrush(Color.LightGray)
            For i As Integer = 0 To C_DOT_COUNT - 1
                e.Graphics.FillEllipse(If(i = m_TopDot, top, other), i * pitch + (pitch - d) / 2, (Height - d) / 2.0F, d, d)
            Next
        End Using
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then m_Timer.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
