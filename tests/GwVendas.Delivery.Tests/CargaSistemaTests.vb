Imports Xunit
Imports GwVendas
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' The loading screen's background work (frm_load_sistema): the update offer that starts GwUpdate, the internet and
''' licence-conflict check of tmrThreadInternet, the offline NFC-e count of the NFCeMonitoramento thread (the methods they call).
''' </summary>
Public Class CargaSistemaTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a)
        ambiente.Banco.Consulta("DELETE FROM gw_licenca_controle WHERE idloja=@p0", Loja)
        ambiente.Banco.Consulta("DELETE FROM gw_fiscal WHERE idloja=@p0", Loja)
        ambiente.MarcaLog()
    End Sub

    ''' <summary>
    ''' The server's version above this program's: the offer is shown; accepted, the automatic command is written to
    ''' GwUpdate.ini and GwUpdate.exe is started from the program's folder (absent here: the code shows that error).
    ''' </summary>
    <Fact>
    Public Sub VersaoDoServidorMaior_OfereceEChamaOGwUpdate()
        Dim anteriores = ambiente.Banco.Consulta("SELECT idloja, versao_sistema FROM mirevel")
        Try
            ambiente.Banco.Consulta("UPDATE mirevel SET versao_sistema='999.0.0.0'")
            Using form As New frm_load_sistema
                form.TemAtualizacao()
            End Using
        Finally
            For Each linha As DataRow In anteriores.Rows
                ambiente.Banco.Consulta("UPDATE mirevel SET versao_sistema=@p0 WHERE idloja=@p1", linha("versao_sistema"), linha("idloja"))
            Next
        End Try
        Assert.Equal(2, mensagens.Textos.Count)
        Assert.Contains("Servidor versão: 999.0.0.0", mensagens.Textos(0))
        Assert.DoesNotContain("Servidor versão", mensagens.Textos(1))
        Assert.Equal("OK", mdl_formularios.utilitarios.LeArquivoINI("GwUpdate.ini", "COMANDO", "AUTOMATICO", ""))
    End Sub

    ''' <summary>The same version on the server: no offer, nothing written.</summary>
    <Fact>
    Public Sub MesmaVersao_NaoOferece()
        Using form As New frm_load_sistema
            form.TemAtualizacao()
        End Using
        Assert.Empty(mensagens.Textos)
    End Sub

    ''' <summary>This till's number registered by another machine: the check keeps the conflict for the timer (which then ends the program).</summary>
    <Fact>
    Public Sub PcEmUsoPorOutraMaquina_GuardaAOcorrencia()
        ambiente.Banco.Consulta("INSERT INTO gw_licenca_controle(idloja,pc,maquina,mac,datahora) VALUES(@p0,@p1,'CAIXA-FUNDOS','02:00:00:00:00:99',NOW())", Loja, Caixa)
        Using form As New frm_load_sistema
            form.VerificaConexaoInternet()
        End Using
        Assert.StartsWith("Pc: " & Caixa & " em uso na Maquina: CAIXA-FUNDOS", mdl_formularios.funcoesLocais.ControleLicencaOcorrencia)
    End Sub

    ''' <summary>The till registered by this machine (its own MAC address): no conflict.</summary>
    <Fact>
    Public Sub PcDestaMaquina_SemOcorrencia()
        ambiente.Banco.Consulta("INSERT INTO gw_licenca_controle(idloja,pc,maquina,mac,datahora) VALUES(@p0,@p1,'ESTE',@p2,NOW())", Loja, Caixa, mdl_formularios.utilitarios.getMacAddress())
        mdl_formularios.funcoesLocais.ControleLicencaOcorrencia = ""
        Using form As New frm_load_sistema
            form.VerificaConexaoInternet()
        End Using
        Assert.Equal("", mdl_formularios.funcoesLocais.ControleLicencaOcorrencia)
    End Sub

    ''' <summary>
    ''' The offline NFC-e count that the monitor thread takes every 30 s: the fiscal engine it makes re-reads the licence file
    ''' (Inicializar) and refuses, before counting; the thread then waits its 30 s and tries again.
    ''' </summary>
    <Fact>
    Public Sub ContagemNfceOffLine_ParaNaLicenca()
        ambiente.Banco.Consulta("INSERT INTO gw_fiscal(idloja,status,emissor) VALUES(@p0,'OFF_LINE','NFCE')", Loja)
        Dim emissor As New GwFiscal.Emissor.Funcoes
        AmbienteVendas.PreencheLicencas(emissor, Loja, Caixa)
        Assert.StartsWith("Arquivo de licença não foi encontrado!", Assert.ThrowsAny(Of Exception)(Function() emissor.NFCeQtdCupomOffLine()).Message)
    End Sub
End Class
