''' <summary>Runs a test body on a single-threaded apartment thread, as WinForms code expects.</summary>
Public Module Sta
    Public Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              ' Kept for the caller, because an exception escaping
                                              ' the worker thread would end the process instead of
                                              ' failing the test.
                                              failure = ex
                                          End Try
                                      End Sub)
        ' The apartment state has to be set before Start; it cannot be changed once the thread
        ' runs.
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        t.Join()
        ' The original becomes the InnerException, so its stack trace survives.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub
End Module
