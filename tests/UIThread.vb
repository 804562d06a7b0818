<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs test bodies on one STA thread with a message loop, then disposes the forms left open.
Public Module UIThread
    ''' <summary>
    ''' host is a hidden form used only to carry calls onto the UI thread. err keeps a test's first
    ''' exception. armed holds the timers of Answer calls still waiting for their dialog.
    ''' </summary>
    Private host As Form, err As Exception, armed As New List(Of Timer)

    Public Sub Run(body As Action)
        If host Is Nothing Then
            Dim t As New Threading.Thread(AddressOf Start) With {.IsBackground = True}
            t.SetApartmentState(Threading.ApartmentState.STA) : t.Start()
            ' Wait until Start has published host, which happens only after its handle exists,
            ' since Invoke needs a handle.
            While host Is Nothing : Threading.Thread.Sleep(9) : End While
        End If
        ' Invoke blocks until the body ends. Its error is then rethrown on the test thread with
        ' the original stack.
        host.Invoke(CType(Sub() Exec(body), MethodInvoker))
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Private Sub Start()
        ' If(err, x) keeps the first error and drops any later ones.
        AddHandler Application.ThreadException, Sub(s, e) err = If(err, e.Exception)
        AddHandler New Timer With {.Interval = 2000, .Enabled = True}.Tick, AddressOf Watch
        ' Reading Handle creates the window on this thread before host is published.
        Dim f As New Form() : f.Handle.ToString() : host = f
        ' Application.Run is restarted after any exception, so the thread keeps pumping for later
        ' tests.
        Do : Try : Application.Run() : Catch ex As Exception : err = If(err, ex) : End Try : Loop
    End Sub

    Private Sub Exec(body As Action)
        err = Nothing
        Try : body() : Catch ex As Exception : err = If(err, ex) : End Try
        ' A timer still armed means the dialog that Answer expected never opened.
        If armed.Count > 0 Then err = If(err, New Exception("Answer: no dialog opened"))
        ' Leftover timers and every open form are disposed, so no window carries into the next
        ' test.
        For Each d In armed.Cast(Of IDisposable).Concat(Application.OpenForms.Cast(Of Form).ToList()) : d.Dispose() : Next
        armed.Clear()
    End Sub

    Private Sub Watch() ' closes a dialog no Answer awaits
        ' With an empty list, any visible modal form counts.
        Dim m = Modal(New List(Of Form))
        If m IsNot Nothing AndAlso armed.Count = 0 Then err = If(err, New Exception("Unanswered dialog " & m.Text)) : m.Close()
    End Sub

    Private Function Modal(old As List(Of Form)) As Form
        Return Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not old.Contains(f))
    End Function

    Public Sub Pump(milliseconds As Integer)
        Dim t = Now.AddMilliseconds(milliseconds)
        ' DoEvents lets timers and posted messages, such as clock ticks, run while the body holds
        ' the UI thread.
        Do : Application.DoEvents() : Threading.Thread.Sleep(5) : Loop While Now < t
    End Sub

    Public Sub Answer(action As Action(Of Form)) ' arm before the click
        ' The snapshot excludes dialogs that are already open, so only a dialog opened by the
        ' following click is answered.
        Dim old = Application.OpenForms.Cast(Of Form).ToList(), t As New Timer With {.Interval = 50, .Enabled = True}
        armed.Add(t)
        AddHandler t.Tick, Sub()
            Dim m = Modal(old)
            If m Is Nothing Then Return
            ' Disarm first, so neither Watch nor Exec still counts this timer once the dialog is
            ' found.
            armed.Remove(t) : t.Dispose()
            ' On failure the dialog is closed, so the blocked click can return.
            Try : action(m) : Catch ex As Exception : err = If(err, ex) : m.Close() : End Try
        End Sub
    End Sub

    Public Sub Answer(button As String) ' "Yes", "No", "OK", "Cancel"; "&" ignored
        ' First throws when no button text matches; the exception lands in err through Answer's
        ' handler.
        Answer(Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick())
    End Sub
End Module
