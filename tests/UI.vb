' Test helper: the program's forms live on one thread, as in the program, so every test body runs there.
Friend Module UI
    Private ReadOnly Jobs As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each job As Action In Jobs.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ' Runs a test's body on the forms' thread and passes its failure on.
    Sub Run(body As Action)
        Dim err As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Jobs.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             err = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Function Forms() As GARNOVO.My.MyProject.MyForms
        Return GARNOVO.My.MyProject.Forms
    End Function

    ' Starts the program once through A's Load; later tests get its tone table and empty channels again.
    Sub Start()
        Array.Clear(F_OpenFile.WD, 0, F_OpenFile.WD.Length)
        If Forms.A.Visible Then SC_CTCSS.CTCSS_INIT3() Else Forms.A.Show()
    End Sub

    ' Raises a protected event method, as the window system does (OnActivated, OnCellDoubleClick, OnKeyDown).
    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ' Runs what a modal dialog needs done once it is shown, then returns when ShowDialog does.
    Sub WhenShown(dialog As Form, action As Action)
        Dim T As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               If Not dialog.Visible Then Return
                               T.Stop()
                               action()
                           End Sub
        T.Start()
    End Sub
End Module
