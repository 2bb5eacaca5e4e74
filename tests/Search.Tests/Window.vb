' Runs each test's window on one UI thread, one test at a time, with Form1 opened as the program
' opens it, on a fresh copy of the Search.mdb that the build made from Search.sql.
Module Window
    Public Const WM_CHAR As Integer = &H102
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each action As Action In work.GetConsumingEnumerable()
                                    action()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ' Form1 reads Search.mdb beside the program that runs it, here the test host.
    Sub WithForm(ByVal test As Action(Of Form1), ByVal ParamArray sqlBeforeStart() As String)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Search.mdb"), IO.Path.Combine(Application.StartupPath, "Search.mdb"), True)
                         Using form As New Form1()
                             For Each sql As String In sqlBeforeStart
                                 form.ExecuteSQL(sql)
                             Next
                             form.Show()
                             Application.DoEvents()
                             test(form)
                         End Using
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        Assert.True(done.Wait(60000), "the window did not answer")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Delivers a message to the control's window procedure, as Windows would.
    Sub Send(ByVal target As Control, ByVal msg As Integer, ByVal wParam As Integer)
        Dim m As Message = Message.Create(target.Handle, msg, New IntPtr(wParam), IntPtr.Zero)
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {m})
        Application.DoEvents()
    End Sub

    ' Types the text into the search box, key by key.
    Sub Type(ByVal form As Form1, ByVal text As String)
        For Each c As Char In text
            Send(form.TextBox1, WM_CHAR, AscW(c))
        Next
    End Sub

    Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    Function Codes(ByVal grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function
End Module
