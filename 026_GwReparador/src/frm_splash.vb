Public NotInheritable Class frm_splash
    Private Sub frm_splash_Load(sender As Object, e As EventArgs) Handles Me.Load
        'encerra a aplicação caso outra instância já esteja aberta
        Dim instanciacorrente As Process = Process.GetCurrentProcess
        ' Any other process with the same name, excluding this one by Id, ends this copy.
        Dim outrainstancia = Process.GetProcessesByName(instanciacorrente.ProcessName).Any(Function(P) P.Id <> instanciacorrente.Id)
        If outrainstancia Then
            End
        End If

    End Sub
End Class
