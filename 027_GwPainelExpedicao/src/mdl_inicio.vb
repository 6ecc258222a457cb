' The program's start and the objects that frm_gerenciador shares: the licence, the configuration, the operators'
' login, the sales engine and the helpers.
Module mdl_inicio

    Public utilitarios As New CytaRio.Funcoes
    Public licenca As New GwLicenca.Gw.Licenca
    Public configuracao As New MireVel.Configuracao.Funcoes
    Public cadastro As New GwCadastro.Operacoes
    Public vendas As New TorvaBex.Vendas

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New frm_gerenciador)
    End Sub

End Module
