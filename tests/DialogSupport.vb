' Helpers for the dialogs that search in the background: wait for the work to end, and close the
' message boxes shown meanwhile.
Friend Module DialogSupport

    ''' <summary>Logs in again with the same arguments, after the test's options and masters are in.</summary>
    Friend Sub Relogin()
        Dim msg As String = ""
        Assert.True(FK01.FK01_Initialize(True, msg) = 0, msg)
    End Sub

    ''' <summary>Pumps messages until the form is enabled again (its background work ended).</summary>
    Friend Sub WaitIdle(ByVal f As Form, Optional ByVal seconds As Integer = 60)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            If f.Enabled Then
                For i As Integer = 1 To 5
                    Application.DoEvents()
                Next
                If f.Enabled Then Exit Do
            End If
            Assert.True(Date.Now < until, "the form stayed disabled")
        Loop
    End Sub

    Private m_Closer As Timer
    Private m_Closed As List(Of String)

    ''' <summary>Closes every message box shown until StopClosingMessageBoxes; the list gets their texts.</summary>
    Friend Function CloseMessageBoxes() As List(Of String)
        StopClosingMessageBoxes()
        m_Closed = New List(Of String)
        m_Closer = New Timer With {.Interval = 50}
        Dim seen As List(Of String) = m_Closed
        AddHandler m_Closer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                        For Each fi In f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                            If fi.FieldType Is GetType(String) AndAlso fi.Name.Contains("text") Then seen.Add(CStr(fi.GetValue(f)))
                        Next
                        f.Close()
                    End If
                Next
            End Sub
        m_Closer.Start()
        Return seen
    End Function

    Friend Sub StopClosingMessageBoxes()
        If m_Closer Is Nothing Then Exit Sub
        m_Closer.Stop()
        m_Closer.Dispose()
        m_Closer = Nothing
    End Sub

End Module
