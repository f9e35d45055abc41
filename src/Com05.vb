Imports System.IO
Imports System.Text

''' <summary>
''' The ini helpers read the whole file as UTF-8 lines, find a key with FindKey, and on a write save
''' the whole file back.
''' </summary>
Public Module Com05

    '------------------------------------------------------------------------------------------------
    '[機能]  iniファイルから値を読む
    '[戻値]  0:取得 / 0以外:なし
    '------------------------------------------------------------------------------------------------
    Public Function Com05_IniGet(ByVal PI_Path As String, ByVal PI_Section As String, ByVal PI_Key As String, ByRef PO_Value As String) As Integer
        ' A missing file reads as an empty list, so the lookup fails and -1 is returned.
        Dim lines As List(Of String) = ReadIni(PI_Path)
        Dim idx As Integer = FindKey(lines, PI_Section, PI_Key)
        ' PO_Value is left unchanged when the key is missing, so a caller's default value stays in
        ' place.
        If idx < 0 Then Return -1
        ' The value is everything after the first "=" and is not trimmed: "Key = a=b" gives "
        ' a=b".
        PO_Value = lines(idx).Substring(lines(idx).IndexOf("="c) + 1)
        Return 0
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  iniファイルへ値を書く（ファイル・セクションがなければ作る）
    '------------------------------------------------------------------------------------------------
    Public Function Com05_IniSet(ByVal PI_Path As String, ByVal PI_Section As String, ByVal PI_Key As String, ByVal PI_Value As String) As Integer
        Dim lines As List(Of String) = ReadIni(PI_Path)
        Dim idx As Integer = FindKey(lines, PI_Section, PI_Key)
        If idx >= 0 Then
            ' The line is rebuilt from PI_Key, so the spacing and letter case it had before are
            ' lost.
            lines(idx) = PI_Key & "=" & PI_Value
        Else
            ' A section header is found by comparing the trimmed line exactly, and a missing
            ' section is added at the end of the file.
            Dim sec As Integer = lines.FindIndex(Function(l) l.Trim() = "[" & PI_Section & "]")
            If sec < 0 Then
                lines.Add("[" & PI_Section & "]")
                sec = lines.Count - 1
            End If
            Dim ins As Integer = sec + 1
            ' The insert point moves past the section's lines up to the next header, so a new key
            ' is placed last in its section.
            While ins < lines.Count AndAlso Not lines(ins).Trim().StartsWith("[")
                ins += 1
            End While
            lines.Insert(ins, PI_Key & "=" & PI_Value)
        End If
        ' GetFullPath gives a relative path a folder part, so CreateDirectory can make any missing
        ' folders before the write.
        Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(PI_Path))
        Directory.CreateDirectory(dir)
        File.WriteAllLines(PI_Path, lines, Encoding.UTF8)
        Return 0
    End Function

    '------------------------------------------------------------------------------------------------
    '[機能]  フォルダとファイル名からパスを作る
    '[戻値]  0:正常 / -255:エラー
    '------------------------------------------------------------------------------------------------
    Public Function Com05_PathBuild(ByVal PI_Dir As String, ByVal PI_File As String, ByRef PO_Path As String) As Integer
        Try
            ' Path.Combine returns PI_File alone when it is rooted, and an exception it raises,
            ' for example on a Nothing argument, gives -255 and an empty path.
            PO_Path = Path.Combine(PI_Dir, PI_File)
            Return 0
        Catch ex As Exception
            PO_Path = ""
            Return -255
        End Try
    End Function

    Private Function ReadIni(ByVal PI_Path As String) As List(Of String)
        If Not File.Exists(PI_Path) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(PI_Path, Encoding.UTF8))
    End Function

    ' Index of the key's line in the section, or -1.
    Private Function FindKey(ByVal lines As List(Of String), ByVal PI_Section As String, ByVal PI_Key As String) As Integer
        Dim inSection As Boolean = False
        For i As Integer = 0 To lines.Count - 1
            Dim l As String = lines(i).Trim()
            ' Each header line switches inSection on or off, so a key line that comes before any
            ' header never matches.
            If l.StartsWith("[") Then
                inSection = String.Equals(l, "[" & PI_Section & "]", StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso l.Contains("=") AndAlso
                   String.Equals(l.Substring(0, l.IndexOf("="c)).Trim(), PI_Key, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function

End Module
