' Closes a sale and writes customer data onto the unpaid, non-deleted rows of an order in
' gw_caixa_detalha and gw_vendas, building each UPDATE by joining text. EditaDadosClienteVenda
' visits the order's rows one by one. For each row it loads the row's own customer, or the current
' launch's customer, into the shared cadastro.Cliente object and copies that customer's name,
' phone, address and CPF/CNPJ into the row. For MESA and CARTAO it then does the same for every
' order grouped with the current one. EditaCamposCaixaDetlhaPrimeiraLinha stamps the first payment
' row with emitter and totals, then marks the matching rows of both tables as paid (baixa=1). Both
' methods rely on shared state (LancamentoDados, cadastro.Cliente, licenca, Abertura,
' configuracao) and call Inicializar first.
Imports GwEnum.Enuns
Imports MireVel.Configuracao
Imports GwFiscal
Imports GwLicenca.Gw
Imports GwCadastro
Imports GwFormControles.Controles

Partial Public Class Vendas

    ''' <summary>
    ''' Returns True or throws. It works row by row, so rows of one order that hold different
    ''' customers each keep their own customer's data.
    ''' </summary>
    Public Function EditaDadosClienteVenda() As Boolean
        Try
            Inicializar()
            Dim IdClientesSaida As DataTable
            Dim IdClientesVendas As DataTable
            ' Both tables are read only for their id and codigo_cliente columns, and they are read
            ' before the order number is checked.
            IdClientesSaida = IdClientesPorPedido(LancamentoDados.NumeroPedido)
            IdClientesVendas = IdClientesPorPedidoVendas(LancamentoDados.NumeroPedido, False)
            ' Every UPDATE below filters on licenca.Cliente(0).DadosFiscais.IdLoja, so the licence
            ' data must load before any row is touched.
            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")
            For i As Integer = 0 To IdClientesSaida.Rows.Count - 1
                ' A row already tied to a customer keeps that customer. Only a row with code 0
                ' takes the launch's customer: a row code of 0 with LancamentoDados.CodigoCliente
                ' 57 writes 57, while a row code of 12 stays 12. IIf evaluates both branches and
                ' returns Object.
                cadastro.Cliente.CodigoCliente = IIf(IdClientesSaida.Rows(i).Item("codigo_cliente") = 0, LancamentoDados.CodigoCliente, IdClientesSaida.Rows(i).Item("codigo_cliente"))
                ' CarregarCliente refills cadastro.Cliente for that code. The next update indexes
                ' Telefone(0), so the phone list must hold at least one entry or the List indexer
                ' throws.
                CarregarCliente()
                ' The telefone column gets the DDD and the number joined with no separator, and
                ' nome_cliente gets first name and surname joined by a space. The id condition
                ' limits the write to exactly this row.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set codigo_cliente='" & cadastro.Cliente.CodigoCliente & "',telefone='" & cadastro.Cliente.Telefone(0).Ddd & cadastro.Cliente.Telefone(0).Telefone & "',nome_cliente='" & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & "',cpf='" & LancamentoDados.CpfCnpj & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and id='" & IdClientesSaida.Rows(i).Item("id") & "'")
            Next
            For i As Integer = 0 To IdClientesVendas.Rows.Count - 1
                ' The gw_vendas rows use the same fallback rule. The address fields also need
                ' Endereco to hold at least one entry.
                cadastro.Cliente.CodigoCliente = IIf(IdClientesVendas.Rows(i).Item("codigo_cliente") = 0, LancamentoDados.CodigoCliente, IdClientesVendas.Rows(i).Item("codigo_cliente"))
                CarregarCliente()
                Dim consulta As String
                consulta = "update gw_vendas set codigo_cliente='" & cadastro.Cliente.CodigoCliente & "',nome_cliente='" & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & "',sobrenome_cliente='" & cadastro.Cliente.Sobrenome & "',nome_completo_cliente='" & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & "',endereco='" & cadastro.Cliente.Endereco(0).Endereco & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente=0"
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set codigo_cliente='" & cadastro.Cliente.CodigoCliente & "',nome_cliente='" & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & "',sobrenome_cliente='" & cadastro.Cliente.Sobrenome & "',nome_completo_cliente='" & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & "',endereco='" & cadastro.Cliente.Endereco(0).Endereco & "',endereco_numero='" & cadastro.Cliente.Endereco(0).Numero & "',bairro='" & cadastro.Cliente.Endereco(0).Bairro & "',cidade='" & cadastro.Cliente.Endereco(0).Cidade & "',ddd='" & cadastro.Cliente.Telefone(0).Ddd & "',telefone='" & cadastro.Cliente.Telefone(0).Telefone & "',cpf_cnpj='" & LancamentoDados.CpfCnpj & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and id='" & IdClientesVendas.Rows(i).Item("id") & "'")
            Next
            ' After the loops, cadastro.Cliente.CodigoCliente holds the code of the last row
            ' processed. Grouped orders are updated only when that code is positive.
            If cadastro.Cliente.CodigoCliente > 0 Then EditaDadosClienteVendasMesaAgrupado()
            Return True
        Catch ex As Exception
            ' Only the message is kept; the original exception type and stack trace are not passed
            ' to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Applies the same per-row customer writes to each order number grouped with the current
    ''' mesa/cartão.
    ''' </summary>
    Private Sub EditaDadosClienteVendasMesaAgrupado()
        Try
            Dim pedidos As String
            Dim valores() As String
            ' Every other module leaves this method without doing anything.
            If LancamentoDados.Modulo = ModuloSistema.MESA Or LancamentoDados.Modulo = ModuloSistema.CARTAO Then
                pedidos = ""
                pedidos = MesaObterNumeroPedidoAgrupadoPorVirgula()
                ' A list such as "12,15," splits into "12", "15" and "". The empty piece is
                ' skipped below, so only orders 12 and 15 are updated.
                valores = pedidos.Split(",")
                For Each nr As String In valores
                    If Not String.IsNullOrEmpty(nr) Then
                        Dim IdClientesSaida As DataTable
                        Dim IdClientesVendas As DataTable
                        IdClientesSaida = IdClientesPorPedido(nr)
                        IdClientesVendas = IdClientesPorPedidoVendas(nr, False)
                        For i As Integer = 0 To IdClientesSaida.Rows.Count - 1
                            cadastro.Cliente.CodigoCliente = IIf(IdClientesSaida.Rows(i).Item("codigo_cliente") = 0, LancamentoDados.CodigoCliente, IdClientesSaida.Rows(i).Item("codigo_cliente"))
                            CarregarCliente()
                            ' This is the same row-level write as for the main order, but keyed by
                            ' the grouped order number nr instead of LancamentoDados.NumeroPedido.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set codigo_cliente='" & cadastro.Cliente.CodigoCliente & "',telefone='" & cadastro.Cliente.Telefone(0).Ddd & cadastro.Cliente.Telefone(0).Telefone & "',nome_cliente='" & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & "',cpf='" & LancamentoDados.CpfCnpj & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & nr & "' and id='" & IdClientesSaida.Rows(i).Item("id") & "'")
                        Next
                        For i As Integer = 0 To IdClientesVendas.Rows.Count - 1
                            cadastro.Cliente.CodigoCliente = IIf(IdClientesVendas.Rows(i).Item("codigo_cliente") = 0, LancamentoDados.CodigoCliente, IdClientesVendas.Rows(i).Item("codigo_cliente"))
                            CarregarCliente()
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set codigo_cliente='" & cadastro.Cliente.CodigoCliente & "',nome_cliente='" & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & "',sobrenome_cliente='" & cadastro.Cliente.Sobrenome & "',nome_completo_cliente='" & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & "',endereco='" & cadastro.Cliente.Endereco(0).Endereco & "',endereco_numero='" & cadastro.Cliente.Endereco(0).Numero & "',bairro='" & cadastro.Cliente.Endereco(0).Bairro & "',cidade='" & cadastro.Cliente.Endereco(0).Cidade & "',ddd='" & cadastro.Cliente.Telefone(0).Ddd & "',telefone='" & cadastro.Cliente.Telefone(0).Telefone & "',cpf_cnpj='" & LancamentoDados.CpfCnpj & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & nr & "' and id='" & IdClientesVendas.Rows(i).Item("id") & "'")
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            ' The exception is rethrown unchanged, so the caller's handler wraps it into a
            ' message-only exception.
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Returns True or throws. A positive numeroComanda is passed to the open-caixa check and to
    ''' the mesa SQL builders. It also replaces NumeroCaixa in the shared licence data, and that
    ''' change stays after the call.
    ''' </summary>
    Public Function EditaCamposCaixaDetlhaPrimeiraLinha(Optional numeroComanda As Long = 0) As Boolean
        Try
            Inicializar()
            Dim TabelaLancamentos As DataTable = New DataTable
            Dim consulta As String = ""
            Dim consultaEvrafen As String = ""
            Dim consultaMesaAgrupamento As String = ""
            Dim agrupamentoMesaRecebimento As String = ""
            Dim numeroPedidoSaida As String = ""

            ' Any module other than these four leaves the empty DataTable created above, so the
            ' row-count check right after this throws.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    TabelaLancamentos = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_ASC)
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    TabelaLancamentos = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_ASC, False, False, True, False, "", True, 0, 0, "")
                Case ModuloSistema.DELIVERY
                    TabelaLancamentos = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_ASC)
            End Select
            ' At least one payment row is required, because the update below writes the sale
            ' totals only to row 0, the first row in ascending id order.
            If TabelaLancamentos.Rows.Count <= 0 Then Throw New Exception("Não foi possível carregar as formas de pagamento!")
            If Not configuracao.ObterConfiguracao Then Throw New Exception("Não foi possível carregar as configurações do sistema!")
            If Not Abertura.VerificaCaixaAberto(numeroComanda) Then Throw New Exception("Caixa não esta aberto!")
            Dim emissor As TipoEmissorSistema
            Dim DadosCupomFiscal As cls_dados_cupom_fiscal
            Dim TabelaVendas As DataTable
            DadosCupomFiscal = New cls_dados_cupom_fiscal
            ' The coupon data object keeps the empty instance created above for NFCE, SANCATALINA,
            ' BEMATECH or an unmatched model. With no matching model, emissor stays at the enum's
            ' default.
            Select Case configuracao.Caixa.EmissorAtivo
                Case Sintegra.ModelosEmissoresECFPAF.SWEDA
                    DadosCupomFiscal = fiscal.Ecf.DadosCupomFiscal
                    emissor = TipoEmissorSistema.ECF
                Case Sintegra.ModelosEmissoresECFPAF.SAT
                    emissor = TipoEmissorSistema.SAT
                    DadosCupomFiscal = ObtemDadosCupomSat()
                Case Sintegra.ModelosEmissoresECFPAF.NFCE
                    emissor = TipoEmissorSistema.NFCE
                Case Sintegra.ModelosEmissoresECFPAF.SANCATALINA
                    emissor = TipoEmissorSistema.SAT_EXTERNO
                Case Sintegra.ModelosEmissoresECFPAF.CFE_BRAZTECH
                    emissor = TipoEmissorSistema.CFE_BRAZTECH
                    DadosCupomFiscal = ObtemDadosCupomSat()
                Case Sintegra.ModelosEmissoresECFPAF.BEMATECH
                    emissor = TipoEmissorSistema.BEMATECH
            End Select
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.DELIVERY
                    ' For DELIVERY this runs before the first payment row is stamped.
                    DeliveryZeraDadosValoresPagamentoGravaValoresVendaPrimeiraLinha(False, "", numeroComanda)
            End Select
            If numeroComanda > 0 Then licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroComanda
            ' Only this first payment row receives subtotal, discount, surcharge, total and
            ' service values. pendura_credito becomes 1 or 0 from Pendura.CreditoPenduta, and
            ' baixa stays 0 here; the later update over all matched rows sets it to 1.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set emissor='" & fiscal.ObtemNomeEmissorTexto(emissor) & "',emissor_cupom_serie='" & DadosCupomFiscal.NumeroSerieCupom & "',emissor_cupom='" & DadosCupomFiscal.NumeroCupom & "',emissor_serie_equipamento='" & DadosCupomFiscal.NumeroSerieEquipamento & "',subtotal_venda='" & utilitarios.FormataMoedaMysql(LancamentoDados.SubTotal) & "',desconto_venda='" & utilitarios.FormataMoedaMysql(LancamentoDados.Desconto) & "',acrescimo_venda='" & utilitarios.FormataMoedaMysql(LancamentoDados.Acrescimo) & "',total_venda='" & utilitarios.FormataMoedaMysql(LancamentoDados.Total) & "',servico_bruto='" & utilitarios.FormataMoedaMysql(LancamentoDados.ServicoEsperado) & "',servico_liquido='" & utilitarios.FormataMoedaMysql(LancamentoDados.ServicoLiquido) & "',servico_diferenca='" & utilitarios.FormataMoedaMysql(LancamentoDados.ServicoDiferenca) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(LancamentoDados.TotalComServico) & "',baixa=0,numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',numero_fechamento='" & Abertura.NumeroFechamento & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',emissor_chave='" & DadosCupomFiscal.NumeroChaveCupom & "',emissor_chave_canc='" & DadosCupomFiscal.NumeroChaveCancelamento & "',pendura_credito=" & IIf(Pendura.CreditoPenduta, "1", "0") & " where id='" & TabelaLancamentos.Rows(0).Item("id") & "'")

            ' The shared customer is blanked first, so name, phone or address left from an earlier
            ' load cannot reach the gw_vendas update.
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Cliente.CodigoCliente = LancamentoDados.CodigoCliente
            cadastro.Cliente.Nome = ""
            cadastro.Cliente.Sobrenome = ""
            cadastro.Cliente.NomeCompleto = ""
            cadastro.Cliente.Telefone = New List(Of cls_cliente_telefone)
            cadastro.Cliente.Endereco = New List(Of cls_cliente_endereco)
            ' For MESA/CARTAO with no customer chosen, the customer already recorded on the
            ' comanda is used and written back into LancamentoDados.
            If LancamentoDados.CodigoCliente <= 0 Then
                Select Case LancamentoDados.Modulo
                    Case ModuloSistema.MESA, ModuloSistema.CARTAO
                        LancamentoDados.CodigoCliente = MesaObterCodigoClienteJaLancado(numeroComanda)
                        cadastro.Cliente.CodigoCliente = LancamentoDados.CodigoCliente
                End Select
            End If
            If LancamentoDados.CodigoCliente > 0 Then
                ' When loading fails, a blank inactive phone and address are added so both lists
                ' still hold one entry.
                If cadastro.Cliente.CarregaVariavelCliente Then
                Else
                    cadastro.Cliente.Telefone.Add(New cls_cliente_telefone With {.Ddd = "", .Telefone = "", .Ramal = "", .Ativo = False})
                    cadastro.Cliente.Endereco.Add(New cls_cliente_endereco With {.Ativo = False, .Bairro = "", .Cep = ""})
                End If
            Else
                cadastro.Cliente.Telefone.Add(New cls_cliente_telefone With {.Ddd = "", .Telefone = "", .Ramal = "", .Ativo = False})
                cadastro.Cliente.Endereco.Add(New cls_cliente_endereco With {.Ativo = False, .Bairro = "", .Cep = ""})
            End If
            ' This guarantees one phone and one address entry even when loading succeeded but
            ' returned none.
            If cadastro.Cliente.Telefone.Count = 0 Then cadastro.Cliente.Telefone.Add(New cls_cliente_telefone With {.Ddd = "", .Telefone = "", .Ramal = "", .Ativo = False})
            If cadastro.Cliente.Endereco.Count = 0 Then cadastro.Cliente.Endereco.Add(New cls_cliente_endereco With {.Ativo = False, .Bairro = "", .Cep = ""})
            ' consulta is the WHERE text for gw_caixa_detalha and consultaEvrafen is the one for
            ' gw_vendas. numeroPedidoSaida is stored in mesa_agrupamento_numero_pedido on both
            ' tables.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.DELIVERY
                    consulta = "excluido=0 And baixa=0 And fechado=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='" & LancamentoDados.ObtemModuloTexto() & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'"
                    ' For DELIVERY, the gw_vendas filter matches module, order number and customer
                    ' code, but not store or the fechado flag.
                    consultaEvrafen = "excluido=0 And baixa=0 and modulo='" & LancamentoDados.ObtemModuloTexto() & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'"
                    numeroPedidoSaida = LancamentoDados.NumeroPedido
                Case ModuloSistema.BALCAO
                    consulta = "excluido=0 And baixa=0 And fechado=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and modulo='" & LancamentoDados.ObtemModuloTexto() & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'"
                    ' For BALCAO, the gw_vendas filter has no order number, so it matches every
                    ' unpaid BALCAO row on this caixa number.
                    consultaEvrafen = "excluido=0 And baixa=0 And numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and modulo='" & LancamentoDados.ObtemModuloTexto() & "'"
                    numeroPedidoSaida = LancamentoDados.NumeroPedido
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    ' The grouped order list is saved in mesa_agrupamento on both tables.
                    consultaMesaAgrupamento = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", numeroComanda)
                    numeroPedidoSaida = utilitarios.MesaMontaSqlMesaCartao(4, licenca.Cliente(0).DadosFiscais.IdLoja, LancamentoDados.MesaCartao, False, True, False, "")
                    consulta = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.CAIXA_DETALHA_BAIXA_NUMERO_PEDIDO_LISTAGEM, False, True, False, "", numeroComanda)
                    TabelaVendas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where " & consulta)
                    ' If no caixa row matches, the method throws before any row is marked as paid.
                    If TabelaVendas.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados do recebimento!")
                    ' With portaria enabled, the gw_caixa_detalha filter is reused for gw_vendas;
                    ' otherwise the VENDAS_BAIXA filter is used.
                    If configuracao.Geral.HabilitarCadastroPortaria Then
                        consultaEvrafen = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.CAIXA_DETALHA_BAIXA_NUMERO_PEDIDO_LISTAGEM, False, True, False, "", numeroComanda)
                    Else
                        consultaEvrafen = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_BAIXA, False, True, False, "", numeroComanda)
                    End If
                    TabelaVendas = utilitarios.RealizaConecaoMysqlDataTable("select id,sem_servico,total from gw_vendas where " & consultaEvrafen)
                    If TabelaVendas.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados dos produtos!")
                    ' Only the first row's sem_servico flag is checked. When it is 1, every
                    ' selected row gets servico=0 and total_com_servico set to its own total.
                    If TabelaVendas.Rows(0).Item("sem_servico") = 1 Then
                        For i As Long = 0 To TabelaVendas.Rows.Count - 1
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set servico=0,total_com_servico='" & utilitarios.FormataMoedaMysql(TabelaVendas.Rows(i).Item("total"), 2) & "' where id='" & TabelaVendas.Rows(i).Item("id") & "'")
                        Next
                    End If
            End Select
            ' These customer rows are read before the rows are marked as paid, with True as the
            ' second argument, unlike the False used in EditaDadosClienteVenda.
            Dim dtidClientesVenda As DataTable
            dtidClientesVenda = IdClientesPorPedidoVendas(LancamentoDados.NumeroPedido, True)
            'monta sql
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha Set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',numero_fechamento='" & Abertura.NumeroFechamento & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',baixa=1,emissor='" & fiscal.ObtemNomeEmissorTexto(emissor) & "', periodo='" & Abertura.ObtemPeriodoRetornoTexto() & "',emissor_cupom_serie='" & DadosCupomFiscal.NumeroSerieCupom & "',emissor_cupom='" & DadosCupomFiscal.NumeroCupom & "',emissor_serie_equipamento='" & DadosCupomFiscal.NumeroSerieEquipamento & "',mesa_agrupamento='" & consultaMesaAgrupamento & "',mesa_agrupamento_numero_pedido='" & numeroPedidoSaida & "' where " & consulta)
            ' By this point, the caixa rows matched by consulta have been set to baixa=1 with
            ' caixa, fechamento, datetime, period, emitter and grouping data. For CARTAO with
            ' portaria enabled, gw_vendas rows are closed without touching their customer fields.
            ' Otherwise, the customer fields are overwritten from the active phone and address of
            ' cadastro.Cliente.
            If configuracao.Geral.HabilitarCadastroPortaria And LancamentoDados.Modulo = ModuloSistema.CARTAO Then
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set baixa=1,pedido_finalizado=1,numero_abertura_caixa='" & Abertura.NumeroFechamento & "',datahora_base_abertura='" & utilitarios.FormataDataHoraMysql(Abertura.DataHoraAbertura) & "',data_base_abertura='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',mesa_agrupamento='" & consultaMesaAgrupamento & "',mesa_agrupamento_numero_pedido='" & numeroPedidoSaida & "',periodo='" & Abertura.Periodo.ToString & "' where " & consultaEvrafen)
            Else
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set baixa=1,pedido_finalizado=1,numero_abertura_caixa='" & Abertura.NumeroFechamento & "',datahora_base_abertura='" & utilitarios.FormataDataHoraMysql(Abertura.DataHoraAbertura) & "',data_base_abertura='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',codigo_cliente='" & LancamentoDados.CodigoCliente & "',nome_cliente='" & cadastro.Cliente.Nome & "',sobrenome_cliente='" & cadastro.Cliente.Sobrenome & "',nome_completo_cliente='" & cadastro.Cliente.NomeCompleto & "',endereco='" & cadastro.Cliente.EnderecoAtivoEndereco & "',endereco_numero='" & cadastro.Cliente.EnderecoAtivoNumero & "',bairro='" & cadastro.Cliente.EnderecoAtivoBairro & "',cidade='" & cadastro.Cliente.EnderecoAtivoCidade & "',ddd='" & cadastro.Cliente.DddAtivo & "',telefone='" & cadastro.Cliente.TelefoneAtivo & "',cpf_cnpj='" & LancamentoDados.CpfCnpj & "',mesa_agrupamento='" & consultaMesaAgrupamento & "',mesa_agrupamento_numero_pedido='" & numeroPedidoSaida & "',periodo='" & Abertura.Periodo.ToString & "' where " & consultaEvrafen)
            End If


            ' This loads each row's positive customer code into cadastro.Cliente in turn. The
            ' shared customer object ends up holding the last one loaded.
            If Not IsNothing(dtidClientesVenda) Then
                If dtidClientesVenda.Rows.Count > 0 Then
                    For i = 0 To dtidClientesVenda.Rows.Count - 1
                        If CInt(dtidClientesVenda.Rows(i).Item("codigo_cliente")) > 0 Then
                            cadastro.Cliente.CodigoCliente = dtidClientesVenda.Rows(i).Item("codigo_cliente")
                            If cadastro.Cliente.CarregaVariavelCliente Then
                            End If
                        End If
                    Next
                End If
            End If
            Return True
        Catch ex As Exception
            ' As in the method above, only the message reaches the caller.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
