' The program's start: the splash screen's single-instance check, then the generator form.
Module mdl_inicio

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        ' frm_splash's Load ends this process when another GwGeradorBd is already running.
        Dim splash As New frm_splash
        splash.Show()
        Application.DoEvents()

        Dim gerador As New frm_gerador
        splash.Close()
        Application.Run(gerador)
    End Sub

End Module
