'------------------------------------------------------------------------------------------------
' 海外文書(発注)：メイン
' The program's main part is not in this repository; this module holds only what the detail
' settings dialog FRM_DL46_002 reads and writes. A class of shared members rather than a Module:
' a Module's members are visible unqualified, and the receipt program's m_Joken (MDL_DL13_Main),
' which DenpyoQuery reads unqualified, would become ambiguous.
'------------------------------------------------------------------------------------------------
Public NotInheritable Class MDL_DL46_Main

    Private Sub New()
    End Sub

    Public Shared m_Joken As MDL_DL46_001.Joken        '条件

End Class
