Imports GwConfiguracoes
Imports Xunit

''' <summary>
''' The settings' Integração screen brings the parking agreements in from the operator's system (frm_integracao's
''' btnAtualizarConvenio, GwValetDLL; stubs/EstacionamentoServidor at [URLS] ESTACIONAMENTO): they are kept for the store
''' the screen works on, in place of that store's earlier ones, and another store's stay as they were.
''' </summary>
Public Class ConveniosEstacionamentoTests
    Implements IClassFixture(Of AmbienteAposLicenca)

    Private Const OutraLoja As Integer = 9472
    Private ReadOnly ambiente As AmbienteAposLicenca

    Public Sub New(a As AmbienteAposLicenca)
        ambiente = a
        ambiente.LimpaLoja(AmbienteAposLicenca.Loja, "gw_estacionamento_convenios", "gw_estacionamento_log")
        ambiente.LimpaLoja(OutraLoja, "gw_estacionamento_convenios")
    End Sub

    <Fact>
    Public Sub AtualizarConvenios_FicamDaLojaENaoTocamOutra()
        For Each linha In {(AmbienteAposLicenca.Loja, "ANTIGO"), (OutraLoja, "SHOPPING")}
            ambiente.Consulta("INSERT INTO gw_estacionamento_convenios (idloja, id_convenio, nome, tipo, porcentagem, tolerancia, datahora, excluido) VALUES (@p0, '1', @p1, '', 10, '', NOW(), 0)", linha.Item1, linha.Item2)
        Next
        Dim utilitarios As New CytaRio.Funcoes
        Using servidor As New EstacionamentoServidor.Servidor(0, 10D, 15)
            servidor.AdicionaConvenio(New EstacionamentoServidor.Convenio With {.Id = "7", .Nome = "CINEMA", .Porcentagem = 25D})
            utilitarios.GravaArquivoINI("", "URLS", "ESTACIONAMENTO", servidor.Url)
            Try
                Using tela As New frm_integracao(), mensagens As New RespondeMensagens(DialogResult.OK)
                    AmbienteAposLicenca.Dispara(Teclas.Campo(Of Control)(tela, "btnAtualizarConvenio"), "Click", EventArgs.Empty)
                    Assert.True(mensagens.Disse("Convênios atualizados com sucesso!"), mensagens.ToString())
                End Using
            Finally
                utilitarios.GravaArquivoINI("", "URLS", "ESTACIONAMENTO", "")
            End Try
        End Using
        Dim ativos = Function(loja As Integer) ambiente.Consulta("SELECT nome FROM gw_estacionamento_convenios WHERE excluido=0 AND idloja=@p0", loja).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("nome"))).ToArray()
        Assert.Equal({"CINEMA"}, ativos(AmbienteAposLicenca.Loja))
        Assert.Equal({"SHOPPING"}, ativos(OutraLoja))
    End Sub

End Class
