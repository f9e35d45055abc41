' Test helpers: login against the test database, test rows, and driving forms while a modal
' loop (ShowDialog, MessageBox, Application.Run) runs.

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestSupport

    Friend Const C_INPMAN As String = "U01"

    ''' <summary>Logs in as the program does, for the company of a test class, and deletes its rows.</summary>
    Friend Sub Login(ByVal kaisyaCd As String, Optional ByVal pgId As String = "DL13", Optional ByVal clean As Boolean = True)
        FK01.gstrPgID = pgId
        FK01.garrLoginArgs = New String() {kaisyaCd, C_INPMAN, "TERM01", "端末01"}
        Dim msg As String = ""
        Assert.True(FK01.FK01_Initialize(True, msg) = 0, msg)
        If Not clean Then Exit Sub
        Dim ds As New DataSet
        FK01.gcnnMain.ExecuteAdapter("SELECT table_name FROM information_schema.columns WHERE column_name = 'kaisya_cd' AND table_schema = 'public'", ds, "T")
        For Each dr As DataRow In ds.Tables("T").Rows
            Exec("DELETE FROM " & CStr(dr(0)) & " WHERE KAISYA_CD = ?", kaisyaCd)
        Next
        If IO.File.Exists(FK01.gstrMyPgIniFullPath) Then IO.File.Delete(FK01.gstrMyPgIniFullPath)
    End Sub

    Friend Sub Exec(ByVal sql As String, ByVal ParamArray params() As Object)
        Dim n As Integer = FK01.gcnnMain.ExecuteNonQuery(sql, params)
        Assert.True(n >= 0, sql)
    End Sub

    Friend Function Query(ByVal sql As String, ByVal ParamArray params() As Object) As DataTable
        Dim ds As New DataSet
        Assert.True(FK01.gcnnMain.ExecuteAdapter(sql, ds, "T", params) >= 0, sql)
        Return ds.Tables("T")
    End Function

    Friend Function Field(Of T)(ByVal target As Object, ByVal name As String) As T
        Return CType(target.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(target), T)
    End Function

    ''' <summary>
    ''' Runs the action on the UI thread once a visible form of the type is open (a modal dialog,
    ''' message box or main window), from a timer that ticks in whatever modal loop is running.
    ''' An exception in the action closes every open form and is kept for Rethrow.
    ''' </summary>
    Friend Sub OnShown(Of T As Form)(ByVal action As Action(Of T), Optional ByVal typeName As String = Nothing)
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Visible AndAlso TypeOf f Is T AndAlso (typeName Is Nothing OrElse f.GetType().Name = typeName) Then
                        tm.Stop()
                        tm.Dispose()
                        Try
                            action(CType(f, T))
                        Catch ex As Exception
                            m_Failure = ex
                            For Each o As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                o.Close()
                            Next
                        End Try
                        Exit For
                    End If
                Next
            End Sub
        tm.Start()
    End Sub

    Private m_Failure As Exception

    ''' <summary>Throws what an OnShown action threw.</summary>
    Friend Sub Rethrow()
        Dim ex As Exception = m_Failure
        m_Failure = Nothing
        If ex IsNot Nothing Then Throw New Exception("in a shown form: " & ex.Message, ex)
    End Sub

    ''' <summary>Closes the next message box; the list gets its caption and text.</summary>
    Friend Function CloseNextMessageBox() As List(Of String)
        Dim seen As New List(Of String)
        OnShown(Of Form)(Sub(f)
                             seen.Add(f.Text)
                             seen.Add(MessageText(f))
                             f.Close()
                         End Sub, "MessageBoxForm")
        Return seen
    End Function

    Private Function MessageText(ByVal f As Form) As String
        For Each fi In f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If fi.FieldType Is GetType(String) AndAlso fi.Name.Contains("text") Then Return CStr(fi.GetValue(f))
        Next
        Return ""
    End Function

End Module
