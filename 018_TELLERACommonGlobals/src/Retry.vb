''' <summary>
''' Runs an action until it succeeds or the attempts run out, sleeping between attempts. Every
''' failure is collected, and all of them are thrown together in an AggregateException. The
''' non-generic overload wraps the action in a function that returns Nothing.
''' </summary>
Public Module Retry
    Public Sub [Do](action As Action,
                    retryInterval As TimeSpan,
                    Optional maxAttemptCount As Integer = 3,
                    Optional backoffInMilliseconds As Integer = 0)
        [Do](Of Object)(Function()
                            action()
                            Return Nothing
                        End Function, retryInterval, maxAttemptCount, backoffInMilliseconds)
    End Sub
    Public Function [Do](Of T)(action As Func(Of T),
              retryInterval As TimeSpan,
              Optional maxAttemptCount As Integer = 3,
              Optional backoffInMilliseconds As Integer = 0) As T
        Dim exceptions As New List(Of Exception)

        ' With a 1 s interval, a 500 ms backoff and 3 attempts, the waits are none, then 1 s, then
        ' 1.5 s. A count of 0 or less throws an empty AggregateException at once.
        For attempted = 0 To maxAttemptCount - 1
            Try
                If attempted > 0 Then
                    If attempted > 1 Then
                        retryInterval = retryInterval.Add(TimeSpan.FromMilliseconds(backoffInMilliseconds))
                    End If
                    Threading.Thread.Sleep(retryInterval)
                End If
                ' Success returns at once, and earlier exceptions are discarded.
                Return action()
            Catch ex As Exception
                exceptions.Add(ex)
            End Try
        Next

        Throw New AggregateException(exceptions)
    End Function
End Module
