' Each test seeds rows with the code's own registration calls (CadastraCaixaEGeral) and adjusts
' columns with direct SQL or property setters. It then checks the result through a second Funcoes
' built by AmbienteConfiguracao.NovaConfiguracao, or by reading gw_config_cx directly. Because the
' re-read goes through a new instance, a test passes only if the values went through the database,
' not through the first object's memory. The constructor and Dispose both clear the two stores, so
' a test never sees another test's rows.
Imports GwEnum.Enuns
Imports MireVel
Imports Xunit

''' <summary>
''' Jobs of MireVel.Configuracao.Funcoes against the MariaDB of .ci/run, with the schema made by 043's code.
''' Each test works on stores 9301/9302 (till 3) and clears their rows first.
''' </summary>
Public Class ConfiguracaoTests
    Implements IDisposable

    ''' <summary>
    ''' The main store and the licence's Cliente(0) whenever it is the first id passed to
    ''' NovaConfiguracao.
    ''' </summary>
    Private Const Loja As Integer = 9301
    ''' <summary>
    ''' Second store, used for reading another store's settings and as the NFC-e store id in the
    ''' fiscal test.
    ''' </summary>
    Private Const Filial As Integer = 9302
    Private Const NumeroCaixa As Integer = 3
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own environment, released
    ''' in Dispose.
    ''' </summary>
    Private ReadOnly ambiente As New AmbienteConfiguracao()

    Public Sub New()
        ' Clearing before the test removes rows that an earlier failed run may have left behind.
        ambiente.LimpaLojas(Loja, Filial)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' LimpaLojas works through ambiente, so it has to run before ambiente.Dispose.
        ambiente.LimpaLojas(Loja, Filial)
        ambiente.Dispose()
    End Sub

    ''' <summary>
    ''' The UPDATEs in the tests only change rows that already exist, so this call must come first.
    ''' It creates this store's gw_config_cx row for till 3 and its mirevel row.
    ''' </summary>
    Private Sub CadastraCaixaEGeral(loja As Integer)
        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, loja)
        configuracao.VerificaConfiguracaoCxCadastrada(loja, NumeroCaixa)
        configuracao.VerificaConfiguracaoCadastrada(loja)
    End Sub

    <Fact>
    Public Sub ObterConfiguracao_CarregaCaixaDoPcEGeralDaLoja()
        CadastraCaixaEGeral(Loja)
        ' With cupom_eletronico=1, nfce_habilitado=0 and sat_habilitado=1, the active emitter is
        ' expected to be SAT. The port "4" is expected back as "COM4", server and port are joined
        ' as "localhost:8080", and "C:/tef/req" comes back with backslashes.
        ambiente.Consulta("UPDATE gw_config_cx SET cupom_eletronico=1, nfce_habilitado=0, sat_habilitado=1, mesa_touch=1, painel_tela='FULL', " &
                          "porta_serial_balanca=@p2, servidor_sat=@p3, porta_wamp=@p4, tef_caminho_req=@p5 WHERE idloja=@p0 AND numero_caixa=@p1",
                          Loja, NumeroCaixa, "4", "localhost", "8080", "C:/tef/req")
        ' These text values are stored as the columns hold them; the assertions below show the
        ' enum each one is expected to become, for example "Km" becomes KM and "TRUNCA" becomes
        ' TRUNCAR.
        ambiente.Consulta("UPDATE mirevel SET tipo_taxa=@p1, base_calculo=@p2, clube_empresa=@p3, balanca_modelo_etiqueta=@p4, layout_impressao_pedido=@p5 WHERE idloja=@p0",
                          Loja, "Km", "TRUNCA", "CLUBE ZALTAVEX", "Por Código/Qtd Fração", "LAYOUT3")
        ' The rows go in as 7 then 3, but BiLojas is expected as "3; 7". The ids come back in
        ' ascending order, joined by "; ".
        ambiente.Consulta("INSERT INTO gw_lojas_selecao (idloja, idloja_selecao, setor) VALUES (@p0, 7, 'Financeiro'), (@p0, 3, 'Financeiro')", Loja)

        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        ' With no argument, ObterConfiguracao reads Loja, the licence's only client, and returns
        ' True when it loads.
        Assert.True(configuracao.ObterConfiguracao())

        Assert.Equal(ModeloEmissor.SAT, configuracao.Caixa.EmissorAtivo)
        Assert.True(configuracao.Caixa.ModuloMesaTouch)
        Assert.Equal(PainelTela.TelaCheia, configuracao.Caixa.PainelTela)
        Assert.Equal("COM4", configuracao.Caixa.BalancaPorta)
        Assert.Equal("localhost:8080", configuracao.Caixa.CaminhoCompletoServidorSat)
        Assert.Equal("C:\tef\req", configuracao.Caixa.TefPastaReq)
        Assert.Equal(DeliveryOpcaoTaxaConfig.KM, configuracao.Geral.DeliveryOpcaoTaxaConfig)
        Assert.Equal(ModoFinanceiro.TRUNCAR, configuracao.Geral.FinanceiroBaseCalculo)
        Assert.Equal(ClubeEmpresasEnum.ZALTAVEX, configuracao.Geral.ClubeEmpresa)
        Assert.Equal(BalancaModeloEtiquetaEnum.Quilogramas, configuracao.Geral.BalancaModeloEtiqueta)
        Assert.Equal(ModeloImpressaoPedido.Layout3, configuracao.Geral.LayoutImpressaoPedido)
        Assert.Equal("3; 7", configuracao.Geral.BiLojas)
    End Sub

    <Fact>
    Public Sub ObterConfiguracao_DeOutraLojaLeOsDadosDaLojaPedidaAteOFim()
        CadastraCaixaEGeral(Loja)
        ' Both stores need their rows, because the object is licensed for both and is asked for
        ' the second one.
        CadastraCaixaEGeral(Filial)
        ambiente.Consulta("UPDATE mirevel SET logo=@p1 WHERE idloja=@p0", Filial, "filial.png")
        ambiente.Consulta("INSERT INTO gw_vendas_gerente_telefone (idloja, nome, ddd, telefone, excluido) VALUES (@p0, 'GERENTE', 21, 99990000, 0)", Filial)

        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, Loja, Filial)
        ' Cliente(0) is Loja here, yet the logo and the manager data must come from Filial. The
        ' requested id has to reach every read, not only the first.
        Assert.True(configuracao.ObterConfiguracao(Filial))

        Assert.Equal("filial.png", configuracao.Geral.LogoEmpresa)
        Assert.Equal(Filial, configuracao.Geral.GerenteVirtual.Idloja)
        Assert.Equal(1, configuracao.Geral.GerenteVirtualListagemTelefone.Rows.Count)
    End Sub

    ''' <summary>
    ''' Each settings group is saved by its own method; a single re-read then has to return all of
    ''' them together.
    ''' </summary>
    <Fact>
    Public Sub GravaGruposDeConfiguracao_ReleituraDevolveOsValores()
        CadastraCaixaEGeral(Loja)
        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        configuracao.Caixa.Etiquetadora = True
        configuracao.Caixa.EtiquetadoraVias = 2
        configuracao.Caixa.EtiquetadoraImpressora = "ETIQUETAS"
        configuracao.Geral.DeliveryNaoControlaAreaAtendimento = True
        configuracao.Geral.DeliveryNaoExibirObsExpedicao = True
        configuracao.Geral.ExpedicaoSemProdutoZero = True
        configuracao.Geral.DeliveryLayoutListaPedidos = "LAYOUT2"
        ' GravaDelivery is expected to save both till values (Etiquetadora...) and store values
        ' (Delivery..., ExpedicaoSemProdutoZero).
        configuracao.GravaDelivery(Loja, NumeroCaixa)

        configuracao.Geral.EstoqueSelecaoDestinoSolicitacao = True
        configuracao.Geral.EstoqueSolicitacaoNaoPermitirMesmaLoja = True
        configuracao.GravarEstoque(Loja)

        configuracao.Caixa.BalancaSelecaoProduto = True
        configuracao.Caixa.BalancaCodigoProdutoAVontade = 1234
        configuracao.Caixa.BalancaExibirTotaisPedido = True
        configuracao.GravaBalanca(Loja, NumeroCaixa)

        configuracao.Geral.NfeNumero = 150
        configuracao.Geral.NfeSerie = 2
        ' The arguments 1 and "OPERADOR" are passed as they stand; only NfeNumero and NfeSerie are
        ' checked on re-read.
        configuracao.GravaNFe(Loja, 1, "OPERADOR")

        ' The logo is kept as the exact relative path string, store id included; the re-read
        ' compares it character for character.
        configuracao.GravarLogo("/GwApiPdv/api/util/download/?arquivo=imagens/logo/" & Loja & ".jpg", Loja)

        ' frm_financeiro's lock model (047's names) and frm_delivery_mapa's map option (019 names Google Maps "Google").
        configuracao.Geral.FinanceiroTravaModelo = FinanceiroTravaLancamento.Mes_Ativo
        configuracao.GravarGeral(Loja)
        configuracao.Geral.MapaOpcao = MapaEmpresa.Google
        ' GravaChaveGoogleMaps takes no store argument; the assertion on MapaOpcao shows it still
        ' lands on this store's settings.
        configuracao.GravaChaveGoogleMaps()

        Dim releitura = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        Assert.True(releitura.ObterConfiguracao())
        Assert.True(releitura.Caixa.Etiquetadora)
        Assert.Equal(2, releitura.Caixa.EtiquetadoraVias)
        Assert.Equal("ETIQUETAS", releitura.Caixa.EtiquetadoraImpressora)
        Assert.True(releitura.Geral.DeliveryNaoControlaAreaAtendimento)
        Assert.True(releitura.Geral.DeliveryNaoExibirObsExpedicao)
        Assert.True(releitura.Geral.ExpedicaoSemProdutoZero)
        Assert.Equal("LAYOUT2", releitura.Geral.DeliveryLayoutListaPedidos)
        Assert.True(releitura.Geral.EstoqueSelecaoDestinoSolicitacao)
        Assert.True(releitura.Geral.EstoqueSolicitacaoNaoPermitirMesmaLoja)
        ' This flag was never set, so saving the stock group is expected to leave it False.
        Assert.False(releitura.Geral.EstoqueOcultaQtdUnCompra)
        Assert.True(releitura.Caixa.BalancaSelecaoProduto)
        Assert.Equal(1234L, releitura.Caixa.BalancaCodigoProdutoAVontade)
        Assert.True(releitura.Caixa.BalancaExibirTotaisPedido)
        Assert.Equal(150L, CLng(releitura.Geral.NfeNumero))
        Assert.Equal(2L, CLng(releitura.Geral.NfeSerie))
        Assert.Equal("/GwApiPdv/api/util/download/?arquivo=imagens/logo/" & Loja & ".jpg", releitura.Geral.LogoEmpresa)
        Assert.Equal(FinanceiroTravaLancamento.Mes_Ativo, releitura.Geral.FinanceiroTravaModelo)
        Assert.Equal(MapaEmpresa.Google, releitura.Geral.MapaOpcao)
    End Sub

    <Fact>
    Public Sub GravarKds_SubstituiOsSetoresDoCaixa()
        CadastraCaixaEGeral(Loja)
        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        configuracao.Caixa.Kds.TempoPreparoPadrao = 25
        configuracao.Caixa.Kds.TocarSom = True
        ' The apostrophe in the sound path and in a sector name checks that quotes are stored as
        ' data and come back unchanged.
        configuracao.Caixa.Kds.SomSelecionado = "C:\sons\o'clock.wav"
        configuracao.Caixa.Kds.QtdVezesSomRepete = 3
        configuracao.Caixa.KdsSetores.Add(New cls_kds With {.SetorKds = "COZINHA", .DataHora = Date.Now})
        configuracao.Caixa.KdsSetores.Add(New cls_kds With {.SetorKds = "BAR D'ÁGUA", .DataHora = Date.Now})
        configuracao.GravarKds()
        ' After the first save, COZINHA is removed and the settings are saved again. A single
        ' sector afterwards shows that GravarKds replaces the till's sector rows rather than
        ' adding to them.
        configuracao.Caixa.KdsSetores.RemoveAt(0)
        configuracao.GravarKds()

        Dim releitura = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        ' CarregarConfigKds returns the sector table and also fills releitura.Caixa.KdsSetores and
        ' Caixa.Kds, which the following lines read.
        Dim setores = releitura.CarregarConfigKds()
        Assert.Equal(1, setores.Rows.Count)
        Assert.Equal("BAR D'ÁGUA", releitura.Caixa.KdsSetores(0).SetorKds)
        Assert.Equal(25, releitura.Caixa.Kds.TempoPreparoPadrao)
        Assert.True(releitura.Caixa.Kds.TocarSom)
        Assert.Equal("C:\sons\o'clock.wav", releitura.Caixa.Kds.SomSelecionado)
        Assert.Equal(3, releitura.Caixa.Kds.QtdVezesSomRepete)
    End Sub

    <Fact>
    Public Sub GravarFiscal_GuardaASenhaDoCertificadoCifradaEAConfiguracaoALeDeVolta()
        CadastraCaixaEGeral(Loja)
        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        ' The last argument is a comma-separated address; its first, sixth, fifth and seventh
        ' parts are expected in cep_mult, uf_mult, municipio_mult and cuf_mult. Filial, the fifth
        ' argument, is expected in id_loja_nfce_mult.
        configuracao.GravarFiscal(Loja, NumeroCaixa, True, "CHAVE", Filial, "FANTASIA", "RAZAO", "11222333000181", "123", "456", "1", "CSC",
                                  "", "senha-do-pfx", 1, "OPERADOR", "20000-000, Rua A, 10, Centro, Rio de Janeiro, RJ, 33, x, 2122223333, fiscal@loja.com")

        Dim linha = ambiente.Consulta("SELECT senha_certificado_mult, cep_mult, uf_mult, municipio_mult, cuf_mult, id_loja_nfce_mult FROM gw_config_cx WHERE idloja=@p0 AND numero_caixa=@p1", Loja, NumeroCaixa).Rows(0)
        ' The password must not be stored as plain text, yet ObterConfiguracao must give it back
        ' as "senha-do-pfx".
        Assert.NotEqual("senha-do-pfx", linha("senha_certificado_mult").ToString())
        Assert.Equal("20000-000", linha("cep_mult").ToString())
        Assert.Equal("RJ", linha("uf_mult").ToString())
        Assert.Equal("Rio de Janeiro", linha("municipio_mult").ToString())
        Assert.Equal("33", linha("cuf_mult").ToString())
        Assert.Equal(Filial.ToString(), linha("id_loja_nfce_mult").ToString())
        ' The key of the code is shorter than Rijndael's smallest (16 characters): it is fitted, the password is kept.
        Assert.NotEqual("", linha("senha_certificado_mult").ToString())
        Dim releitura = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        Assert.True(releitura.ObterConfiguracao())
        Assert.Equal("senha-do-pfx", releitura.Caixa.NFCeSenhaCertificadoMult)
    End Sub

    <Fact>
    Public Sub CarregaModulosVendasHabilitados_CruzaLicencaEConfiguracaoDoCaixa()
        CadastraCaixaEGeral(Loja)
        ' Four till flags are switched on so that the licence alone decides the shortcuts those
        ' flags touch; Balcao is False in the licence even though balcao_teclador=1.
        ambiente.Consulta("UPDATE gw_config_cx SET mesa_teclador=1, mesa_touch=1, balcao_teclador=1, delivery_teclado=1 WHERE idloja=@p0 AND numero_caixa=@p1", Loja, NumeroCaixa)
        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        ' Licenca returns the object the configuration itself holds, so these changes are seen by
        ' CarregaModulosVendasHabilitados.
        With AmbienteConfiguracao.Licenca(configuracao).Cliente(0).Modulos
            .Mesa = True
            .Balcao = False
            .DeliveryLancamento = True
        End With

        Dim modulos = configuracao.CarregaModulosVendasHabilitados()

        ' The helper takes the first row whose Atalhos matches. A missing shortcut gives an empty
        ' array, and the index error fails the test.
        Dim habilitado = Function(atalho As String) CBool(modulos.Select("Atalhos='" & atalho & "'")(0)("Habilitado"))
        ' Eight rows are expected whatever the flags, since only Habilitado changes.
        Assert.Equal(8, modulos.Rows.Count)
        Assert.True(habilitado("F1"))
        Assert.True(habilitado("F2"))
        Assert.False(habilitado("F3"))
        Assert.False(habilitado("F5"))
        Assert.True(habilitado("F7"))
        Assert.False(habilitado("F8"))
    End Sub

    <Fact>
    Public Sub ObterConfiguracaoImpressorPorSetor_LeProducaoComCopiaEContingencia()
        CadastraCaixaEGeral(Loja)
        ' Main printer: 'EPSON' over 'DLL' with an IP-style address, 'SIM' for the beep, and zero
        ' copies and columns. The copy uses 'DLL' on 'COM2', and the contingency uses 'SPOOLER' on
        ' a slash path with 'NÃO'.
        ambiente.Consulta("INSERT INTO gw_config_impressor (idloja, numero_caixa, setor, ip_master, modelo_master, comunicacao_master, bip_master, espaco_master, vias_master, impressora_colunas, desativado, " &
                          "copia, modelo_copia, ip_copia, comunicacao_copia, bip_copia, espaco_copia, vias_copia, " &
                          "contingencia, modelo_contingencia, ip_contingencia, comunicacao_contingencia, bip_contingencia, espaco_contingencia, vias_contingencia) VALUES " &
                          "(@p0, @p1, 'COZINHA', '192.168.0.50', 'EPSON', 'DLL', 'SIM', 3, 0, 0, 0, '1', 'ELGIN I9', 'COM2', 'DLL', '1', 2, 2, '1', 'GENERICA', 'IMPRESSORA/COZINHA', 'SPOOLER', 'NÃO', 1, 1)",
                          Loja, NumeroCaixa)
        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        Dim pesquisa As New cls_dados_consulta_impressora With {.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA,
                                                                .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.PRODUCAO,
                                                                .LocalImpressao = "COZINHA"}

        Dim impressora = configuracao.ObterConfiguracaoImpressorPorSetor(pesquisa)

        Assert.Equal(ModeloImpressoraProducaoEnum.Epson, impressora.ModeloImpressora)
        ' DLL with an IP address is expected as TCP, while DLL on COM2 is expected as COM for the
        ' copy.
        Assert.Equal(TipoConexaoImpressoraEnum.TCP, impressora.TipoConexao)
        Assert.True(impressora.Bip)
        Assert.Equal(3, impressora.EspacoEntreCupom)
        ' vias_master=0 is expected as one copy, and impressora_colunas=0 as 48 columns.
        Assert.Equal(1, impressora.QtdCopias)
        Assert.Equal(48, impressora.QtdColunas)
        Assert.True(impressora.ImpressoraCopia)
        Assert.Equal(ModeloImpressoraProducaoEnum.ElginI9, impressora.ModeloCopia)
        Assert.Equal(TipoConexaoImpressoraEnum.COM, impressora.TipoConexaoCopia)
        Assert.Equal(2, impressora.QtdCopiasCopia)
        Assert.True(impressora.ImpressoraContingencia)
        Assert.Equal(TipoConexaoImpressoraEnum.RAW, impressora.TipoConexaoContingencia)
        ' The slash in the stored path is expected back as a backslash, and 'SPOOLER' as RAW.
        Assert.Equal("IMPRESSORA\COZINHA", impressora.PortaContingencia)
        Assert.False(impressora.BipContingencia)
    End Sub

    <Fact>
    Public Sub ObterConfiguracaoImpressorPorSetor_SetorSemCadastroRecusa()
        CadastraCaixaEGeral(Loja)
        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        Dim pesquisa As New cls_dados_consulta_impressora With {.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA,
                                                                .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.PRODUCAO,
                                                                .LocalImpressao = "PIZZARIA"}
        ' A sector with no gw_config_impressor row is expected to throw a plain Exception whose
        ' message names the sector, rather than to return an empty setting.
        Dim erro = Assert.Throws(Of Exception)(Function() configuracao.ObterConfiguracaoImpressorPorSetor(pesquisa))
        Assert.Contains("PIZZARIA", erro.Message)
    End Sub

End Class
