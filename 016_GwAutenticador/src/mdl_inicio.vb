' The program's start: frm_autenticador, which looks up and authenticates the licence.
Module mdl_inicio

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New frm_autenticador)
    End Sub

End Module
