' Starts the application with the repair form as its main form.
Imports GwReparador.frm_reparador

Module mdlGeral
    Private form_gerenciador As New frm_reparador
    Public Sub Main()
        Application.Run(form_gerenciador)
    End Sub

End Module
