' Loads one store's general settings into Me.Geral from an INI file and from local MySQL tables.
' The licence data is loaded first, because every query filters on
' licenca.Cliente(0).DadosFiscais.IdLoja. The single function then runs in a fixed order:
' INI-driven defaults, licence fetch, optional store switch, store selections, NF-e numbering,
' fintechs and micro terminals, then the mirevel row that feeds most fields, then third-party app
' credentials, and last the INI test-mode flags that override the database. Results land in
' Me.Geral, and the Boolean only reports whether the mirevel row existed.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports GwEnum
Imports CytaRio
Imports GwLicenca

Namespace Configuracao
    Partial Public Class Funcoes
        ''' <summary>
        ''' Fills Me.Geral for the store in the licence, or for idLojaManual when it is greater than
        ''' zero. Returns True once every section is loaded, and False only when mirevel has
        ''' no row for the store. Any other failure is raised as an Exception.
        ''' </summary>
        Private Async Function ConfiguracaoGeralAsync(Optional ByVal idLojaManual As Int64 = 0) As Task(Of Boolean)
            ' Everything in the body ends up in the Catch at the bottom, which throws a new
            ' Exception. That includes the licence failure raised a few lines down. The False
            ' result is not an exception: it is returned directly from inside the Try when the
            ' mirevel row is missing, so the Catch never sees it.
            Try
                ' Both tables are replaced by the result of each query rather than filled.
                ' dtConfiguracao is reused for four queries in turn, and only the last one, the
                ' mirevel row, is in it when the long run of field assignments starts.
                Dim dtConfiguracao As New DataTable
                Dim dtLojas As New DataTable
                ' The production iFood credentials are the default. The INI check below replaces
                ' them only when IFOOD_HOMOLOGA is exactly "1", and a missing key reads as "0".
                Me.Geral.IfoodLojaTeste = False
                ' The three Ifood fields are written before the licence is checked, so they are
                ' already set even when the licence fetch fails and the method throws.
                Me.Geral.IfoodClientID = "<IFOOD_CLIENT_ID>"
                Me.Geral.IfoodClientSecret = "<IFOOD_CLIENT_SECRET>"

                If utilitarios.LeArquivoINI("", "SERVIDOR", "IFOOD_HOMOLOGA", "0") = "1" Then
                    Me.Geral.IfoodLojaTeste = True
                    Me.Geral.IfoodClientID = "<IFOOD_HOMOLOGACAO_CLIENT_ID>"
                    Me.Geral.IfoodClientSecret = "<IFOOD_HOMOLOGACAO_CLIENT_SECRET>"
                End If
                ' Every query below reads licenca.Cliente(0), so the licence must be loaded before
                ' them. It is fetched only when the client list is empty, and a failed fetch
                ' aborts the whole load.
                If Me.licenca.Cliente.Count <= 0 Then
                    ' GetAwaiter().GetResult() waits for the licence fetch to finish, so none of
                    ' the queries below start before it completes. A False result is turned into
                    ' an exception here, and that exception passes through the Catch, so the
                    ' caller receives only its message text.
                    If Not licenca.ObterDadosLicencaAsync().GetAwaiter().GetResult() Then
                        ' Because the Catch rethrows with the message alone, this text is all a
                        ' caller learns about a licence failure.
                        Throw New Exception("Não foi possível selecionar os dados da licença!")
                    End If

                End If

                ' Switching the licence's company data here changes
                ' licenca.Cliente(0).DadosFiscais.IdLoja for every query that follows. Zero, the
                ' default, keeps the current store.
                If idLojaManual > 0 Then
                    ' Nothing in this method switches the licence back. Whatever
                    ' AlteraDadosEmpresa changed on licenca stays changed after this method ends,
                    ' whether it returns True, returns False or throws.
                    licenca.AlteraDadosEmpresa(idLojaManual)
                End If

                ' Store selections come back in ascending idloja_selecao order, which fixes the
                ' order of BiLojas below.
                dtLojas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_lojas_selecao where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by idloja_selecao asc", TipoConexaoBancoDados.Local, "", "evrafen")

                ' BiLojas is cleared before the loop, so a second call rebuilds the list instead
                ' of appending to the previous one. With no gw_lojas_selecao rows it stays empty.
                Me.Geral.BiLojas = ""

                ' IIf evaluates both branches on every pass, so the "; " concatenation is built
                ' even for the first row. Only the test on the current BiLojas decides which
                ' result is appended. On the first row BiLojas is empty and the bare id is
                ' appended; from the second row on, the id is appended after the separator.
                For i = 0 To dtLojas.Rows.Count - 1
                    ' Builds a "; "-separated list in idloja_selecao order. For example, rows 3, 5
                    ' and 7 give "3; 5; 7". No rows leaves it empty.
                    Me.Geral.BiLojas &= IIf(String.IsNullOrEmpty(Me.Geral.BiLojas), dtLojas.Rows(i)("idloja_selecao"), "; " & dtLojas.Rows(i)("idloja_selecao"))
                Next


                ' Only the PRODUÇÃO row is read. With no such row, NfeSerie and NfeNumero keep
                ' whatever they held before this call.
                dtConfiguracao = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_configuracao where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and ambiente='PRODUÇÃO'", TipoConexaoBancoDados.Local, "", "evrafen")
                ' Rows(0) is the only row read. If the table returns more than one PRODUÇÃO row
                ' for the store, whichever comes first in the result wins.
                If dtConfiguracao.Rows.Count > 0 Then
                    ' Of these three fields, only NfeSerie and NfeNumero still hold the value read
                    ' here when the method returns True. NfeHomologacao is reset further down.
                    Me.Geral.NfeHomologacao = dtConfiguracao.Rows(0)("homologacao")
                    Me.Geral.NfeSerie = dtConfiguracao.Rows(0)("numero_serie")
                    Me.Geral.NfeNumero = dtConfiguracao.Rows(0)("numero_nota")

                End If

                ''NfeAssincrono
                Select Case licenca.Cliente(0).Endereco.Uf
                    ' The asynchronous NF-e flag depends only on the licence's UF, not on any
                    ' table. For example, UF "SP" sets NfeAssincrono to False, while "RJ" or an
                    ' empty UF falls to Case Else and sets it to True. This is decided before the
                    ' mirevel row is read, so it is set even when the method later returns False.
                    Case "BA", "SP", "MA", "SC"
                        Me.Geral.NfeAssincrono = False
                    Case Else
                        Me.Geral.NfeAssincrono = True

                End Select

                ' This only ever sets the flag to True. No path in this method sets it back to
                ' False, so removing the INI key does not clear a value that is already True.
                If utilitarios.LeArquivoINI("", "SERVIDOR", "DESABILITAR_CONTROLE_STATUS", "0") = "1" Then
                    Me.Geral.ControleStatusMesaDesabilitado = True
                End If

                ' The list is recreated on every call, so fintechs deleted or marked excluido
                ' disappear after a reload.
                Me.Geral.ListagemFintechs = New List(Of cls_model_fintechs)
                ' Only the fintech and token columns are selected, and rows with excluido other
                ' than 0 are dropped by the query itself, so the loop below does not check
                ' deletion.
                dtConfiguracao = utilitarios.RealizaConecaoMysqlDataTable("select fintech,token from mirevel_fintech where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                If dtConfiguracao.Rows.Count > 0 Then
                    ' pg is declared once outside the loop but gets a fresh instance on every row.
                    Dim pg As cls_model_fintechs

                    ' Each row adds one entry. A fintech name other than PICPAY still adds an
                    ' entry, with fintech and Token left at their defaults.
                    For i = 0 To dtConfiguracao.Rows.Count - 1
                        ' Because a new object is created per row, entries in ListagemFintechs
                        ' never share an instance. The Add below sits outside the Select Case, so
                        ' the list length equals the row count whether or not a row matched
                        ' PICPAY.
                        pg = New cls_model_fintechs
                        Select Case dtConfiguracao.Rows(i)("fintech")
                            Case "PICPAY"
                                pg.fintech = FintechsEnum.PICPAY

                                ' The token column is read only in the PICPAY branch. A token
                                ' stored on a row with any other fintech name is not copied
                                ' anywhere.
                                pg.Token = dtConfiguracao.Rows(i)("token")

                        End Select
                        Me.Geral.ListagemFintechs.Add(pg)

                    Next
                End If

                ' The list is rebuilt on every call and ordered by numero_terminal, so terminals
                ' removed from the table disappear after a reload.
                Me.Geral.MicroTerminais = New List(Of GwUtil.Tabelas.gw_terminal_config)
                ' The terminal rows replace the fintech result in dtConfiguracao, which is no
                ' longer needed at this point.
                dtConfiguracao = utilitarios.RealizaConecaoMysqlDataTable("select *  from gw_terminal_config where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by numero_terminal asc", TipoConexaoBancoDados.Local, "", "evrafen")

                Dim gwTerminal As GwUtil.Tabelas.gw_terminal_config
                For i = 0 To dtConfiguracao.Rows.Count - 1
                    ' Each row gets its own gw_terminal_config instance. The With block writes
                    ' straight into that instance before it is added to MicroTerminais.
                    gwTerminal = New GwUtil.Tabelas.gw_terminal_config
                    With gwTerminal
                        ' Column values are assigned as they come from the DataRow and converted
                        ' implicitly to the property types. Nothing in this block supplies a
                        ' default except porta.
                        .gerar_numero_automatico = dtConfiguracao.Rows(i)("gerar_numero_automatico")
                        .imprimir_itens_lancados = dtConfiguracao.Rows(i)("imprimir_itens_lancados")
                        .imprimir_resumo_venda = dtConfiguracao.Rows(i)("imprimir_resumo_venda")
                        ' ip is copied exactly as stored. Of the connection fields, only porta
                        ' gets a fallback.
                        .ip = dtConfiguracao.Rows(i)("ip")
                        .modelo_terminal = dtConfiguracao.Rows(i)("modelo_terminal")
                        .modulo_terminal = dtConfiguracao.Rows(i)("modulo_terminal")
                        .numero_terminal = dtConfiguracao.Rows(i)("numero_terminal")
                        .pedir_senha = dtConfiguracao.Rows(i)("pedir_senha")
                        ' A port of 0 falls back to 1001. For example, porta 0 gives 1001, while
                        ' porta 9100 stays 9100.
                        .porta = IIf(dtConfiguracao.Rows(i)("porta") <> 0, dtConfiguracao.Rows(i)("porta"), 1001)
                        ' The solicitar_* and consulta_* columns are plain copies with no
                        ' fallback, so a stored zero or empty value is kept as it is.
                        .solicitar_atendente = dtConfiguracao.Rows(i)("solicitar_atendente")
                        .solicitar_entregarmesa = dtConfiguracao.Rows(i)("solicitar_entregarmesa")
                        .solicitar_observacao = dtConfiguracao.Rows(i)("solicitar_observacao")
                        .terminal_validacao = dtConfiguracao.Rows(i)("terminal_validacao")
                        .consulta_tempo_exibir = dtConfiguracao.Rows(i)("consulta_tempo_exibir")
                        .consulta_linha1 = dtConfiguracao.Rows(i)("consulta_linha1")
                        .consulta_linha2 = dtConfiguracao.Rows(i)("consulta_linha2")


                    End With
                    ' Any model text besides the two listed, including an empty one, is treated as
                    ' the old Gertec model.
                    Select Case dtConfiguracao.Rows(i)("modelo_terminal")

                        ' modelo_terminal is read twice: once as raw text into .modelo_terminal
                        ' above, and once here to pick the enum. Both forms therefore sit on the
                        ' same object; for example, "GERTEC TC506" stores that text together with
                        ' Gertec_TC506.
                        Case "WILL TECH 16"
                            gwTerminal.modeloEnum = Enuns.ModelosTerminais.WillTech16
                        Case "GERTEC TC506"
                            gwTerminal.modeloEnum = Enuns.ModelosTerminais.Gertec_TC506

                        Case Else
                            gwTerminal.modeloEnum = Enuns.ModelosTerminais.Gertec_ModeloAntigo

                    End Select
                    ' An unrecognised modulo_terminal leaves modeloOperacaoEnum at its default
                    ' value.
                    Select Case dtConfiguracao.Rows(i)("modulo_terminal")
                        ' modulo_terminal follows the same pattern: the text is kept in
                        ' .modulo_terminal and mapped here. "MONITOR PEDIDO", for example, maps to
                        ' Monitoramento rather than to an enum member with a matching name.
                        Case "MESA"
                            gwTerminal.modeloOperacaoEnum = Enuns.ModeloOperacaoTerminal.Mesa
                        Case "CARTAO"
                            gwTerminal.modeloOperacaoEnum = Enuns.ModeloOperacaoTerminal.Cartao
                        Case "EXPEDICAO"
                            gwTerminal.modeloOperacaoEnum = Enuns.ModeloOperacaoTerminal.Expedicao
                        Case "MONITOR PEDIDO"
                            gwTerminal.modeloOperacaoEnum = Enuns.ModeloOperacaoTerminal.Monitoramento

                        Case "CONSULTA"
                            gwTerminal.modeloOperacaoEnum = Enuns.ModeloOperacaoTerminal.Consulta

                    End Select

                    ' The terminal is added only after both Select Case blocks have run, so every
                    ' entry in MicroTerminais already has modeloEnum assigned.
                    Me.Geral.MicroTerminais.Add(gwTerminal)
                Next

                ' Returning False here happens after the store list, the NF-e numbering, the
                ' fintechs and the micro terminals have already been written to Me.Geral. A store
                ' without a mirevel row therefore ends up with those parts loaded and
                ' every other setting left as it was.
                dtConfiguracao = utilitarios.RealizaConecaoMysqlDataTable("select * from mirevel where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                If dtConfiguracao.Rows.Count <= 0 Then
                    ' This return comes before the reset of the test-mode flags and the INI checks
                    ' near the end. On this path, NfeHomologacao still holds the homologacao value
                    ' read from gw_nota_configuracao, if that row existed, and NfceHomologacao is
                    ' not touched.
                    Return False
                End If
                ' A mapa_opcao other than the two listed names keeps the previous MapaOpcao.
                Select Case dtConfiguracao.Rows(0)("mapa_opcao")
                    ' The stored text must match exactly: "GOOGLE_MAPS" sets GoogleMaps, while an
                    ' empty value skips both cases. MapaOpcao is a separate setting from
                    ' MapaProvedor, which is read further down from mapa_provedor with its own
                    ' fallback.
                    Case "GOOGLE_MAPS"
                        Me.Geral.MapaOpcao = Enuns.MapaEmpresa.GoogleMaps
                    Case "OPEN_STREET"
                        Me.Geral.MapaOpcao = Enuns.MapaEmpresa.OpenStreet

                End Select

                ' From here on, every field comes from Rows(0) of the mirevel result. A column
                ' name missing from that table makes the DataRow indexer throw, which ends in the
                ' Catch with Me.Geral only partly updated.
                Me.Geral.Imprimir_transferencia_producao = dtConfiguracao.Rows(0)("transferencia_imprimir_resumo_producao")
                ''financeiro_permitir_alterar_contas_vinculadas
                Me.Geral.Financeiro_permitir_alterar_contas_vinculadas = dtConfiguracao.Rows(0)("financeiro_permitir_altera_contas_vinculadas")
                Me.Geral.NfceCupomOffLine = dtConfiguracao.Rows(0)("nfce_off")
                ' The parking application id is a fixed value written here, not a column of
                ' mirevel. The other Estacionamento fields that follow do come from the row.
                Me.Geral.EstacionamentoApplicationId = "<ESTACIONAMENTO_APPLICATION_ID>"
                Me.Geral.EstacionamentoEmpresa = dtConfiguracao.Rows(0)("estacionamento_empresa")
                Me.Geral.EstacionamentoHabilitado = dtConfiguracao.Rows(0)("estacionamento_habilitado")
                Me.Geral.EstacionamentoHabilitarComprovante = dtConfiguracao.Rows(0)("estacionamento_habilitar_comprovante")
                Me.Geral.EstacionamentoChaveKey = dtConfiguracao.Rows(0)("estacionamento_chave_key")
                Me.Geral.EstacionamentoSolicitarVeiculo = dtConfiguracao.Rows(0)("estacionamento_solicitar_veiculo")

                ' An empty regime_tributario defaults to not opting into Simples Nacional.
                ' Otherwise the text is converted by CarregaRegimeTributario.
                If Not String.IsNullOrEmpty(dtConfiguracao.Rows(0)("regime_tributario")) Then

                    Me.Geral.NfseRegimeTributario = utilitarios.CarregaRegimeTributario(dtConfiguracao.Rows(0)("regime_tributario"))

                Else
                    Me.Geral.NfseRegimeTributario = Enuns.RegimeTributario.Não_Optante_pelo_simples_nacional

                End If

                ' The NFS-e numero, serie and lote are taken straight from the store row. The NF-e
                ' numbering, by contrast, came from gw_nota_configuracao.
                Me.Geral.NfseNumero = dtConfiguracao.Rows(0)("nfse_numero")
                Me.Geral.NfseSerie = dtConfiguracao.Rows(0)("nfse_serie")
                Me.Geral.NFseLote = dtConfiguracao.Rows(0)("nfse_lote")

                ' An erp_data_base outside the three listed names keeps the previous ErpDataBase.
                Select Case dtConfiguracao.Rows(0)("erp_data_base")
                    ' Matching is exact; "DATA_PEDIDO", for example, selects
                    ' DataMovimento.DATA_PEDIDO.
                    Case "DATA_ABERTURA"
                        Me.Geral.ErpDataBase = Enuns.DataMovimento.DATA_ABERTURA
                    Case "DATA_PEDIDO"
                        Me.Geral.ErpDataBase = Enuns.DataMovimento.DATA_PEDIDO
                    Case "DATA_BAIXA"
                        Me.Geral.ErpDataBase = Enuns.DataMovimento.DATA_BAIXA
                End Select

                '' estoque_solicitacao_nao_aceita_mesma_loja
                Me.Geral.EstoqueSolicitacaoNaoPermitirMesmaLoja = dtConfiguracao.Rows(0)("estoque_solicitacao_nao_aceita_mesma_loja")
                ''estoque_loja_destino_solicitacao
                Me.Geral.EstoqueSelecaoDestinoSolicitacao = dtConfiguracao.Rows(0)("estoque_loja_destino_solicitacao")
                ''estoque_ocultar_und_compra_solicitacao
                Me.Geral.EstoqueOcultaQtdUnCompra = dtConfiguracao.Rows(0)("estoque_ocultar_und_compra_solicitacao")
                ' nao_permitir_data_emissao_superior feeds NaoPermitirDataEmissaoFutura; the
                ' column and property names differ.
                Me.Geral.NaoPermitirDataEmissaoFutura = dtConfiguracao.Rows(0)("nao_permitir_data_emissao_superior")
                Me.Geral.DestacarPedidoAutoAtendimentoProducao = dtConfiguracao.Rows(0)("destacar_auto_producao")
                Me.Geral.Senha_produto_nao_finalizado_mesa_cartao = dtConfiguracao.Rows(0)("senha_mesa_cartao_nao_finalizado")
                Me.Geral.DescricaoModulo = dtConfiguracao.Rows(0)("descricao_modulo")
                Me.Geral.CartaoVisualizarQtdPessoas = dtConfiguracao.Rows(0)("cartao_qtd_pessoas")
                Me.Geral.BiArquivoAcumulado = dtConfiguracao.Rows(0)("bi_arquivo_acumulado")
                ' Doubled backslashes stored in the database collapse to single ones, e.g.
                ' "C:\\BI\\compras" becomes "C:\BI\compras". The same applies to the two BI
                ' directories that follow.
                Me.Geral.BiDiretorioCompras = dtConfiguracao.Rows(0)("bi_diretorio_compras").ToString.Replace("\\", "\")
                Me.Geral.BiDiretorioContas = dtConfiguracao.Rows(0)("bi_diretorio_contas").ToString.Replace("\\", "\")
                Me.Geral.ReciboExibirModulo = dtConfiguracao.Rows(0)("recibo_exibir_modulo")
                Me.Geral.ReciboExibirCodigoBarras = dtConfiguracao.Rows(0)("recibo_exibir_codigo_barras")

                ' Three counter-service values are read here: the flag, its percentage and the
                ' minimum value, each converted directly from its column. HabilitarServicoBalcao
                ' and PercentualServicoBalcao further down come from other columns,
                ' habilitar_servico_balcao and percentual_servico_balcao.
                Me.Geral.ServicoBalcaoPdv = dtConfiguracao.Rows(0)("servico_balcao_pdv")
                Me.Geral.PorcentagemBalcaoPdv = dtConfiguracao.Rows(0)("porcentagem_balcao_pdv")
                Me.Geral.ValorMinimoBalcaoAuto = dtConfiguracao.Rows(0)("valor_minimo")
                Me.Geral.FinanceiroPermitirExcluirPagamento = dtConfiguracao.Rows(0)("excluir_pagamento_conciliacao")
                Me.Geral.BiDiretorio = dtConfiguracao.Rows(0)("bi_diretorio").ToString.Replace("\\", "\")
                Me.Geral.BiHabitadoExportacao = dtConfiguracao.Rows(0)("bi_habilita")
                Me.Geral.AutoAceitarPagamento = dtConfiguracao.Rows(0)("auto_aceitar_pagamento")
                ' Always True, whatever the database holds.
                Me.Geral.EconomiaMemoria = True
                Me.Geral.ObservacaoSeparada = dtConfiguracao.Rows(0)("observacao_separada")
                Me.Geral.FinanceiroPermitirPlanoConta = dtConfiguracao.Rows(0)("permitir_plano_pai")
                Me.Geral.DeliveryNaoExibirObsExpedicao = dtConfiguracao.Rows(0)("expedicao_naoobs")
                Me.Geral.PortariaObrigatorioDocumento = dtConfiguracao.Rows(0)("portaria_obrigar_doc")
                Me.Geral.PortariaRecebimentoObrigatorio = dtConfiguracao.Rows(0)("portaria_receber_entrada")
                ' The four price-table settings are read per channel (delivery, counter, table and
                ' card), each from its own column. Delivery reads delivery_tabela_preco_nome here,
                ' while the delivery_tabela_preco column goes to DeliveryTrabalharComTabelaPreco
                ' further down.
                Me.Geral.DeliveryTabelaPreco = dtConfiguracao.Rows(0)("delivery_tabela_preco_nome")
                Me.Geral.BalcaoTabelaPreco = dtConfiguracao.Rows(0)("balcao_tabela_preco")
                Me.Geral.MesaTabelaPreco = dtConfiguracao.Rows(0)("mesa_tabela_preco")
                Me.Geral.CartaoTabelaPreco = dtConfiguracao.Rows(0)("cartao_tabela_preco")
                ' pendura_padrao_sem_debito feeds PenduraNaoDebito. The pendura limit and the
                ' negative-balance option are read separately further down, from limite_pendura
                ' and pendura_aceitasaldo.
                Me.Geral.PenduraNaoDebito = dtConfiguracao.Rows(0)("pendura_padrao_sem_debito")
                Me.Geral.ReciboMesa = dtConfiguracao.Rows(0)("recibo_mesa")
                Me.Geral.ReciboCartao = dtConfiguracao.Rows(0)("recibo_cartao")
                Me.Geral.ReciboBalcao = dtConfiguracao.Rows(0)("recibo_balcao")
                Me.Geral.ReciboDelivery = dtConfiguracao.Rows(0)("recibo_delivery")
                Me.Geral.DeliveryNaoControlaAreaAtendimento = dtConfiguracao.Rows(0)("delivery_nao_controlar_area")
                ' The three closing FTP targets are read as stored from ftp1, ftp2 and ftp3.
                ' Unlike the backup directories below, they get no slash conversion.
                Me.Geral.FechamentoFtp1 = dtConfiguracao.Rows(0)("ftp1")
                Me.Geral.FechamentoFtp2 = dtConfiguracao.Rows(0)("ftp2")
                Me.Geral.FechamentoFtp3 = dtConfiguracao.Rows(0)("ftp3")
                Me.Geral.Backup = dtConfiguracao.Rows(0)("backup")
                Me.Geral.AumentaFonteObsPedido = dtConfiguracao.Rows(0)("aumentarfonteobs")

                ' Unknown or empty values fall back to Desativado, the same as DESATIVADO.
                Select Case dtConfiguracao.Rows(0)("financeiro_modelo_trava")
                    Case "DESATIVADO"
                        Me.Geral.FinanceiroTravaModelo = Enuns.FinanceiroTravaLancamento.Desativado

                    ' Two spellings are accepted per mode, the POR_ form and the enum-like form.
                    ' For example, both "POR_ANO" and "Ano_Ativo" select Ano_Ativo.
                    Case "POR_MES", "Mes_Ativo"
                        Me.Geral.FinanceiroTravaModelo = Enuns.FinanceiroTravaLancamento.Mes_Ativo

                    Case "POR_ANO", "Ano_Ativo"
                        Me.Geral.FinanceiroTravaModelo = Enuns.FinanceiroTravaLancamento.Ano_Ativo

                    Case "POR_DIA", "Por_Dias"
                        Me.Geral.FinanceiroTravaModelo = Enuns.FinanceiroTravaLancamento.Por_Dias

                    Case Else
                        Me.Geral.FinanceiroTravaModelo = Enuns.FinanceiroTravaLancamento.Desativado
                End Select

                ' These six limits are read whichever trava model was chosen above, so with
                ' Desativado they still hold the stored values.
                Me.Geral.FinanceiroTravaCompetenciaMenor = dtConfiguracao.Rows(0)("financeiro_competencia_menor")
                Me.Geral.FinanceiroTravaCompetenciaMaior = dtConfiguracao.Rows(0)("financeiro_competencia_maior")
                Me.Geral.FinanceiroTravaVencimentoMenor = dtConfiguracao.Rows(0)("financeiro_vencimento_menor")
                Me.Geral.FinanceiroTravaVencimentoMaior = dtConfiguracao.Rows(0)("financeiro_vencimento_maior")
                Me.Geral.FinanceiroTravaCaixaMenor = dtConfiguracao.Rows(0)("financeiro_baixa_menor")
                Me.Geral.FinanceiroTravaCaixaMaior = dtConfiguracao.Rows(0)("financeiro_baixa_maior")
                Me.Geral.FinanceiroRelatorioSimulado = dtConfiguracao.Rows(0)("financeiro_relatorio_simulado")
                ' ErpIntegracao comes from the integracao column independently of
                ' integracao_empresa below. It can therefore be set while ErpSoftware keeps an
                ' earlier value.
                Me.Geral.ErpIntegracao = dtConfiguracao.Rows(0)("integracao")
                ' EVEREST and ACOM both map to Everest and also set fixed ERP login values. Any
                ' other name leaves ErpSoftware, ErpEntidade and the login unchanged. For ESPHERA,
                ' forward slashes in erp_entidade become backslashes, e.g. "srv/dados" becomes
                ' "srv\dados".
                Select Case dtConfiguracao.Rows(0)("integracao_empresa")
                    ' For ESPHERA only ErpSoftware and ErpEntidade change; ErpUsuario and ErpSenha
                    ' are left as they were.
                    Case "ESPHERA"
                        Me.Geral.ErpSoftware = Enuns.ErpSoftware.Esphera
                        Me.Geral.ErpEntidade = Replace(dtConfiguracao.Rows(0)("erp_entidade"), "/", "\")
                    Case "EVEREST", "ACOM"
                        Me.Geral.ErpSoftware = Enuns.ErpSoftware.Everest
                        Me.Geral.ErpEntidade = dtConfiguracao.Rows(0)("erp_entidade")
                        ' The user and password here are fixed literals, not read from the row,
                        ' and the same pair is set for both EVEREST and ACOM.
                        Me.Geral.ErpUsuario = "EVRAFEN"
                        Me.Geral.ErpSenha = "<ERP_SENHA>"

                End Select

                ' estoque_padrao is copied as stored, with no lookup or conversion in this method.
                Me.Geral.EstoquePadrao = dtConfiguracao.Rows(0)("estoque_padrao")

                ' Forward slashes become backslashes, e.g. "D:/backup" becomes "D:\backup".
                ' backup_copia below is converted the same way.
                Me.Geral.BackupDiretorioPadrao = Replace(dtConfiguracao.Rows(0)("backup_diretorio_padrao"), "/", "\")
                Me.Geral.BackupNaoRealizarContent = dtConfiguracao.Rows(0)("backup_nao_realizar_content")
                ''backup_hora_inicial

                Me.Geral.BackupHoraInicio = dtConfiguracao.Rows(0)("backup_hora_inicial")
                ' BackupHoraInicio and BackupUltimo are copied without conversion. Only the
                ' directory and copy paths get the slash replacement.
                Me.Geral.BackupUltimo = dtConfiguracao.Rows(0)("backup_ultimo")

                Me.Geral.BackupCopia = Replace(dtConfiguracao.Rows(0)("backup_copia"), "/", "\")
                ''backup_provedor_ativa	backup_provedor	backup_provedor_user	backup_provedor_password	backup_provedor_token
                Me.Geral.BackupProvedorAtivo = dtConfiguracao.Rows(0)("backup_provedor_ativa")
                ' The provider, FTP and error-notification settings are read column by column next
                ' to their own Ativo flags. Nothing here clears a value when its flag is off.
                Me.Geral.BackupProvedor = dtConfiguracao.Rows(0)("backup_provedor")
                Me.Geral.BackupProvedorUser = dtConfiguracao.Rows(0)("backup_provedor_user")
                Me.Geral.BackupProvedorPassWord = dtConfiguracao.Rows(0)("backup_provedor_password")
                Me.Geral.BackupProvedorToken = dtConfiguracao.Rows(0)("backup_provedor_token")

                ''backup_ftp_ativa	backup_ftp_caminho	backup_ftp_user	backup_ftp_password	backup_ftp_porta

                Me.Geral.BackupFtpAtivo = dtConfiguracao.Rows(0)("backup_ftp_ativa")
                ' BackupFtpUrl comes from backup_ftp_caminho and, unlike the backup directories,
                ' keeps any forward slashes.
                Me.Geral.BackupFtpUrl = dtConfiguracao.Rows(0)("backup_ftp_caminho")
                Me.Geral.BackupFtpUser = dtConfiguracao.Rows(0)("backup_ftp_user")
                Me.Geral.BackupFtpPassWord = dtConfiguracao.Rows(0)("backup_ftp_password")
                Me.Geral.BackupFtpPorta = dtConfiguracao.Rows(0)("backup_ftp_porta")

                ''backup_erro_ativa backup_erro_ddd backup_erro_telefone backup_erro_email
                Me.Geral.BackupErroAtivo = dtConfiguracao.Rows(0)("backup_erro_ativa")
                Me.Geral.BackupErroDdd = dtConfiguracao.Rows(0)("backup_erro_ddd")
                Me.Geral.BackupErroTelefone = dtConfiguracao.Rows(0)("backup_erro_telefone")
                ' The error-notification contacts (DDD, phone and e-mail) are copied even when
                ' backup_erro_ativa is off.
                Me.Geral.BackupErroEmail = dtConfiguracao.Rows(0)("backup_erro_email")
                ''backup_log_ativa

                Me.Geral.BackupLogAtivo = dtConfiguracao.Rows(0)("backup_log_ativa")

                ''delivery_nao_notifica_ocorrencia
                Me.Geral.MonitorNaoNotificarOcorrencia = dtConfiguracao.Rows(0)("delivery_nao_notifica_ocorrencia")

                ''financeiro_permitir_comissao
                Me.Geral.FinanceiroContasAddComissao = dtConfiguracao.Rows(0)("financeiro_permitir_comissao")

                ''agruparpedidocartao
                Me.Geral.AgrupaPedidoPelaMesa = dtConfiguracao.Rows(0)("agruparpedidocartao")

                ''certificado_tipo
                If Not String.IsNullOrEmpty(dtConfiguracao.Rows(0)("certificado_tipo")) Then
                    ' "A1" or "1" selects A1, any other non-empty text selects A3, and an empty
                    ' value defaults to A1.
                    If dtConfiguracao.Rows(0)("certificado_tipo") = "A1" Or dtConfiguracao.Rows(0)("certificado_tipo") = "1" Then
                        ' Both comparisons are evaluated because the code uses Or. For example,
                        ' "1" fails the "A1" test but passes the second and still selects A1,
                        ' while "A3" or "3" selects A3.
                        Me.Geral.CertificadoModelo = Enuns.CertificadoModelo.A1
                    Else
                        Me.Geral.CertificadoModelo = Enuns.CertificadoModelo.A3
                    End If
                Else
                    Me.Geral.CertificadoModelo = Enuns.CertificadoModelo.A1

                End If


                Me.Geral.NfeMonitoraCnpjCiencia = dtConfiguracao.Rows(0)("nfe_monitorar_ciencia")
                Me.Geral.NfeMonitoraCnpj = dtConfiguracao.Rows(0)("nfe_monitorar")
                ''exportar_cadastros_versao_antiga
                Me.Geral.ExportarVersaoAnterior = dtConfiguracao.Rows(0)("exportar_cadastros_versao_antiga")

                ''nao_preencher_valor_baixa
                Me.Geral.NaoPreencherValorEnterBaixa = dtConfiguracao.Rows(0)("nao_preencher_valor_baixa")
                Me.Geral.ReciboResumoVenda = dtConfiguracao.Rows(0)("recibo_resumido")
                Me.Geral.RepetirCabecalhoMesaCartao = dtConfiguracao.Rows(0)("repetir_cabecalho")
                Me.Geral.PreContaSemProdutoZero = dtConfiguracao.Rows(0)("preco_zero")

                ' Only the exact text TELEFONE selects phone identification. Anything else,
                ' including an empty value, selects Marcador.
                Me.Geral.balcaoIdentificacaoOpcao = IIf(dtConfiguracao.Rows(0)("opcao_identificacao_balcao") = "TELEFONE", Enuns.BalcaoIdentificacaoOpcao.Telefone, Enuns.BalcaoIdentificacaoOpcao.Marcador)

                Me.Geral.NfeReducaoIcmsPisCofins = dtConfiguracao.Rows(0)("nfe_reduz_base_pis")
                Me.Geral.FechamentoSomenteBordero = dtConfiguracao.Rows(0)("fechamento_somente_bordero")
                Me.Geral.RestringirMesaSemServico = dtConfiguracao.Rows(0)("restringir_mesa_sem_servico")
                ''taxa_cupom_acrescimo servico_cupom_acrescimo cartao_entregar_mesa
                Me.Geral.TaxaEntregaEmitirAcrescimo = dtConfiguracao.Rows(0)("taxa_cupom_acrescimo")
                Me.Geral.ServicoEmitirAcrescimo = dtConfiguracao.Rows(0)("servico_cupom_acrescimo")
                Me.Geral.CartaoEntregaMesa = dtConfiguracao.Rows(0)("cartao_entregar_mesa")
                ' The three delivery layout settings are copied as stored, with no enum mapping,
                ' unlike layout_impressao_pedido below.
                Me.Geral.DeliveryLayoutExpedicao = dtConfiguracao.Rows(0)("delivery_layout_expedicao")
                Me.Geral.DeliveryLayoutPedido = dtConfiguracao.Rows(0)("delivery_layout_pedido")
                Me.Geral.ExpedicaoSemProdutoZero = dtConfiguracao.Rows(0)("nao_imprimir_preco_zero_expedicao")
                Me.Geral.DeliveryLayoutListaPedidos = dtConfiguracao.Rows(0)("delivery_layout_lista_pedidos")
                ' Unknown provider names fall back to Bing.
                Select Case dtConfiguracao.Rows(0)("mapa_provedor")
                    ' MICROSOFT_BING is listed explicitly but gives the same result as the Case
                    ' Else fallback. Only GOOGLE_MAPS changes the outcome.
                    Case "MICROSOFT_BING"
                        Me.Geral.MapaProvedor = Enuns.Mapa.Bing
                    Case "GOOGLE_MAPS"
                        Me.Geral.MapaProvedor = Enuns.Mapa.GoogleMaps
                    Case Else
                        Me.Geral.MapaProvedor = Enuns.Mapa.Bing
                End Select
                ' Worked case for the check that follows: with mapa_provedor "GOOGLE_MAPS" and
                ' mapa_key "", the final MapaProvedor is Bing. With a non-empty key it stays
                ' GoogleMaps.
                Me.Geral.MapaChave = dtConfiguracao.Rows(0)("mapa_key")

                ' An empty mapa_key forces Bing even when mapa_provedor chose Google Maps, so the
                ' Google option only takes effect with a key.
                If Me.Geral.MapaChave = "" Then Me.Geral.MapaProvedor = Enuns.Mapa.Bing

                ''layout_impressao_pedido LAYOUT1 LAYOUT2 LAYOUT3 LAYOUT4
                Select Case dtConfiguracao.Rows(0)("layout_impressao_pedido")
                    ' Layout names are matched exactly, so "LAYOUT3" selects Layout3.
                    Case "LAYOUT1"
                        Me.Geral.LayoutImpressaoPedido = Enuns.ModeloImpressaoPedido.Layout1
                    Case "LAYOUT2"
                        Me.Geral.LayoutImpressaoPedido = Enuns.ModeloImpressaoPedido.Layout2
                    Case "LAYOUT3"
                        Me.Geral.LayoutImpressaoPedido = Enuns.ModeloImpressaoPedido.Layout3
                    Case "LAYOUT4"
                        Me.Geral.LayoutImpressaoPedido = Enuns.ModeloImpressaoPedido.Layout4
                    ' Unknown or empty layout names print with Layout1.
                    Case Else

                        Me.Geral.LayoutImpressaoPedido = Enuns.ModeloImpressaoPedido.Layout1
                End Select

                ''ecommerce_subgrupo_principal
                Me.Geral.CardapioDigitalSubgrupo = dtConfiguracao.Rows(0)("ecommerce_subgrupo_principal")

                Me.Geral.LimitePendura = dtConfiguracao.Rows(0)("limite_pendura")
                Me.Geral.LogoEmpresa = dtConfiguracao.Rows(0)("logo")
                Me.Geral.LayoutListagemProdutoLancamento = dtConfiguracao.Rows(0)("layout_lista_lancamento_produtos")

                '''empresas de delivery

                ''ifood_userCode   ifood_authorizationCodeVerifier                    ifood_merchantId	
                ''ifood_accessToken													ifood_data_expiracao_token
                ''ifood_refreshToken												ifood_data_expiracao_refresh_token

                ''delivery_direto

                Me.Geral.DtAppTerceiros = Me.AppTerceirosListagem()
                ' Only the first IFOOD row is read; Exit For stops at it.
                For i = 0 To Me.Geral.DtAppTerceiros.Rows.Count - 1
                    ' The empresa text must match exactly. Each of the four loops scans the whole
                    ' third-party table from the start, so row order only matters among rows with
                    ' the same empresa.
                    If Me.Geral.DtAppTerceiros.Rows(i)("empresa") = "IFOOD" Then

                        Me.Geral.IfoodUserName = Me.Geral.DtAppTerceiros.Rows(i)("user_name")
                        Me.Geral.IfoodPassword = Me.Geral.DtAppTerceiros.Rows(i)("password")
                        Me.Geral.IfoodMerchantId = Me.Geral.DtAppTerceiros.Rows(i)("merchant_id")
                        Me.Geral.IfoodAuthorizationCode = Me.Geral.DtAppTerceiros.Rows(i)("ifood_authorizationCode")
                        Me.Geral.IfoodAuthorizationCodeVerifier = Me.Geral.DtAppTerceiros.Rows(i)("ifood_authorizationCodeVerifier")
                        Me.Geral.IfoodUserCode = Me.Geral.DtAppTerceiros.Rows(i)("ifood_userCode")
                        Me.Geral.IfoodDataExpiraToken = Me.Geral.DtAppTerceiros.Rows(i)("ifood_data_expiracao_token")
                        ' A null token, refresh token or refresh expiry leaves the value already
                        ' in Me.Geral untouched, so a reload never clears a token set earlier. The
                        ' other columns in this branch are assigned directly.
                        If Not IsDBNull(Me.Geral.DtAppTerceiros.Rows(i)("ifood_token")) Then
                            Me.Geral.IfoodToken = Me.Geral.DtAppTerceiros.Rows(i)("ifood_token")
                        End If

                        If Not IsDBNull(Me.Geral.DtAppTerceiros.Rows(i)("ifood_refresh_token")) Then
                            Me.Geral.ifood_refreshToken = Me.Geral.DtAppTerceiros.Rows(i)("ifood_refresh_token")
                        End If
                        If Not IsDBNull(Me.Geral.DtAppTerceiros.Rows(i)("ifood_data_expiracao_refresh_token")) Then
                            Me.Geral.IfoodDataExpiracaoRefreshToken = Me.Geral.DtAppTerceiros.Rows(i)("ifood_data_expiracao_refresh_token")
                        End If

                        ' Exit For leaves only this loop. The DELIVERY DIRETO, RAPPI and IFOOD_2
                        ' loops below still scan the table.
                        Exit For
                    End If

                Next

                ' Only the first DELIVERY DIRETO row is used, and its merchant_id column supplies
                ' the token id.
                For i = 0 To Me.Geral.DtAppTerceiros.Rows.Count - 1
                    If Me.Geral.DtAppTerceiros.Rows(i)("empresa") = "DELIVERY DIRETO" Then

                        ' A table without a DELIVERY DIRETO row leaves the earlier
                        ' DeliveryDiretoTokenId in place.
                        Me.Geral.DeliveryDiretoTokenId = Me.Geral.DtAppTerceiros.Rows(i)("merchant_id")
                        Exit For
                    End If

                Next

                For i = 0 To Me.Geral.DtAppTerceiros.Rows.Count - 1
                    ' The RAPPI row writes into the same IfoodUserName and IfoodPassword
                    ' properties that the IFOOD loop fills. Because this loop runs later, a RAPPI
                    ' row's user_name and password replace those from an IFOOD row. An IFOOD_2 row
                    ' then replaces the user name again, but not the password.
                    If Me.Geral.DtAppTerceiros.Rows(i)("empresa") = "RAPPI" Then

                        Me.Geral.IfoodUserName = Me.Geral.DtAppTerceiros.Rows(i)("user_name")
                        Me.Geral.IfoodPassword = Me.Geral.DtAppTerceiros.Rows(i)("password")
                        Exit For
                    End If

                Next

                ' This loop runs after the IFOOD loop, so when both rows exist the IFOOD_2 values
                ' replace the code, verifier, token, expiry dates, merchant and user name taken
                ' from IFOOD. Unlike the IFOOD branch, a null token or refresh token becomes an
                ' empty string here instead of keeping the earlier value.
                For i = 0 To Me.Geral.DtAppTerceiros.Rows.Count - 1
                    ' The password is not touched in this branch, so IfoodPassword keeps whatever
                    ' the IFOOD or RAPPI loop set.
                    If Me.Geral.DtAppTerceiros.Rows(i)("empresa") = "IFOOD_2" Then
                        Me.Geral.IfoodAuthorizationCode = Me.Geral.DtAppTerceiros.Rows(i)("ifood_authorizationCode")
                        Me.Geral.IfoodUserCode = Me.Geral.DtAppTerceiros.Rows(i)("ifood_userCode")
                        Me.Geral.IfoodAuthorizationCodeVerifier = Me.Geral.DtAppTerceiros.Rows(i)("ifood_authorizationCodeVerifier")
                        ' IIf evaluates both arguments, and reading a DBNull value is harmless;
                        ' only the chosen result is assigned. A null column therefore yields "",
                        ' and any other value is kept as read.
                        Me.Geral.IfoodToken = IIf(IsDBNull(Me.Geral.DtAppTerceiros.Rows(i)("ifood_token")), "", Me.Geral.DtAppTerceiros.Rows(i)("ifood_token"))
                        Me.Geral.IfoodDataExpiraToken = Me.Geral.DtAppTerceiros.Rows(i)("ifood_data_expiracao_token")
                        Me.Geral.ifood_refreshToken = IIf(IsDBNull(Me.Geral.DtAppTerceiros.Rows(i)("ifood_refresh_token")), "", Me.Geral.DtAppTerceiros.Rows(i)("ifood_refresh_token"))
                        Me.Geral.IfoodDataExpiracaoRefreshToken = Me.Geral.DtAppTerceiros.Rows(i)("ifood_data_expiracao_refresh_token")
                        ' When both IFOOD and IFOOD_2 rows exist, the merchant_id from the IFOOD_2
                        ' row is the one kept in IfoodMerchantId.
                        Me.Geral.IfoodMerchantId = Me.Geral.DtAppTerceiros.Rows(i)("merchant_id")
                        Me.Geral.IfoodUserName = Me.Geral.DtAppTerceiros.Rows(i)("user_name")
                        Exit For
                    End If

                Next
                ''controle_clube
                '_clube'
                'clube_empresa'
                Me.Geral.clubeIntegracao = dtConfiguracao.Rows(0)("controle_clube")
                ' The integration flag, clube_ip and the company mapping below are read
                ' independently, so any combination of them can be loaded.
                Me.Geral.ClubeServidor = dtConfiguracao.Rows(0)("clube_ip")

                ' Only CLUBE ZALTAVEX is mapped. Any other name keeps the previous ClubeEmpresa.
                Select Case dtConfiguracao.Rows(0)("clube_empresa")
                    Case "CLUBE ZALTAVEX"
                        ' ZALTAVEX is the only value this method assigns to ClubeEmpresa.
                        Me.Geral.ClubeEmpresa = ClubeEmpresasEnum.ZALTAVEX
                End Select

                ''integracao_catraca
                'integracao_fabricante
                'integracao_servidor
                Me.Geral.Catraca = dtConfiguracao.Rows(0)("integracao_catraca")

                ' Only HENRY and BLANTECH are mapped. Any other name keeps the previous
                ' CatracaModelo.
                Select Case dtConfiguracao.Rows(0)("integracao_fabricante")
                    Case "HENRY"
                        Me.Geral.CatracaModelo = ModeloCatracaEnum.HENRY
                    Case "BLANTECH"
                        Me.Geral.CatracaModelo = ModeloCatracaEnum.BLANTECH

                End Select



                ' integracao_servidor is copied as stored, whichever fabricante case matched
                ' above.
                Me.Geral.CatracaServidor = dtConfiguracao.Rows(0)("integracao_servidor")
                Me.Geral.MesaPosicaoMesa = dtConfiguracao.Rows(0)("mesa_pedir_posicao")
                ' imprimir_msg_conta is the switch for the three pre-bill messages read next. The
                ' message texts are loaded whether the switch is on or off.
                Me.Geral.MensagemPreContaImprimir = dtConfiguracao.Rows(0)("imprimir_msg_conta")
                Me.Geral.MensagemPreConta1 = dtConfiguracao.Rows(0)("msg1_conta")
                Me.Geral.MensagemPreConta2 = dtConfiguracao.Rows(0)("msg2_conta")
                Me.Geral.MensagemPreConta3 = dtConfiguracao.Rows(0)("msg3_conta")
                Me.Geral.IfoodImportacaoAtomatica = dtConfiguracao.Rows(0)("ifood_importacao_automatica")
                Me.Geral.RecalcularServicoDesconto = dtConfiguracao.Rows(0)("recalcular_servico_desconto")
                ''balanca_modelo_etiqueta_digito
                'balanca_modelo_etiqueta
                Me.Geral.BalancaDigitoVerificador = dtConfiguracao.Rows(0)("balanca_modelo_etiqueta_digito")

                ' The value must match this exact label, accents and slash included. Any other
                ' text gives CODIGO_VALOR.
                If dtConfiguracao.Rows(0)("balanca_modelo_etiqueta") = "Por Código/Qtd Fração" Then
                    ' For example, "Por Código/Qtd Fração" selects CODIGO_QUANTIDADE, while "Por
                    ' Codigo/Qtd Fracao" without accents, or an empty value, selects CODIGO_VALOR.
                    Me.Geral.BalancaModeloEtiqueta = BalancaModeloEtiquetaEnum.CODIGO_QUANTIDADE
                Else
                    Me.Geral.BalancaModeloEtiqueta = BalancaModeloEtiquetaEnum.CODIGO_VALOR

                End If

                'balcao_identificacao
                Me.Geral.BalcaoMsgPadraoSmsPedido = dtConfiguracao.Rows(0)("balcao_msg_padrao_sms")
                ' balcao_identificacao is also read into BalcaoIdentificarClienteVenda further
                ' down, so both properties always hold the same value.
                Me.Geral.BalcaoIdentificarVenda = dtConfiguracao.Rows(0)("balcao_identificacao")
                Me.Geral.SmsEnvioFechamento = dtConfiguracao.Rows(0)("enviar_sms_fechamento")

                ' Each fechamento_* column that follows turns on one section of the closing report
                ' and is copied one-to-one into the matching Fechamento property. None of them is
                ' combined with or checked against another here.
                Me.Geral.FechamentoProdutosPerdas = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_perdas")
                Me.Geral.FechamentoProdutosVendidosCMV = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_cmv")
                Me.Geral.FechamentoProdutosVendidosAbc = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_abc")
                Me.Geral.FechamentoProdutosVendidosGrupoSubGrupoListagem = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_grupo_subgrupo_listagem")
                Me.Geral.FechamentoProdutosVendidosSubGrupoListagem = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_subgrupo_listagem")
                Me.Geral.FechamentoProdutosVendidosGrupoSubgrupoAgrupado = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_grupo_subgrupo_agrupado")
                Me.Geral.FechamentoProdutosVendidosSubGrupoAgrupado = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_subgrupo_agrupado")
                Me.Geral.FechamentoProdutosVendidosPorHoraListagem = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_hora_listagem")
                Me.Geral.FechamentoProdutosVendidosPorHoraAgrupado = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_hora_agrupado")

                Me.Geral.FechamentoProdutosVendidosModuloListagem = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_modulo_listagem")
                Me.Geral.FechamentoProdutosVendidosModuloAgrupado = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_modulo_agrupado")

                Me.Geral.FechamentoProdutosVendidosPeriodoListagem = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_periodo_listagem")
                Me.Geral.FechamentoProdutosVendidosPeriodoAgrupado = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_periodo_agrupado")

                Me.Geral.FechamentoProdutosVendidosAtendenteListagem = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_atendente_listagem")
                Me.Geral.FechamentoProdutosVendidosAtendenteAgrupado = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_atendente_agrupado")

                Me.Geral.FechamentoProdutosVendidosInsumosListagem = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_insumos_listagem")
                Me.Geral.FechamentoProdutosVendidosInsumosFornecedorListagem = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_insumos_fornecedor_listagem")
                Me.Geral.FechamentoProdutosVendidosInsumosFornecedorAgrupado = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_insumos_fornecedor_agrupado")
                Me.Geral.FechamentoPosicaoEstoque = dtConfiguracao.Rows(0)("fechamento_posicao_estoque")

                Me.Geral.FechamentoProdutosVendidosProdutosFracionados = dtConfiguracao.Rows(0)("fechamento_produtos_vendidos_produtos_fracionados")

                Me.Geral.PedirSenhaAtendente = dtConfiguracao.Rows(0)("pedir_senha_atendente")

                Me.Geral.FechamentoProdutosExcluidos = dtConfiguracao.Rows(0)("fechamento_produtos_excluidos")
                Me.Geral.FechamentoDescontosRealizados = dtConfiguracao.Rows(0)("fechamento_descontos_realizados")
                Me.Geral.FechamentoCuponsExcluidos = dtConfiguracao.Rows(0)("fechamento_cupons_excluidos")
                Me.Geral.FechamentoAcertoSaldoPendura = dtConfiguracao.Rows(0)("fechamento_acerto_saldo_pendura")
                Me.Geral.FechamentoPagamentos = dtConfiguracao.Rows(0)("fechamento_pagamentos_realizados")
                Me.Geral.FechamentoRetiradas = dtConfiguracao.Rows(0)("fechamento_retiradas_realizadas")
                Me.Geral.FechamentoEsperaBalcao = dtConfiguracao.Rows(0)("fechamento_espera_balcao")
                Me.Geral.FechamentoTrocoExtra = dtConfiguracao.Rows(0)("fechamento_troco_extra")
                Me.Geral.FechamentoDesistenciaBalcao = dtConfiguracao.Rows(0)("fechamento_desistencia_balcao")
                Me.Geral.FechamentoMovimentoPendente = dtConfiguracao.Rows(0)("fechamento_movimento_pendente")

                ' Holds the raw certificado_tipo text, while CertificadoModelo above holds its
                ' parsed form.
                Me.Geral.CertificadoCodigo = dtConfiguracao.Rows(0)("certificado_tipo")
                ' The certificate provider, container, password, path and serial are copied as
                ' stored. This method does not check that the path or container exists.
                Me.Geral.CertificadoProvedor = dtConfiguracao.Rows(0)("certificado_provedor")
                Me.Geral.CertificadoConteiner = dtConfiguracao.Rows(0)("certificado_container")
                Me.Geral.CertificadoSenha = dtConfiguracao.Rows(0)("certificado_senha")
                Me.Geral.CertificadoCaminho = dtConfiguracao.Rows(0)("caminho_certificado")
                Me.Geral.CertificadoSerial = dtConfiguracao.Rows(0)("certificado_serial")
                ' Always A1 here, independent of certificado_tipo.
                Me.Geral.CertificadoTipo = TipoCertificadoEnum.A1

                ' cIdToken and CSC feed NfceCodigoToken and NfceChaveCliente directly, with no
                ' conversion.
                Me.Geral.NfceCodigoToken = dtConfiguracao.Rows(0)("cIdToken")
                Me.Geral.NfceChaveCliente = dtConfiguracao.Rows(0)("CSC")
                ''padrao_emissao_nfce
                Me.Geral.PadraoEmissaoNfce = dtConfiguracao.Rows(0)("padrao_emissao_nfce")
                ''tempo_tentativa
                Me.Geral.ImpressaoTentativaImpressora = dtConfiguracao.Rows(0)("tempo_tentativa")
                ' A retry time of zero or less becomes 1. For example, 0 gives 1, while 3 stays 3.
                If Not Me.Geral.ImpressaoTentativaImpressora > 0 Then
                    Me.Geral.ImpressaoTentativaImpressora = 1
                End If
                ' Overwritten with False further down, so this column does not decide NFC-e test
                ' mode.
                Me.Geral.NfceHomologacao = dtConfiguracao.Rows(0)("nfce_homologacao")
                ' The three fiscal messages come from mensagem1, mensagem2 and mensagem3, in that
                ' order.
                Me.Geral.MensagemFiscal1 = dtConfiguracao.Rows(0)("mensagem1")
                Me.Geral.MensagemFiscal2 = dtConfiguracao.Rows(0)("mensagem2")
                Me.Geral.MensagemFiscal3 = dtConfiguracao.Rows(0)("mensagem3")

                Me.Geral.AceitarPenduraComSaldoNegativo = dtConfiguracao.Rows(0)("pendura_aceitasaldo")
                Me.Geral.BalcaoIdentificarClienteVenda = dtConfiguracao.Rows(0)("balcao_identificacao")
                Me.Geral.BalcaoimprimirProducao = dtConfiguracao.Rows(0)("imprimir_produtos_balcao")
                Me.Geral.BalcaoImprimirTick1a1 = dtConfiguracao.Rows(0)("ticket_unitario")
                ' palavra_chave holds the keyword for one-by-one tickets and is read next to its
                ' switch, ticket_unitario.
                Me.Geral.BalcaoPalavraChaveTicket1a1 = dtConfiguracao.Rows(0)("palavra_chave")
                Me.Geral.BalcaoPedirNumeroPessoas = dtConfiguracao.Rows(0)("pessoas_balcao")
                Me.Geral.BalcaoPedirSenhaCancelamentoVenda = dtConfiguracao.Rows(0)("pedir_senhabalcao")
                Me.Geral.BalcaoSenhaPedido = dtConfiguracao.Rows(0)("senha_balcao")
                Me.Geral.BalcaoTicketComCodigoBarras = dtConfiguracao.Rows(0)("ticket_barra")

                ''Pontos de areas de atendimentos
                Me.Geral.DeliveryPontosAreaAtendimento = Me.DeliveryObterAreaAtendimento()
                ' DeliveryPontosAreaAtendimento is filled just above by a helper of this class
                ' rather than from this row. The delivery printing and observation flags that
                ' follow come straight from the row.
                Me.Geral.DeliveryImprimirComprovanteMotoboy = dtConfiguracao.Rows(0)("imprimir_motoboy")
                Me.Geral.DeliveryImprimirExpedicaoFinalLancamento = dtConfiguracao.Rows(0)("imprimir_expedicao")
                Me.Geral.DeliveryImprimirExpedicaoNaBaixa = dtConfiguracao.Rows(0)("expedicao_baixa")
                Me.Geral.DeliveryManterTabelaSelecionada = dtConfiguracao.Rows(0)("delivery_tabela_manter")

                Me.Geral.DeliveryNaoExibirObsNoLancamento = dtConfiguracao.Rows(0)("delivery_nao_obs")
                Me.Geral.DeliveryNaoimprimirExpedicaoNaExpedicao = dtConfiguracao.Rows(0)("nao_expedicao_cupom")
                ''DeliveryOpcaoTaxaConfig
                Me.Geral.DeliveryOpcaoTaxaConfig = Me.ObterOcaoTaxaDeliveryPeloNome(dtConfiguracao.Rows(0)("tipo_taxa"))
                ' The fee option is converted from its stored name by
                ' ObterOcaoTaxaDeliveryPeloNome on the line above. The fee amount itself is read
                ' from valor_taxa a few lines down.
                Me.Geral.DeliveryPizzaPeloMaiorPreco = dtConfiguracao.Rows(0)("pizza_maiorpreco")
                Me.Geral.DeliveryTempoEntrega = dtConfiguracao.Rows(0)("tempo_entrega")
                Me.Geral.DeliveryTempoLimiteAviso = dtConfiguracao.Rows(0)("tempo_limite_pedido")
                Me.Geral.DeliveryTrabalharComTabelaPreco = dtConfiguracao.Rows(0)("delivery_tabela_preco")
                ' valor_taxa is read whichever fee option was chosen above.
                Me.Geral.DeliveryValorTaxa = dtConfiguracao.Rows(0)("valor_taxa")

                ''delivery_nao_despachar_mktplace cupom_sem_impressao
                Me.Geral.DeliveryNaoDespacharNoMktplace = dtConfiguracao.Rows(0)("delivery_nao_despachar_mktplace")
                Me.Geral.EmitirCupomFiscalSemImprimirDocumento = dtConfiguracao.Rows(0)("cupom_sem_impressao")
                ''imprimir_alteracao_qtd listacupons_cancelados fechamento_cupons listaprodutos_cancelados listaprodutos_tranferidos imprimir_produtos_vendidos
                Me.Geral.FechamentoImprimirAlteracaoQtd = dtConfiguracao.Rows(0)("imprimir_alteracao_qtd")
                Me.Geral.FechamentoImprimirCuponsCancelados = dtConfiguracao.Rows(0)("listacupons_cancelados")
                Me.Geral.FechamentoImprimirCuponsRecebidos = dtConfiguracao.Rows(0)("fechamento_cupons")
                Me.Geral.FechamentoImprimirProdutosCancelados = dtConfiguracao.Rows(0)("listaprodutos_cancelados")
                Me.Geral.FechamentoImprimirProdutosTransferidos = dtConfiguracao.Rows(0)("listaprodutos_tranferidos")
                Me.Geral.FechamentoImprimirProdutosVendidos = dtConfiguracao.Rows(0)("imprimir_produtos_vendidos")
                ''base_calculo	baixar_fechamentos	cadastro_portaria	envio_fechamento_caixa	cartao_valor_minimo
                ''	nao_fechar_caixa_pendente	nao_imprimir_fechamento	nao_imprimir_leiturax	nao_imprimir_repique
                ''	nao_pedirsenha_desconto	nao_permitir_cadastro	freepass_chave	atendente_cartao	pedir_garcomfechamento
                ''	dividir_cupom	portaria_documento	portaria_javalidado	portaria_sem_geracao
                ''	portaria_obrigar_entrada	portaria_pre_cadastro	portaria_vincular_mesa	portaria_vincular_dependente
                ''	orcamento_baixa_estoque	cobrar_servico	servico_manual	nao_exibir_servico
                ''	comissao_setor	sempre_exibir_servico	valor_servico


                Me.Geral.FinanceiroBaseCalculo = Me.ObterBaseCalculoPeloNome(dtConfiguracao.Rows(0)("base_calculo"))
                ' FinanceiroBaseCalculo is converted from its stored name by
                ' ObterBaseCalculoPeloNome on the line above. The rest of this block is plain
                ' column copies.
                Me.Geral.HabilitarBaixaFechamentos = dtConfiguracao.Rows(0)("baixar_fechamentos")
                Me.Geral.HabilitarCadastroPortaria = dtConfiguracao.Rows(0)("cadastro_portaria")
                Me.Geral.HabilitarEnvioFechamentoCentral = dtConfiguracao.Rows(0)("envio_fechamento_caixa")
                Me.Geral.HabilitarExportacaoProdutosDelivery = dtConfiguracao.Rows(0)("exportacao_produto")
                Me.Geral.ImprimirCancelamentoProducao = dtConfiguracao.Rows(0)("imprimir_cancelamentoproducao")
                Me.Geral.ImprimirComprovanteCancelamentoTransferencia = dtConfiguracao.Rows(0)("imprimir_cancelamento")
                Me.Geral.ImprimirComprovanteDeTransferencia = dtConfiguracao.Rows(0)("imprimir_compravante_transferencia")
                Me.Geral.ImprimirFreePass = dtConfiguracao.Rows(0)("imprimir_freepass")
                Me.Geral.ImprimirReciboPagamento = dtConfiguracao.Rows(0)("imprimir_recibo")
                ' LimiteCartao is read from cartao_valor_minimo.
                Me.Geral.LimiteCartao = dtConfiguracao.Rows(0)("cartao_valor_minimo")
                Me.Geral.NaoFecharCaixaComMovimentoPendente = dtConfiguracao.Rows(0)("nao_fechar_caixa_pendente")
                Me.Geral.NaoImprimirFitaFechamento = dtConfiguracao.Rows(0)("nao_imprimir_fechamento")
                Me.Geral.NaoImprimirLeituraXAbertura = dtConfiguracao.Rows(0)("nao_imprimir_leiturax")
                Me.Geral.NaoImprimirRepique = dtConfiguracao.Rows(0)("nao_imprimir_repique")
                Me.Geral.NaoPedirSenhaParaDesconto = dtConfiguracao.Rows(0)("nao_pedirsenha_desconto")
                Me.Geral.NaoPermitirCadastros = dtConfiguracao.Rows(0)("nao_permitir_cadastro")
                ' freepass_chave pairs with imprimir_freepass above, and both are loaded whatever
                ' their values.
                Me.Geral.PalavraChaveFreePass = dtConfiguracao.Rows(0)("freepass_chave")
                Me.Geral.PedirAtendenteModuloCartao = dtConfiguracao.Rows(0)("atendente_cartao")
                Me.Geral.PedirBelnonexFechamentoConta = dtConfiguracao.Rows(0)("pedir_garcomfechamento")
                Me.Geral.PermitirDivisaoCupomFiscal = dtConfiguracao.Rows(0)("dividir_cupom")
                ' portaria_documento sets the default document. It is separate from
                ' portaria_obrigar_doc, which was read earlier into PortariaObrigatorioDocumento.
                Me.Geral.PortariaDocumentoPadrao = dtConfiguracao.Rows(0)("portaria_documento")

                Me.Geral.PortariaGerarCartaoJaValidado = dtConfiguracao.Rows(0)("portaria_javalidado")
                Me.Geral.PortariaSemGerarCartao = dtConfiguracao.Rows(0)("portaria_sem_geracao")
                Me.Geral.PortariaNaoObrigarTelefone = dtConfiguracao.Rows(0)("portaria_nao_obrigar_telefone")
                Me.Geral.PortariaObrigarEntrada = dtConfiguracao.Rows(0)("portaria_obrigar_entrada")
                Me.Geral.PortariaPreCadastro = dtConfiguracao.Rows(0)("portaria_pre_cadastro")
                Me.Geral.PortariaVincularMesa = dtConfiguracao.Rows(0)("portaria_vincular_mesa")
                Me.Geral.PortariaVincularDependente = dtConfiguracao.Rows(0)("portaria_vincular_dependente")
                Me.Geral.RealizarBaixaEstoqueOrcamento = dtConfiguracao.Rows(0)("orcamento_baixa_estoque")
                ' Servico comes from cobrar_servico, and ServicoValor from valor_servico a few
                ' lines down. The counter-service counterparts are separate properties read from
                ' other columns.
                Me.Geral.Servico = dtConfiguracao.Rows(0)("cobrar_servico")
                Me.Geral.ServicoExibirLinhaManual = dtConfiguracao.Rows(0)("servico_manual")
                Me.Geral.ServicoNaoExibirMsgServico = dtConfiguracao.Rows(0)("nao_exibir_servico")
                Me.Geral.ServicoPorSetor = dtConfiguracao.Rows(0)("comissao_setor")
                Me.Geral.ServicoSempreExibirNoRecebimento = dtConfiguracao.Rows(0)("sempre_exibir_servico")
                Me.Geral.ServicoValor = dtConfiguracao.Rows(0)("valor_servico")
                Me.Geral.TituloFast = dtConfiguracao.Rows(0)("titulo_show_fast")
                Me.Geral.TrabalharImpressoraProducao = dtConfiguracao.Rows(0)("impressora_producao")
                ' valor_aceitavel is stored in ValorMaximoTrocoRepique.
                Me.Geral.ValorMaximoTrocoRepique = dtConfiguracao.Rows(0)("valor_aceitavel")
                'habilitar_servico_balcao
                'percentual_servico_balcao
                Me.Geral.HabilitarServicoBalcao = dtConfiguracao.Rows(0)("habilitar_servico_balcao")
                Me.Geral.PercentualServicoBalcao = dtConfiguracao.Rows(0)("percentual_servico_balcao")
                'gerente_virtual_ativo 	gerente_virtual_reabertura 	gerente_virtual_exclusao 	gerente_virtual_transferencia 	gerente_virtual_cancelamento_cupom
                'gerente_virtual_espera_balcao 	gerente_virtual_agrupamento 	gerente_virtual_cancelamento_lancamento 	gerente_virtual_desconto 	gerente_virtual_sem_servico
                'gerente_virtual_desagrupamento 	gerente_virtual_finaliza_delivery 	gerente_virtual_expedicao 	gerente_virtual_cancela_expedicao 	gerente_virtual_ocorrencia
                Me.Geral.GerenteVirtualAtivar = dtConfiguracao.Rows(0)("gerente_virtual_ativo")
                ' Each GerenteVirtual flag maps to one gerente_virtual_* column. The master switch
                ' GerenteVirtualAtivar is read first, and none of the flags here depends on
                ' another.
                Me.Geral.GerenteVirtualReabertura = dtConfiguracao.Rows(0)("gerente_virtual_reabertura")
                Me.Geral.GerenteVirtualExclusao = dtConfiguracao.Rows(0)("gerente_virtual_exclusao")
                Me.Geral.GerenteVirtualTransferencia = dtConfiguracao.Rows(0)("gerente_virtual_transferencia")
                Me.Geral.GerenteVirtualCancelamentoCupom = dtConfiguracao.Rows(0)("gerente_virtual_cancelamento_cupom")
                Me.Geral.GerenteVirtualEsperaBalcao = dtConfiguracao.Rows(0)("gerente_virtual_espera_balcao")
                Me.Geral.GerenteVirtualAgrupamento = dtConfiguracao.Rows(0)("gerente_virtual_agrupamento")
                Me.Geral.GerenteVirtualCancelamentoLancamento = dtConfiguracao.Rows(0)("gerente_virtual_cancelamento_lancamento")

                Me.Geral.GerenteVirtualDesconto = dtConfiguracao.Rows(0)("gerente_virtual_desconto")
                Me.Geral.GerenteVirtualSemServico = dtConfiguracao.Rows(0)("gerente_virtual_sem_servico")
                Me.Geral.GerenteVirtualDesagrupamento = dtConfiguracao.Rows(0)("gerente_virtual_desagrupamento")
                Me.Geral.GerenteVirtualFinalizaDelivery = dtConfiguracao.Rows(0)("gerente_virtual_finaliza_delivery")

                Me.Geral.GerenteVirtualExpedicao = dtConfiguracao.Rows(0)("gerente_virtual_expedicao")
                Me.Geral.GerenteVirtualCancelamentoExpedicao = dtConfiguracao.Rows(0)("gerente_virtual_cancela_expedicao")
                Me.Geral.GerenteVirtualOcorrencia = dtConfiguracao.Rows(0)("gerente_virtual_ocorrencia")
                '' Carregar dados do gerente virtual
                Me.Geral.GerenteVirtual.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

                ' Idloja is written on the line above before CarregaListaTelefones is called, so
                ' the phone list is requested with the store id chosen at the start of this
                ' method. CInt there throws an OverflowException if the id does not fit in Int32,
                ' which reaches the Catch.
                Me.Geral.GerenteVirtualListagemTelefone = Me.Geral.GerenteVirtual.CarregaListaTelefones()
                Me.Geral.AutoAtendimentoMesa = dtConfiguracao.Rows(0)("auto_atendimento_mesa")
                ' The validation option is loaded even when auto_atendimento_mesa is off; the two
                ' are copied independently.
                Me.Geral.LiberarMesaMedianteValidacao = dtConfiguracao.Rows(0)("auto_atendimento_mesa_validacao")

                ' whatsapp_gerencia is read together with its DDD and phone number, which go
                ' separately into DddWhatsGerencia and TelefoneGerencia.
                Me.Geral.WhatsappGerencia = dtConfiguracao.Rows(0)("whatsapp_gerencia")
                Me.Geral.DddWhatsGerencia = dtConfiguracao.Rows(0)("whatsapp_gerencia_ddd")
                Me.Geral.TelefoneGerencia = dtConfiguracao.Rows(0)("whatsapp_gerencia_telefone")

                '  cardapio_externo cardapio_caminho
                Me.Geral.CardapioExterno = dtConfiguracao.Rows(0)("cardapio_externo")
                Me.Geral.LinkCardapioEsterno = dtConfiguracao.Rows(0)("cardapio_caminho")

                ' The homologacao and nfce_homologacao values read from the database above are
                ' discarded here. From this point only the two INI keys below can turn test mode
                ' on, so changing those database columns alone has no effect on these flags.
                Me.Geral.NfceHomologacao = False
                ' Both flags are cleared together before either INI key is read, so the two test
                ' modes are set independently. For example, HOMOLOGA NFCE "1" with HOMOLOGA NFE
                ' missing gives NfceHomologacao True and NfeHomologacao False.
                Me.Geral.NfeHomologacao = False


                ' Test mode for NFC-e and NF-e comes only from these INI keys, and each is enabled
                ' only by the exact value "1".
                If utilitarios.LeArquivoINI("", "SERVIDOR", "HOMOLOGA NFCE", "0") = "1" Then
                    Me.Geral.NfceHomologacao = True

                End If

                If utilitarios.LeArquivoINI("", "SERVIDOR", "HOMOLOGA NFE", "0") = "1" Then
                    Me.Geral.NfeHomologacao = True

                End If

                ' The last three settings are read after the test-mode flags but from the same
                ' mirevel row. The INI checks above do not touch them.
                Me.Geral.AutoAtendimentoNotificaTabletsBaixaNaMesa = dtConfiguracao.Rows(0)("auto_atendimento_notifica_baixa_na_mesa")

                Me.Geral.AtualizarVendasGwLive = dtConfiguracao.Rows(0)("atualizar_gwlife")

                ' focar_tela_venda is the last column read. A new setting added before Return True
                ' runs on the success path, while one placed after it would never run.
                Me.Geral.FocarTelaVenda = dtConfiguracao.Rows(0)("focar_tela_venda")

                ' True is returned only here, after the last column has been read. A missing
                ' column or failed conversion anywhere above leaves Me.Geral partly updated and
                ' goes to the Catch instead.
                Return True


            Catch ex As Exception
                ' Only the message text of the original exception is passed on to the caller.
                Throw New Exception(ex.Message)

            End Try


        End Function

    End Class
End Namespace
