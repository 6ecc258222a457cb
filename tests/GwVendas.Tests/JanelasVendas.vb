''' <summary>
''' Keeps a test from hanging: after the given time, every modal window still open (a dialog the steps did not answer) is
''' recorded in Abertas and hidden, so its ShowDialog returns and the test goes on to fail on its checks.
''' </summary>
Public NotInheritable Class Vigia
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 500}
    Private ReadOnly _limite As Date
    Public ReadOnly Abertas As New List(Of String)

    Public Sub New(Optional segundos As Integer = 60)
        _limite = Date.Now.AddSeconds(segundos)
        AddHandler _timer.Tick, Sub()
                                    If Date.Now < _limite Then Return
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.Modal AndAlso f.Visible Then
                                            Abertas.Add(f.GetType().Name & " '" & f.Text & "'")
                                            f.Hide()
                                        End If
                                    Next
                                End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
