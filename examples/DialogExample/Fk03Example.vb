' The sales-slip search dialog FRM_FK03_URI as a caller opens it: several slips can be chosen,
' deleted slips can be included, the dedicated slip view (F10) is offered. Prints the chosen
' slips' numbers, one a line.
Public Module Fk03Example

    Public Sub Run(ByVal owner As Form)
        Dim cond As New FK03Uri.gtypFK03UriInitialCond With {
            .Default_LogData = FK03Uri.genmFK03UriInitialCond_LogData.Declude,
            .Default_ApprovalState = FK03Uri.C_APPROVAL_SAVE Or FK03Uri.C_APPROVAL_REQUEST Or FK03Uri.C_APPROVAL_BACK Or FK03Uri.C_APPROVAL_APPROVEEND,
            .Default_KeijoFl = FK03Uri.genmFK03InitialCond_KeijoFl.All,
            .MultiSelect = True,
            .UseDenpyoHyouji = True}

        Using frm As New FRM_FK03_URI(cond)
            If frm.DialogResult = DialogResult.Abort Then Exit Sub
            FK03Uri.m_SansyoInfo.LetFormClose = False
            FK03Uri.m_SansyoInfo.IsSelected = False
            FK03Uri.m_SansyoInfo.SelLst.Clear()
            frm.ShowDialog(owner)

            If FK03Uri.m_SansyoInfo.IsSelected Then
                For Each slip As FK03Uri.gtypFK03Uri In FK03Uri.m_SansyoInfo.SelLst
                    Console.WriteLine(slip.DEN_NO)
                Next
            Else
                Console.WriteLine("(none chosen)")
            End If
            ' Closed for good now: disposing saves its place and column widths.
            FK03Uri.m_SansyoInfo.LetFormClose = True
        End Using
    End Sub

End Module
