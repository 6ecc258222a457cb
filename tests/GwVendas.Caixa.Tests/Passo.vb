Public Module Passo
    Public Sub P(s As String)
        IO.File.AppendAllText("/tmp/caixa_trace.txt", Date.Now.ToString("HH:mm:ss") & " " & s & vbLf)
    End Sub
End Module
