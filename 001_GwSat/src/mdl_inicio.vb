' The program's start: the tray window frm_gerenciador, whose Shown event runs NovoFormLoad (licence, configuration, then the timer).
Module mdl_inicio

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Try
            Application.Run(New frm_gerenciador)
        Catch ex As TypeInitializationException When ex.InnerException IsNot Nothing
            ' The objects that mdl_forms shares are made on first use; GwCadastro's reads the licence file and refuses without it.
            MsgBox(ex.InnerException.Message, MsgBoxStyle.Critical, "GwSat")
        End Try
    End Sub

End Module
