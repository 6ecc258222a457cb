Public NotInheritable Class splashFom


    Private Sub splashFom_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim processo As Process = Process.GetCurrentProcess 'peguei o processo aberto do sistema

        ' Any other process with this name counts; End quits at once, skipping form closing.
        Dim ProcessoJaAberto = Process.GetProcessesByName(processo.ProcessName).Any(Function(P) P.Id <> processo.Id) ' tem outro processo com esse nome rodando

        If ProcessoJaAberto Then 'encerra
            End
        End If

    End Sub

End Class
