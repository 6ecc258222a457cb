''' <summary>
''' Holds the program-wide shared objects and starts the application by running the manager form.
''' </summary>
Module mdl_geral
    Public licenca As New GwLicenca.Gw.Licenca
    Public funcoesLocais As New GwImpressor.cls_funcoes_locais
    Public form_gerenciador As New GwImpressor.frm_gerenciador
    Public form_test As New GwImpressor.frm_teste
    Public dtImpressora As New DataTable
    Sub Main()
        Application.Run(form_gerenciador)
    End Sub
End Module
