'------------------------------------------------------------------------------------------------
' 共通処理：文字列・日付
'------------------------------------------------------------------------------------------------
Public Module Com06

    ''' <summary>Com06_ToDateに渡す日付文字列の形</summary>
    Public Enum DATESTR_TYPE
        ''' <summary>
        ''' This type has only one member.
        ''' </summary>
        SLASH_YMD       'yyyy/MM/dd
    End Enum

    '------------------------------------------------------------------------------------------------
    '[機能]  日付文字列（PI_Typeの形）を日付に。日付でなければ例外
    '------------------------------------------------------------------------------------------------
    Public Function Com06_ToDate(ByVal PI_Value As String, ByVal PI_Type As DATESTR_TYPE) As Date
        ' ParseExact accepts only zero-padded four-two-two digits with "/" in the invariant
        ' culture; anything else, such as a month without a leading zero, raises FormatException.
        Return Date.ParseExact(PI_Value, "yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  日が99の日付（yyyyMM99：締日の末日）をその月の末日に。ほかはそのまま
    '------------------------------------------------------------------------------------------------
    Public Function Com06_99toDD(ByVal PI_Ymd As String) As String
        ' Only an 8-character value ending in "99" is changed; for example, a value whose month
        ' part is 04 gets "30" in place of "99".
        If PI_Ymd Is Nothing OrElse PI_Ymd.Length <> 8 OrElse PI_Ymd.Substring(6, 2) <> "99" Then Return PI_Ymd
        ' CInt throws if the year or month part is not numeric, and DaysInMonth throws if the
        ' month is outside 1 to 12.
        Dim y As Integer = CInt(PI_Ymd.Substring(0, 4)), m As Integer = CInt(PI_Ymd.Substring(4, 2))
        Return PI_Ymd.Substring(0, 6) & Date.DaysInMonth(y, m).ToString("00")
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  SQLの文字列リテラルに入れる値：単一引用符を重ねる
    '------------------------------------------------------------------------------------------------
    Public Function Com06_ForSql(ByVal PI_Value As String, ByVal PI_Quote As Boolean) As String
        ' Nothing becomes an empty string, and each single quote is doubled, so O'Neil becomes
        ' O''Neil.
        Return If(PI_Value, "").Replace("'", "''")
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  yyyyMMdd を yyyy/MM/dd に（8桁でなければそのまま）
    '------------------------------------------------------------------------------------------------
    Public Function Com06_DayFmt(ByVal PI_Ymd As String) As String
        ' Only the length is checked, so any 8 characters get slashes, whether or not they are
        ' digits.
        If PI_Ymd Is Nothing OrElse PI_Ymd.Length <> 8 Then Return PI_Ymd
        Return PI_Ymd.Substring(0, 4) & "/" & PI_Ymd.Substring(4, 2) & "/" & PI_Ymd.Substring(6, 2)
    End Function

End Module
