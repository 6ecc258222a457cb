' The program's start and the objects that frm_gerenciador shares: the licence, the configuration and the sales engine.
Module mdl_inicio

    Public licenca As New GwLicenca.Gw.Licenca
    Public configuracao As New MireVel.Configuracao.Funcoes
    Public vendas As New TorvaBex.Vendas

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New frm_gerenciador)
    End Sub

End Module
