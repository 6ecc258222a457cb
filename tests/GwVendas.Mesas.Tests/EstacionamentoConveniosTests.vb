' Seeds one parking agreement for the test store and one for a second store. It then presses the
' receipt's parking key and reads the agreement combo while the parking window is open. It expects
' only the test store's agreement, after an empty first item.
Imports GwVendas
Imports Xunit

''' <summary>
''' The receipt's parking key (frm_recebimento_venda.AbrirEstacionamento) opens the parking screen for the sale's store: its
''' agreement list holds that store's agreements (brought in by the settings for it), not another store's.
''' </summary>
Public Class EstacionamentoConveniosTests
    Inherits TestesMesas

    ''' <summary>
    ''' This store number differs from AmbienteMesas.Loja; its agreements are cleared before seeding
    ''' and again afterwards, so reruns start clean.
    ''' </summary>
    Private Const OutraLoja As Integer = 9771

    <Fact>
    Public Sub AbrirEstacionamento_ListaOsConveniosDaLoja()
        ambiente.Vendas.LimpaLoja(OutraLoja, "gw_estacionamento_convenios")
        For Each linha In {(AmbienteMesas.Loja, "CINEMA"), (OutraLoja, "SHOPPING")}
            ambiente.Consulta("INSERT INTO gw_estacionamento_convenios (idloja, id_convenio, nome, tipo, porcentagem, tolerancia, datahora, excluido) VALUES (@p0, '1', @p1, '', 10, '', NOW(), 0)", linha.Item1, linha.Item2)
        Next
        CType(AmbienteMesas.Global_("configuracao"), MireVel.Configuracao.Funcoes).Geral.EstacionamentoHabilitado = True
        ambiente.VendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Forma_Pagamento
        Dim lista As String() = Nothing
        Using mensagens As New RespondeMensagens()
            ' The combo is read inside OperaJanela's callback, while the parking window is open;
            ' lista stays Nothing if the window never opens.
            Using recebimento As New frm_recebimento_venda, janela As New OperaJanela(Of frm_estacionamento)(
                    Sub(tela) lista = Teclas.Campo(Of DevExpress.XtraEditors.ComboBoxEdit)(tela, "cboConvenios").Properties.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray())
                recebimento.AbrirEstacionamento()
                Assert.True(janela.Executou)
                Assert.Null(janela.Erro)
            End Using
            Assert.Empty(mensagens.Textos)
        End Using
        ambiente.Vendas.LimpaLoja(OutraLoja, "gw_estacionamento_convenios")
        ' The empty first item comes before CINEMA; SHOPPING, the other store's agreement, must
        ' not appear.
        Assert.Equal({"", "CINEMA"}, lista)
    End Sub

End Class
