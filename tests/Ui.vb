Imports System.Runtime.ExceptionServices

' Runs each test on a thread of its own, as a program's UI thread, so that every test gets new
' default form instances; and answers the modal dialogs that a job opens.
Module Ui

    Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
                        f.Dispose()
                    Next
                End Try
            End Sub)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Runs job and hands each modal dialog that opens meanwhile to the next answer, which runs
    ' from the dialog's message loop. Returns the dialogs in the order they opened.
    Function Answer(job As Action, ParamArray answers() As Action(Of Form)) As List(Of Form)
        Dim seen As New List(Of Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form)()
                                           If f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f) Then
                                               seen.Add(f)
                                               f.BeginInvoke(answers(seen.Count - 1), f)
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            job()
        End Using
        Return seen
    End Function

    ' Lets the message loop run until done says so, for at most twenty seconds.
    Sub Wait(done As Func(Of Boolean))
        Dim limit = Now.AddSeconds(20)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Sub Yes(f As Form)
        f.DialogResult = DialogResult.Yes
    End Sub

    Sub No(f As Form)
        f.DialogResult = DialogResult.No
    End Sub

    Sub Ok(f As Form)
        f.DialogResult = DialogResult.OK
    End Sub

End Module
