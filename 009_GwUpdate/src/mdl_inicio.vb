' The program's start: frm_update, which does the rest when it is shown.
Module mdl_inicio

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New frm_update)
    End Sub

End Module
