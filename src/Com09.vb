'------------------------------------------------------------------------------------------------
' 共通処理：画面の配置
'------------------------------------------------------------------------------------------------
Public Module Com09

    Public Enum Com09_PosH
        Left
        Center
        Right
    End Enum

    Public Enum Com09_PosV
        Top
        Center
        Bottom
    End Enum

    '------------------------------------------------------------------------------------------------
    '[機能]  画面を、オーナー（なければ自身）のある画面の作業領域の指定位置に置く
    '------------------------------------------------------------------------------------------------
    Public Sub COM09_LocateForm(ByVal PI_Form As Form, ByVal PI_PosH As Com09_PosH, ByVal PI_PosV As Com09_PosV)
        ' The owner's screen is used so the form opens on the same monitor as its owner, and the
        ' working area leaves out the taskbar.
        Dim area As Rectangle = Screen.FromControl(If(PI_Form.Owner, PI_Form)).WorkingArea
        ' Left and Top are the defaults that the two Select Case blocks below override.
        Dim x As Integer = area.Left
        Dim y As Integer = area.Top
        Select Case PI_PosH
            ' Integer division centres the form: in a 1920-wide area starting at 0, an 800-wide
            ' form gets x = 560, and a form wider than the area gets a negative offset.
            Case Com09_PosH.Center : x = area.Left + (area.Width - PI_Form.Width) \ 2
            Case Com09_PosH.Right : x = area.Right - PI_Form.Width
        End Select
        Select Case PI_PosV
            Case Com09_PosV.Center : y = area.Top + (area.Height - PI_Form.Height) \ 2
            Case Com09_PosV.Bottom : y = area.Bottom - PI_Form.Height
        End Select
        PI_Form.Location = New Point(x, y)
    End Sub

End Module
