' The program's start: the tray window frm_gerenciador, whose Shown event runs NovoFormLoad (configuration, then the jobs' threads and timers).
Module mdl_inicio

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Try
            Application.Run(New frm_gerenciador)
        Catch ex As Exception
            ' The window and its jobs read the licence data when they are made, and stop without the licence file.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw Gerenciador Web")
        End Try
    End Sub

End Module
