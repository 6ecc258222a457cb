' Records one sold item as a row of the gw_vendas table for the current order, using the state
' shared through LancamentoDados, cadastro, Abertura, licenca and configuracao. GravaProduto first
' inserts a bare row and reads its id back, then computes the totals and the service charge and
' checks them. It then fills the row in three updates: product and fiscal data, amounts, and
' customer and integration data. Discount, delivery fee, virtual manager and turnstile steps
' follow. Any failure deletes the row and rethrows, and success clears IdProdutoLancamento so the
' next call starts a new row.
Imports MireVel
Imports GwCadastro
Imports GwEstoque
Imports GwTef
Imports GwEnum
Imports GwFiscal
Imports GwFormControles
Imports CytaRio
Imports GwLicenca
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports TorvaBex.Enuns
Imports TorvaBex.Enuns.enums
Imports Newtonsoft.Json
Imports System.Windows.Forms

Partial Public Class Vendas
#Region "Modulo grava produtos"

    ''' <summary>
    ''' Returns True on success; every failure path throws instead, so callers never receive False.
    ''' The product must already be loaded into cadastro.Produtos and the item data into
    ''' LancamentoDados. setorLancamentoExterno only drives the operator check and the
    ''' terminal-marker stripping; SetorLancamentoPedido drives the rest.
    ''' </summary>
    Private Async Function GravaProduto(Optional setorLancamentoExterno As SetorLancamento = SetorLancamento.CAIXA) As Task(Of Boolean)
        Dim consultaData As New DataTable
        ' Holds the rate or fee that ends up in servico_percentual: a percentage for counter, card
        ' and table items, the configured delivery value, or the customer's delivery fee,
        ' depending on the branch taken.
        Dim consultaTaxaServicoDelivery As Decimal = 0
        ' False when this call inserted the row, True when the caller passed an existing
        ' IdProdutoLancamento and the row is being rewritten in place.
        Dim statusAdicionaProduto As Boolean = False
        ' Builds the sector label written to setor_lancamento.
        Dim appFantasia As String = ""

        Try
            ' Resets the customer object so name and address data from an earlier item cannot
            ' reach this row; it is reloaded below only when the item has a customer code.
            cadastro.Cliente = New cls_clientes
            cadastro.Cliente.Telefone = New List(Of cls_cliente_telefone)

            ' License data is loaded on demand because licenca.Cliente(0) supplies the store id,
            ' the cash register number and the company names used in every query below.
            If licenca.Cliente.Count <= 0 Then
                If licenca.ObterDadosLicencaAsync.GetAwaiter.GetResult() = False Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            ' Only the CAIXA and TERMINAL sectors require an opening operator; TABLET and any
            ' other sector pass without the check.
            Select Case setorLancamentoExterno
                Case SetorLancamento.CAIXA, SetorLancamento.TERMINAL
                    If Abertura.CodigoOperadorAbertura <= 0 Then
                        Throw New Exception("Código do operador de abertura não foi informado!")
                    End If
                Case SetorLancamento.TABLET
            End Select

            ' Scheduled orders keep the preparation start set by the caller. Others start now, and
            ' this value later fills both datahora_preparo and kds_pendente_datahora.
            If LancamentoDados.PedidoAgendado = False Then
                LancamentoDados.InicioPreparoPedido = Date.Now
            End If

            ' With no attendant chosen, the operator who opened the register is recorded as the
            ' attendant.
            If LancamentoDados.CodigoAtendente <= 0 Then
                LancamentoDados.CodigoAtendente = Abertura.CodigoOperadorAbertura
                LancamentoDados.NomeAtendente = Abertura.NomeCompletoOperadorAbertura
            End If

            ' The insert is keyed by the opening operator. Further down, CodigoOperador is
            ' switched to the attendant for the operator lookup.
            cadastro.Operadores.CodigoOperador = Abertura.CodigoOperadorAbertura

            ' The marker is removed before the row is inserted, so the stored terminal number and
            ' the id lookup both use the plain number.
            If setorLancamentoExterno = SetorLancamento.TABLET Then
                LancamentoDados.NumeroTerminalLancamento = Replace(LancamentoDados.NumeroTerminalLancamento, "9999", "") 'Tem a identificação que é um tablet neste terminal
            End If
            If setorLancamentoExterno = SetorLancamento.TERMINAL Then
                LancamentoDados.NumeroTerminalLancamento = Replace(LancamentoDados.NumeroTerminalLancamento, "8888", "") 'Tem a identificação que é um terminal neste terminal
            End If

            ' An id of zero or less means no row exists yet for this item, so one is created here.
            ' A positive id means the row already exists and only the updates below rewrite it.
            If LancamentoDados.IdProdutoLancamento <= 0 Then
                ' Inserts only the identifying columns. Everything else is filled by the later
                ' updates, so a failure between them leaves a partial row that the error handlers
                ' delete.
                utilitarios.ExecutaConsulta("insert into gw_vendas (idloja, codigo_operador,nome_operador,numero_caixa, numero_pedido, numero_abertura_caixa, codigo_produto, numero_terminal_lancamento,codigo_barras) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & cadastro.Operadores.CodigoOperador & "',@nome_operador,'" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & LancamentoDados.NumeroPedido & "','" & Abertura.NumeroFechamento & "','" & cadastro.Produtos.DadosGerais.CodigoProduto & "','" & LancamentoDados.NumeroTerminalLancamento & "',@codigo_barras)",
                    {New MySql.Data.MySqlClient.MySqlParameter("@nome_operador", If(Abertura.NomeCompletoOperadorAbertura, "")), New MySql.Data.MySqlClient.MySqlParameter("@codigo_barras", If(cadastro.Produtos.DadosGerais.CodigoDeReferencia, ""))})
                ' Reads back the id of the row just inserted by matching every column the insert
                ' wrote and taking the highest id, which is the newest matching row.
                consultaData = utilitarios.RealizaConecaoMysqlDataTableAsync("select id from gw_vendas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_operador='" & cadastro.Operadores.CodigoOperador & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and numero_abertura_caixa='" & Abertura.NumeroFechamento & "' and codigo_produto='" & cadastro.Produtos.DadosGerais.CodigoProduto & "' and numero_terminal_lancamento='" & LancamentoDados.NumeroTerminalLancamento & "' order by id desc limit 0,1").GetAwaiter.GetResult()
                If consultaData.Rows.Count > 0 Then
                    LancamentoDados.IdProdutoLancamento = consultaData.Rows(0)("id")
                Else
                    LancamentoDados.IdProdutoLancamento = 0
                    Throw New Exception("Não foi possível selecionar os dados do produto!")
                End If
                ' From here on, errors must delete the row this call created.
                statusAdicionaProduto = False
            Else
                statusAdicionaProduto = True
            End If

            ' Example: quantity 2 at price 12.50 gives SubTotal 25.00. With Acrescimo 1.00 and
            ' Desconto 3.00, Total is 23.00. A discount larger than SubTotal plus Acrescimo makes
            ' Total negative and is rejected below.
            LancamentoDados.SubTotal = utilitarios.FormataMoedaBrasil(LancamentoDados.Quantidade * cadastro.Produtos.DadosGerais.PrecoVenda, True, 2)
            LancamentoDados.Total = utilitarios.FormataMoedaBrasil((LancamentoDados.SubTotal + LancamentoDados.Acrescimo) - LancamentoDados.Desconto, True, 2)

            If LancamentoDados.Total < 0 Then
                Throw New Exception("Soma total inválida!")
            End If

            ' Works out the service charge for the item by module. In the counter branch, when
            ' counter service is off or the product does not charge service, Servico is left as
            ' the caller set it rather than zeroed.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    'Atualiza o servico
                    If configuracao.Geral.ServicoBalcaoPdv = True And cadastro.Produtos.DadosGerais.CobrarServico = True Then
                        ' The configured counter percentage is recorded even when it is zero, so
                        ' servico_percentual shows the rate in effect.
                        consultaTaxaServicoDelivery = configuracao.Geral.PorcentagemBalcaoPdv
                        If configuracao.Geral.PorcentagemBalcaoPdv > 0 Then
                            LancamentoDados.Servico = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(LancamentoDados.Total, configuracao.Geral.PorcentagemBalcaoPdv), True, 2)
                        Else
                            'Servico zerado
                            LancamentoDados.Servico = 0
                        End If
                    End If
                ' Card and table items share the same service rule, driven by the general service
                ' flag and ServicoValor. If the flag is off or the product does not charge
                ' service, Servico is forced to zero.
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    'Atualiza o servico
                    If configuracao.Geral.Servico = True And cadastro.Produtos.DadosGerais.CobrarServico = True Then
                        consultaTaxaServicoDelivery = configuracao.Geral.ServicoValor
                        If configuracao.Geral.ServicoValor > 0 Then
                            LancamentoDados.Servico = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(LancamentoDados.Total, configuracao.Geral.ServicoValor), True, 2)
                            ' Restricted tables get zero service, but consultaTaxaServicoDelivery
                            ' keeps the configured rate, so servico_percentual still shows it
                            ' while servico is zero.
                            If configuracao.Geral.RestringirMesaSemServico = True Then
                                If RestricaoVerificaMesa(LancamentoDados.MesaCartao) = True Then
                                    'Mesa restrita
                                    LancamentoDados.Servico = 0
                                End If
                            End If
                        Else
                            'Servico zerado
                            LancamentoDados.Servico = 0
                        End If
                    Else
                        LancamentoDados.Servico = 0
                    End If
                ' Delivery items take their charge from DeliveryOpcaoTaxaConfig. In the distance
                ' and app modes Servico is not touched here, and only the customer's fee is noted
                ' for servico_percentual.
                Case ModuloSistema.DELIVERY
                    Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig
                        Case DeliveryOpcaoTaxaConfig.POR_PERCENTUAL_SUBTOTAL
                            consultaTaxaServicoDelivery = configuracao.Geral.DeliveryValorTaxa
                            'Percentual do subtotal
                            LancamentoDados.Servico = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(LancamentoDados.Total, configuracao.Geral.DeliveryValorTaxa), True, 2)
                        ' In fixed-fee mode the item itself carries no charge. The fee is applied
                        ' through DeliveryAlteraTaxaEntregaFixaAsync after the row is written.
                        Case DeliveryOpcaoTaxaConfig.FIXO_TOTAL_PEDIDO
                            consultaTaxaServicoDelivery = configuracao.Geral.DeliveryValorTaxa
                            'Taxa fixa por pedido
                            LancamentoDados.Servico = 0 'Será lançado , mas no ultimo produto
                        Case DeliveryOpcaoTaxaConfig.POR_DISTANCIA
                            consultaTaxaServicoDelivery = cadastro.Cliente.ValorTaxaEntrega
                            'Por distancia
                        Case DeliveryOpcaoTaxaConfig.APP
                            consultaTaxaServicoDelivery = cadastro.Cliente.ValorTaxaEntrega
                            'Por app
                        Case Else
                            consultaTaxaServicoDelivery = 0
                            'Inativo ou não configurado (Não tem servico delivery)
                            LancamentoDados.Servico = 0
                    End Select
                ' Modules other than counter, card, table and delivery never carry a service
                ' charge.
                Case Else
                    LancamentoDados.Servico = 0
            End Select

            ' Example: Total 23.00 with Servico 2.30 gives TotalComServico 25.30.
            LancamentoDados.TotalComServico = utilitarios.FormataMoedaBrasil(LancamentoDados.Total + LancamentoDados.Servico, False)

            ' Total was already rejected when negative, so this triggers only when Servico pulls
            ' the sum below zero. The row is deleted here, and the outer handler then tries the
            ' same delete again because the id is still set.
            If LancamentoDados.TotalComServico < 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_vendas where id='" & LancamentoDados.IdProdutoLancamento & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                Throw New Exception("Não é permitido valor negativo,operação cancelada!")
            End If

            ' A failed limit check deletes the row only when this call created it. The rethrown
            ' exception then reaches the outer handler.
            Try
                ValidaLimiteCartao()
            Catch ex As Exception
                If statusAdicionaProduto = False Then
                    utilitarios.RealizaConecaoMysqlDataTableAsync("delete from gw_vendas where id='" & LancamentoDados.IdProdutoLancamento & "'").GetAwaiter.GetResult()
                End If
                ' Rethrows a plain Exception carrying only the message, so the caller sees the
                ' text but not the original exception type.
                Throw New Exception(ex.Message)
            End Try
            ' Prepares the operator lookup for the attendant rather than the opening operator, so
            ' the attendant's full name can be recorded.
            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Operadores.CodigoOperador = LancamentoDados.CodigoAtendente

            ' Only items entered at the counter, the register or a terminal require the attendant
            ' to exist in the operator register. Other sectors skip the lookup.
            Select Case LancamentoDados.SetorLancamentoPedido
                Case SetorLancamento.BALCAO, SetorLancamento.CAIXA, SetorLancamento.TERMINAL
                    If Not cadastro.Operadores.CarregaDadosOperadorAsyncrona.GetAwaiter.GetResult() Then
                        utilitarios.RealizaConecaoMysqlDataTableAsync("delete from gw_vendas where id='" & LancamentoDados.IdProdutoLancamento & "'").GetAwaiter.GetResult()
                        Throw New Exception("Atendente não encontrado no cadastro código: " & LancamentoDados.CodigoAtendente)
                    End If
            End Select

            ' Keeps the name already in LancamentoDados when the loaded operator has an empty full
            ' name.
            LancamentoDados.NomeAtendente = IIf(cadastro.Operadores.NomeCompleto <> "", cadastro.Operadores.NomeCompleto, LancamentoDados.NomeAtendente)

            ' Normalizes the order note, then strips single quotes from it, guarding against
            ' Nothing first.
            LancamentoDados.ObservacaoPedido = utilitarios.RemoveAcentuacao(LancamentoDados.ObservacaoPedido, False, False, 499)

            If Not String.IsNullOrEmpty(LancamentoDados.ObservacaoPedido) Then
                LancamentoDados.ObservacaoPedido = LancamentoDados.ObservacaoPedido.Replace("'", "")
            End If

            ' For counter items with order tickets enabled, a ticket is generated only when the
            ' order has none yet. The value then in SenhaPedido is written to senha_pedido by the
            ' amounts update.
            If LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                If configuracao.Geral.BalcaoSenhaPedido = True Then
                    If LancamentoDados.SenhaPedido <= 0 Then
                        GeraSenhaBalcaoAsyncrona().GetAwaiter.GetResult()
                    End If
                End If
            End If

            ' Loads the customer only for a positive code. Without one, the customer columns are
            ' written from the blank object created at the start of the method.
            If LancamentoDados.CodigoCliente > 0 Then
                cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Cliente.CodigoCliente = LancamentoDados.CodigoCliente
                If cadastro.Cliente.CarregaVariavelCliente() = False Then
                    Throw New Exception("Cliente não encontrado no cadastro!")
                End If
            End If

            ' Register-type sectors get the terminal number appended. Example: a sector name
            ' "CAIXA" with terminal 3 becomes "CAIXA(3)", and underscores in the name are then
            ' turned into spaces.
            Select Case LancamentoDados.SetorLancamentoPedido
                Case SetorLancamento.BALANCA, SetorLancamento.BALCAO, SetorLancamento.CAIXA, SetorLancamento.TERMINAL
                    appFantasia = LancamentoDados.ObtemNomeSetorLancamentoPedido() & "(" & LancamentoDados.NumeroTerminalLancamento & ")"
                Case Else
                    appFantasia = LancamentoDados.ObtemNomeSetorLancamentoPedido()
            End Select

            appFantasia = Replace(appFantasia, "_", " ")
            'Tirar se pode alterar valor de venda
            If cadastro.Produtos.DadosGerais.ObservacaoAtiva = True And LancamentoDados.Total > 0 Then
                ' Items carrying a positive total are stored with the observacao column false.
                ' Only zero-value items keep the product's observation flag.
                cadastro.Produtos.DadosGerais.ObservacaoAtiva = False
            End If

            ' First update: store, attendant, period, dates, product description and grouping, and
            ' fiscal fields. Text values go as parameters with Nothing turned into an empty
            ' string. Boolean properties are concatenated as True or False literals.
            utilitarios.ExecutaConsulta("update gw_vendas set fantasia=@fantasia,razao=@razao,codigo_atendente='" & LancamentoDados.CodigoAtendente & "',nome_atendente=@nome_atendente,setor_lancamento='" & appFantasia & "',modulo='" & LancamentoDados.ObtemModuloTexto & "',periodo='" & Abertura.ObtemPeriodoRetornoTexto & "',numero_mesa='" & LancamentoDados.EntregarMesa & "',datahora_pedido='" & utilitarios.ObterDataHoraPadraoMysql & "',datahora_base_abertura='" & utilitarios.FormataDataHoraMysql(Abertura.DataHoraAbertura) & "',data_base_abertura='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',codigo_produto='" & cadastro.Produtos.DadosGerais.CodigoProduto & "',descricao_produto=@descricao_produto,observacao_pedido=@observacao_pedido,grupo=@grupo,subgrupo=@subgrupo,unidade_venda='" & cadastro.Produtos.DadosGerais.UnidadeVenda & "',unidade_compra='" & cadastro.Produtos.DadosGerais.UnidadeCompra & "',plano1=@plano1,plano2=@plano2,plano3=@plano3,plano4=@plano4,plano1_compra=@plano1_compra,plano2_compra=@plano2_compra,plano3_compra=@plano3_compra,plano4_compra=@plano4_compra,local_impressao=@local_impressao,ecf_tributo='" & cadastro.Produtos.DadosFiscal.EcfTributo & "',ecf_aliquota='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosFiscal.EcfAliquota, 2, True) & "',ecf_iat='" & cadastro.Produtos.DadosFiscal.ecfIAT & "',ecf_iptt='" & cadastro.Produtos.DadosFiscal.EcfIPTT & "',grupo_fiscal='" & cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce & "',cfop='" & cadastro.Produtos.DadosFiscal.CfopVenda & "',origem_mercadoria='" & cadastro.Produtos.DadosFiscal.OrigemMercadoria & "',codigo_ncm='" & cadastro.Produtos.DadosFiscal.CodigoNcm & "',codigo_cest='" & cadastro.Produtos.DadosFiscal.CodigoCest & "',texto_fiscal=@texto_fiscal,valor_unitario='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosGerais.PrecoVenda, 10) & "',delivery_zona=@delivery_zona,impressao_individual=" & cadastro.Produtos.DadosGerais.ImpressaoIndividual & " where id='" & LancamentoDados.IdProdutoLancamento & "'", {New MySql.Data.MySqlClient.MySqlParameter("@fantasia", If(licenca.Cliente(0).DadosFiscais.Fantasia, "")), New MySql.Data.MySqlClient.MySqlParameter("@razao", If(licenca.Cliente(0).DadosFiscais.RazaoSocial, "")), New MySql.Data.MySqlClient.MySqlParameter("@nome_atendente", If(LancamentoDados.NomeAtendente, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@descricao_produto", If(cadastro.Produtos.DadosGerais.DescricaoProduto, "")), New MySql.Data.MySqlClient.MySqlParameter("@observacao_pedido", If(LancamentoDados.ObservacaoPedido, "")), New MySql.Data.MySqlClient.MySqlParameter("@grupo", If(cadastro.Produtos.DadosGerais.Grupo, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@subgrupo", If(cadastro.Produtos.DadosGerais.SubGrupo, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano1", If(cadastro.Produtos.DadosGerais.PlanoContaVenda1, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano2", If(cadastro.Produtos.DadosGerais.PlanoContaVenda2, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@plano3", If(cadastro.Produtos.DadosGerais.PlanoContaVenda3, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano4", If(cadastro.Produtos.DadosGerais.PlanoContaVenda4, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano1_compra", If(cadastro.Produtos.DadosGerais.PlanoContaCompra1, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@plano2_compra", If(cadastro.Produtos.DadosGerais.PlanoContaCompra2, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano3_compra", If(cadastro.Produtos.DadosGerais.PlanoContaCompra3, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano4_compra", If(cadastro.Produtos.DadosGerais.PlanoContaCompra4, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@local_impressao", If(cadastro.Produtos.DadosGerais.LocalImpressao, "")), New MySql.Data.MySqlClient.MySqlParameter("@texto_fiscal", If(cadastro.Produtos.DadosFiscal.TextoFiscal, "")), New MySql.Data.MySqlClient.MySqlParameter("@delivery_zona", If(LancamentoDados.NomeZonaMapaDelivery, ""))})

            ' Second update: quantity at 4 decimals and money at 2. Servico is stored twice, as
            ' servico at 2 decimals and servico_esperado at 4. Links to the parent, assembly,
            ' mandatory and add-on items come from the NumeroId values in LancamentoDados.
            utilitarios.ExecutaConsulta("update gw_vendas set quantidade ='" & utilitarios.FormataMoedaMysql(LancamentoDados.Quantidade, 4, True) & "',subtotal='" & utilitarios.FormataMoedaMysql(LancamentoDados.SubTotal, 2, True) & "',desconto='" & utilitarios.FormataMoedaMysql(LancamentoDados.Desconto, 2, True) & "',acrescimo='" & utilitarios.FormataMoedaMysql(LancamentoDados.Acrescimo, 2, True) & "',total='" & utilitarios.FormataMoedaMysql(LancamentoDados.Total, 2, True) & "',desconto_automatico='" & utilitarios.FormataMoedaMysql(LancamentoDados.DescontoAutiomatico, 2, True) & "',acrescimo_automatico='" & utilitarios.FormataMoedaMysql(LancamentoDados.AcrescimoAutomatico, 2, True) & "',servico='" & utilitarios.FormataMoedaMysql(LancamentoDados.Servico, 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(LancamentoDados.TotalComServico, 2, True) & "',principal_id='" & LancamentoDados.NumeroIdPrincipal & "',servico_esperado='" & utilitarios.FormataMoedaMysql(LancamentoDados.Servico, 4, True) & "',montagem_id='" & LancamentoDados.NumeroIdMontagem & "',obrigatorio_id='" & LancamentoDados.NumeroIdObrigatorio & "',adicionais_id='" & LancamentoDados.NumeroIdAdicional & "',quantidade_texto='" & LancamentoDados.QuantidadeTexto & "',tipo_produto='" & LancamentoDados.ObtemTipoProdutoTexto() & "',titulo_especial=@titulo_especial,senha_pedido='" & LancamentoDados.SenhaPedido & "',produto_fracionado=" & cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda & ",produto_tempo_preparo='" & cadastro.Produtos.DadosGerais.TempoPreparo & "',mesa='" & LancamentoDados.MesaCartao & "',posicao='" & LancamentoDados.PosicaoMesa & "',servico_percentual='" & utilitarios.FormataMoedaMysql(consultaTaxaServicoDelivery, 2, True) & "',produto_servico=" & cadastro.Produtos.DadosGerais.ProdutoDeServico & " where id='" & LancamentoDados.IdProdutoLancamento & "'", {New MySql.Data.MySqlClient.MySqlParameter("@titulo_especial", If(LancamentoDados.TituloEspecial, ""))})

            ' Third update: customer address and identification, integration and app fields,
            ' scheduling and tablet data. numero_pedido_fast is written only when it is greater
            ' than zero; otherwise that column keeps whatever the row holds.
            utilitarios.ExecutaConsulta("update gw_vendas set codigo_cliente='" & cadastro.Cliente.CodigoCliente & "',nome_cliente=@nome_cliente,sobrenome_cliente=@sobrenome_cliente,nome_completo_cliente=@nome_completo_cliente,endereco=@endereco,endereco_numero=@endereco_numero,bairro=@bairro,cidade=@cidade,ddd=@ddd,obs_endereco=@obs_endereco,telefone=@telefone,cliente_identificacao=@cliente_identificacao,cliente_identificacao_dependente=@cliente_identificacao_dependente,sequencia='" & LancamentoDados.NumeroSequenciaPedido & "',numero_controle_delivery='" & LancamentoDados.NumeroControleDelivery & "',complemento_endereco=@complemento_endereco,cliente_latitude=@cliente_latitude,cliente_longitude=@cliente_longitude,cliente_distancia='" & utilitarios.FormataMoedaMysql(cadastro.Cliente.EnderecoAtivoDistancia, 2, True) & "',cep=@cep,uf=@uf,cpf_cnpj=@cpf_cnpj,integracao_idloja='" & LancamentoDados.AppIdLoja & "',integracao_fantasia=@integracao_fantasia,integracao_razao=@integracao_razao,integracao_guid=@integracao_guid,produto_balanca=" & cadastro.Produtos.DadosGerais.ProdutoBalanca & ",observacao=" & cadastro.Produtos.DadosGerais.ObservacaoAtiva & ",integracao_localizador=@integracao_localizador,local_pedido=@local_pedido,tipo_app=@tipo_app,integracao_id='" & LancamentoDados.IntegracaoId & "',integracao_numero_pedido=@integracao_numero_pedido,agendado=" & LancamentoDados.PedidoAgendado & ",datahora_preparo='" & utilitarios.FormataDataHoraMysql(LancamentoDados.InicioPreparoPedido) & "',cliente_foto=@cliente_foto,guid_tablet=@guid_tablet,impressao_individual=" & cadastro.Produtos.DadosGerais.ImpressaoIndividual & ",integracao_codigo_coleta=@integracao_codigo_coleta,kds_pendente_datahora='" & utilitarios.FormataDataHoraMysql(LancamentoDados.InicioPreparoPedido) & "',estacionamento_ticket_placa=@estacionamento_ticket_placa" & IIf(LancamentoDados.NumeroPedidoFast > 0, ", numero_pedido_fast='" & LancamentoDados.NumeroPedidoFast & "'", "") & " where id='" & LancamentoDados.IdProdutoLancamento & "'", {New MySql.Data.MySqlClient.MySqlParameter("@nome_cliente", If(cadastro.Cliente.Nome, "")), New MySql.Data.MySqlClient.MySqlParameter("@sobrenome_cliente", If(cadastro.Cliente.Sobrenome, "")), New MySql.Data.MySqlClient.MySqlParameter("@nome_completo_cliente", If(cadastro.Cliente.NomeCompleto, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@endereco", If(cadastro.Cliente.EnderecoAtivoEndereco, "")), New MySql.Data.MySqlClient.MySqlParameter("@endereco_numero", If(cadastro.Cliente.EnderecoAtivoNumero, "")), New MySql.Data.MySqlClient.MySqlParameter("@bairro", If(cadastro.Cliente.EnderecoAtivoBairro, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@cidade", If(cadastro.Cliente.EnderecoAtivoCidade, "")), New MySql.Data.MySqlClient.MySqlParameter("@ddd", If(cadastro.Cliente.DddAtivo, "")), New MySql.Data.MySqlClient.MySqlParameter("@obs_endereco", If(cadastro.Cliente.EnderecoAtivoReferencia, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@telefone", If(cadastro.Cliente.TelefoneAtivo, "")), New MySql.Data.MySqlClient.MySqlParameter("@cliente_identificacao", If(cadastro.Cliente.Identificacao, "")), New MySql.Data.MySqlClient.MySqlParameter("@cliente_identificacao_dependente", If(cadastro.Cliente.IdentificacaoDependente, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@complemento_endereco", If(cadastro.Cliente.EnderecoAtivoComplemento, "")), New MySql.Data.MySqlClient.MySqlParameter("@cliente_latitude", If(cadastro.Cliente.EnderecoAtivoLatitude, "")), New MySql.Data.MySqlClient.MySqlParameter("@cliente_longitude", If(cadastro.Cliente.EnderecoAtivoLongitude, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@cep", If(cadastro.Cliente.EnderecoAtivoCep, "")), New MySql.Data.MySqlClient.MySqlParameter("@uf", If(cadastro.Cliente.EnderecoAtivoEstado, "")), New MySql.Data.MySqlClient.MySqlParameter("@cpf_cnpj", If(cadastro.Cliente.CpfCnpj, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@integracao_fantasia", If(LancamentoDados.AppFantasia, "")), New MySql.Data.MySqlClient.MySqlParameter("@integracao_razao", If(LancamentoDados.AppRazao, "")), New MySql.Data.MySqlClient.MySqlParameter("@integracao_guid", If(LancamentoDados.AppNumeroPedido, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@integracao_localizador", If(LancamentoDados.IdPedidoIdentificacao, "")), New MySql.Data.MySqlClient.MySqlParameter("@local_pedido", If(LancamentoDados.LocalPedido, "")), New MySql.Data.MySqlClient.MySqlParameter("@tipo_app", If(LancamentoDados.TipoApp, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@integracao_numero_pedido", If(LancamentoDados.IntegracaoNumeroPedido, "")), New MySql.Data.MySqlClient.MySqlParameter("@cliente_foto", If(LancamentoDados.CaminhoImagemProvedor, "")), New MySql.Data.MySqlClient.MySqlParameter("@guid_tablet", If(LancamentoDados.GuidTablet, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@integracao_codigo_coleta", If(LancamentoDados.IntegracaoCodigoColeta, "")), New MySql.Data.MySqlClient.MySqlParameter("@estacionamento_ticket_placa", If(LancamentoDados.EstacionamentoTicketPlaca, ""))})


            ' And binds tighter than Or, so this reads as: the product has an active happy-hour
            ' title, or the item carries its own happy-hour title. Both sides are always
            ' evaluated.
            If cadastro.Produtos.DadosGerais.HappyTitulo <> "" And cadastro.Produtos.DadosGerais.HappyAtivo = True Or LancamentoDados.HappyTitulo <> "" Then
                If LancamentoDados.Desconto > 0 Then
                    ' The product's title takes precedence over the title carried by the item.
                    If cadastro.Produtos.DadosGerais.HappyTitulo <> "" Then
                        cadastro.Produtos.HappyHour.Consulta(cadastro.Produtos.DadosGerais.HappyTitulo)
                    Else
                        If LancamentoDados.HappyTitulo <> "" Then
                            cadastro.Produtos.HappyHour.Consulta(LancamentoDados.HappyTitulo)
                        End If
                    End If
                    ' Records the item's discount as a happy-hour discount. Both the operator and
                    ' the manager fields get the attendant, and the title read by
                    ' HappyHour.Consulta serves as both group and reason. desconto_tipo follows
                    ' the promotion's type, while both amount columns hold the money value of
                    ' Desconto.
                    utilitarios.ExecutaConsulta("update gw_vendas set desconto_manual='" & utilitarios.FormataMoedaMysql(LancamentoDados.Desconto, 2, True) & "',desconto_tipo='" & IIf(cadastro.Produtos.HappyHour.Tipo_desconto = "%", "PORCENTAGEM", "REAL") & "',desconto_valor_digitado='" & utilitarios.FormataMoedaMysql(LancamentoDados.Desconto, 2, True) & "',desconto_codigo_operador='" & LancamentoDados.CodigoAtendente & "',desconto_nome_operador=@desconto_nome_operador,desconto_codigo_gerente='" & LancamentoDados.CodigoAtendente & "',desconto_nome_gerente=@desconto_nome_gerente,desconto_grupo=@desconto_grupo,desconto_motivo=@desconto_motivo,desconto_data_base='" & utilitarios.ObterDataAtualPadraoMysql & "',desconto_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',desconto_acrescimo='DESCONTO' where id='" & LancamentoDados.IdProdutoLancamento & "'", {New MySql.Data.MySqlClient.MySqlParameter("@desconto_nome_operador", If(LancamentoDados.NomeAtendente, "")), New MySql.Data.MySqlClient.MySqlParameter("@desconto_nome_gerente", If(LancamentoDados.NomeAtendente, "")), New MySql.Data.MySqlClient.MySqlParameter("@desconto_grupo", If(cadastro.Produtos.HappyHour.Titulo, "")),
                        New MySql.Data.MySqlClient.MySqlParameter("@desconto_motivo", If(cadastro.Produtos.HappyHour.Titulo, ""))}, "", "evrafen")
                End If
            End If

            ' Fixed, distance and app delivery modes all pass the loaded customer's delivery fee
            ' and the app type, with the same flag, after the item row is complete.
            If LancamentoDados.Modulo = CytaRio.ModuloSistema.DELIVERY Then
                Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig
                    Case DeliveryOpcaoTaxaConfig.FIXO_TOTAL_PEDIDO
                        DeliveryAlteraTaxaEntregaFixaAsync(cadastro.Cliente.ValorTaxaEntrega, LancamentoDados.TipoApp, True).GetAwaiter.GetResult()
                    Case DeliveryOpcaoTaxaConfig.POR_DISTANCIA, DeliveryOpcaoTaxaConfig.APP
                        DeliveryAlteraTaxaEntregaFixaAsync(cadastro.Cliente.ValorTaxaEntrega, LancamentoDados.TipoApp, True).GetAwaiter.GetResult()
                End Select
            End If

            ' A failure while recording the virtual manager entry is ignored and does not undo the
            ' item.
            Try
                GerenteVirtualGravar(New cls_gerente_virtual With {
                                        .Mesa = LancamentoDados.MesaCartao,
                                        .Modulo = LancamentoDados.Modulo,
                                        .NumeroControle = LancamentoDados.NumeroControleDelivery,
                                        .NumeroPedido = LancamentoDados.NumeroPedido,
                                        .Status = StatusGerenteVirtualEnum.LANCAMENTO,
                                        .CodigoOperador = LancamentoDados.CodigoAtendente,
                                        .DataBase = Abertura.DataBaseMovimento,
                                        .NomeOperador = LancamentoDados.NomeAtendente
                                    }, False)
            Catch ex As Exception
                'Nada
            End Try

            ' For card items with a turnstile configured, the card is registered with the
            ' turnstile. A failure only stores its message in _ocorrencia and the item still
            ' succeeds.
            If LancamentoDados.Modulo = ModuloSistema.CARTAO And configuracao.Geral.Catraca = True Then
                Try
                    utilitarios.CatracaGravacao(LancamentoDados.MesaCartao, configuracao.Geral.CatracaModelo, configuracao.Geral.CatracaServidor, 0)
                Catch ex As Exception
                    _ocorrencia = ex.Message
                End Try
            End If

            ' Clearing the id makes the next call insert a new row instead of rewriting this one.
            LancamentoDados.IdProdutoLancamento = 0

            Return True
        Catch ex As Exception
            ' Any failure after an id was set removes that gw_vendas row, including a row whose id
            ' the caller supplied. The id is then cleared and the error rethrown with its message
            ' only.
            If LancamentoDados.IdProdutoLancamento > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_vendas where id='" & LancamentoDados.IdProdutoLancamento & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If
            LancamentoDados.IdProdutoLancamento = 0
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
