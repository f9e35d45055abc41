Imports System.Drawing.Printing

'------------------------------------------------------------------------------------------------
' 共通処理：プリンター
'------------------------------------------------------------------------------------------------
Public Module Com03

    '------------------------------------------------------------------------------------------------
    '[機能]  前回のプリンターがこの端末にあればその名前、なければ""
    '------------------------------------------------------------------------------------------------
    Public Function Com03_CheckWanPrinter(ByVal PI_Saved As String, ByRef PO_TargetName As String, ByRef PO_PreviewOff As Boolean) As String
        ' Both outputs are reset first, so a caller never keeps values from an earlier call when
        ' nothing matches.
        PO_TargetName = ""
        PO_PreviewOff = False
        For Each nm As String In PrinterSettings.InstalledPrinters
            ' The match is exact and case-sensitive against each installed printer name, and an
            ' empty saved name never matches; on a match the name is returned both here and
            ' through PO_TargetName.
            If PI_Saved <> "" AndAlso nm = PI_Saved Then
                PO_TargetName = nm
                Return nm
            End If
        Next
        Return ""
    End Function

End Module
