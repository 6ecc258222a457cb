' Records a delivery order taken from an app integration into the local MySQL database: payment
' forms and cash receipts, product launches through the sales layer, and per-item rows in the
' older delivery table. All routines share the class state `listaPedidos` (the parsed order),
' `vendas`, `cadastros`, `licenca` and `utilitarios`. They read the loaded customer in
' `cadastros.Cliente` and the order number in `vendas.LancamentoDados`, so those must be filled
' before any of them runs. Every table row here is written the same way: insert a bare row keyed
' by store and order, select its id back, then update the remaining columns by that id. Any
' failure is re-raised as a plain Exception with the original message.
Imports System.Net.Http
Imports Newtonsoft.Json
Imports CytaRio
Imports TorvaBex
Imports GwCadastro
Imports GwFiscal
Imports MireVel
Imports System.Drawing.Printing

Partial Public Class FuncoesPedidosIFOOD
#Region "ROTINAS"
#Region "ROTINAS DE LANÇAMENTO DOS ITENS DO PEDIDO"

    ''' <summary>
    ''' Posts one cash receipt per recognised payment and then writes the order's payment summary
    ''' and people-count rows. Returns True or throws; it never returns False.
    ''' </summary>
    Private Function GravaFormaRecebimento(ByVal correlationId As String) As Boolean
        Try
            Dim dt As New DataTable

            ' Takes nine characters from position 11 of the current date-time converted to text,
            ' so the result depends on the culture's date format. `horaFinal` and `dif_hora` reuse
            ' this same value.
            Dim horaInicial As String = Mid(Now, 11, 9)
            Dim horaFinal As String = horaInicial
            Dim troco As Decimal = 0

            Dim pagamentoAntecipado As Boolean = False
            Dim transacao As String = ""
            Dim valorPago As Decimal = 0
            Dim statusPagamento As String = ""

            ' An empty payment list is rejected here. This also guards the later reads of
            ' `payments(0)`.
            If (listaPedidos.payments.Count <= 0) Then
                Throw New Exception("Não existe nenhuma forma de pagamento lançada!")
            End If

            ' If the register is closed, or if checking it throws, the movement base date becomes
            ' now. An open register keeps its own base date, which later fills `data_base`.
            Try
                If (Not vendas.Abertura.VerificaCaixaAberto) Then
                    vendas.Abertura.DataBaseMovimento = Now
                End If
            Catch ex As Exception
                vendas.Abertura.DataBaseMovimento = Now
            End Try

            ' A payment whose code matches no registered receipt form, or whose value is zero or
            ' less, is skipped without error. It still counts toward the prepaid and change checks
            ' below only if it passes both tests.
            For i As Integer = 0 To listaPedidos.payments.Count - 1
                cadastros.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastros.FormasRecebimento.IntegracaoCodigo = listaPedidos.payments(i).code
                ' Looks the form up by store and integration code. On success it fills
                ' `IdFormaRecebimento`, which is used below.
                If cadastros.FormasRecebimento.CarregaVariaveisFormaRecebimento(2) Then
                    If listaPedidos.payments(i).value > 0 Then
                        ' When the customer asked for change, the receipt is booked at the amount
                        ' handed over rather than the order value. For example, value 50 with
                        ' changeFor 100 books 100.
                        If (listaPedidos.payments(i).changeFor > 0) Then
                            vendas.Recebimento.Valor = listaPedidos.payments(i).changeFor
                        Else
                            vendas.Recebimento.Valor = listaPedidos.payments(i).value
                        End If
                        vendas.Recebimento.IdCadastro = cadastros.FormasRecebimento.IdFormaRecebimento
                        vendas.Recebimento.CodigoCliente = cadastros.Cliente.CodigoCliente
                        vendas.LancamentoDados.Modulo = ModuloSistema.DELIVERY
                        vendas.LancamentoDados.MesaCartao = 0
                        ' Launches made by the monitor use the fixed attendant and operator code
                        ' 9999 with a fixed name in place of a logged-in user.
                        vendas.LancamentoDados.CodigoAtendente = 9999
                        vendas.LancamentoDados.NomeAtendente = "MONITOR DE PEDIDO GW"
                        vendas.Abertura.CodigoOperadorAbertura = 9999
                        vendas.Abertura.NomeCompletoOperadorAbertura = "MONITOR DE PEDIDO GW"
                        If configuracao.Geral.AppBaixaAutomatica Then

                        End If
                        ' Each qualifying payment is posted immediately inside the loop. A later
                        ' failure in this method does not undo receipts already posted.
                        vendas.GravaRecebimentoCaixa(False)

                        ' `prepaid` is compared with the text "true", so only that exact lowercase
                        ' string marks a payment as prepaid. With several prepaid payments, the
                        ' last one's value wins.
                        If listaPedidos.payments(i).prepaid = "true" Then
                            ' Forma de pagamento antecipado
                            pagamentoAntecipado = True
                            valorPago = listaPedidos.payments(i).value
                        End If

                        ' The transaction id is kept only for a prepaid payment that carries one.
                        ' It is stored as the authorization code below.
                        If listaPedidos.payments(i).prepaid = "true" And listaPedidos.payments(i).transaction <> "" Then
                            ' transação de pagamento
                            transacao = listaPedidos.payments(i).transaction
                            valorPago = listaPedidos.payments(i).value
                        End If

                    End If
                End If
            Next


            'salva o valor do troco caso exista na forma de pagamento
            If (listaPedidos.payments(0).changeFor > 0) Then
                ' Only the first payment's changeFor is considered, and it is saved whole, not as
                ' a difference. With totalPrice 80, changeFor 100 stores troco 100, while
                ' changeFor 80 stores 0.
                If (listaPedidos.payments(0).changeFor > listaPedidos.totalPrice) Then
                    troco = listaPedidos.payments(0).changeFor
                End If
            End If


            'verifica infos de pagamento
            If pagamentoAntecipado Then
                statusPagamento = "PAGAMENTO JA REALIZADO"
            Else
                statusPagamento = "PAGAMENTO PENDENTE"
            End If


            ' Defaults the integration name so the `app_web` column is never empty.
            If listaPedidos.empresaIntegracao = "" Then listaPedidos.empresaIntegracao = "IFOOD"

            ' Creates the payment row with just store and order number; its id is read back next.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_pagamento_delivery_local (idloja," &
                                                     "numero_pedido) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & vendas.LancamentoDados.NumeroPedido & "')", CytaRio.TipoConexaoBancoDados.Mysql_Local)


            ' No ordering is applied, so the first id the server returns is the row that gets
            ' updated.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_pagamento_delivery_local where idloja='" &
                                                          licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & vendas.LancamentoDados.NumeroPedido &
                                                          "'", CytaRio.TipoConexaoBancoDados.Mysql_Local)

            If (dt.Rows.Count <= 0) Then
                Throw New Exception("Não foi possível selecionar os dados da forma de pagamento!")
            End If

            ' Text values go through EscapaTextoSql and money through FormataMoedaMysql. The
            ' Boolean is concatenated unquoted as True/False, which MySQL reads as 1/0. The
            ' customer's first phone and first address must exist. CDate throws if
            ' `deliveryDateTime` cannot be parsed as a date.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_pagamento_delivery_local set " &
                                                    "cartao_pagamento_online=" & pagamentoAntecipado &
                                                    ",cartao_nome='" & EscapaTextoSql(listaPedidos.customer.name) &
                                                    "',cartao_datahora='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                    "',cartao_valor='" & utilitarios.FormataMoedaMysql(valorPago, 2, True) &
                                                    "',cartao_AuthorizationCode='" & EscapaTextoSql(transacao) &
                                                    "', previsao_entrega='" & utilitarios.FormataDataHoraMysql(CDate(listaPedidos.deliveryDateTime)) &
                                                    "',codigo_operador='" & vendas.Abertura.CodigoOperadorAbertura &
                                                    "',nome_operador='" & EscapaTextoSql(vendas.Abertura.NomeCompletoOperadorAbertura) &
                                                    "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa &
                                                    "',tempo_entrega='0',total_pedido='" & utilitarios.FormataMoedaMysql(listaPedidos.totalPrice, 2, True) & "',total_desconto='" &
                                                    utilitarios.FormataMoedaMysql(0, 2, True) & "',total_geral='" &
                                                    utilitarios.FormataMoedaMysql(listaPedidos.totalPrice, 2, True) &
                                                    "',taxa_entrega='" & utilitarios.FormataMoedaMysql(listaPedidos.deliveryFee, 2, True) &
                                                    "',numero_pedido_temp='" & vendas.LancamentoDados.NumeroPedido &
                                                    "',hora_inicial='" & horaInicial & "',hora_final='" & horaFinal &
                                                    "',dif_hora='" & horaInicial & "',data_recepcao='" &
                                                    utilitarios.ObterDataHoraPadraoMysql() & "',data_operacao='" &
                                                    utilitarios.ObterDataHoraPadraoMysql() &
                                                    "',data_delivery='" &
                                                    utilitarios.ObterDataHoraPadraoMysql() & "',codigo_cliente='" &
                                                    cadastros.Cliente.CodigoCliente & "',idlojaentrega='" &
                                                    licenca.Cliente(0).DadosFiscais.IdLoja &
                                                    "',numero_pedido_alterado='" &
                                                    vendas.LancamentoDados.NumeroPedido &
                                                    "',ddd='" & EscapaTextoSql(cadastros.Cliente.Telefone(0).Ddd) & "',telefone='" &
                                                    EscapaTextoSql(cadastros.Cliente.Telefone(0).Telefone) &
                                                    "',pedido_web=1,nome_cliente='" & EscapaTextoSql(cadastros.Cliente.NomeCompleto) &
                                                    "',numero_controle='" & vendas.LancamentoDados.NumeroControleDelivery &
                                                    "',endereco='" & EscapaTextoSql(cadastros.Cliente.Endereco(0).Endereco) & " " &
                                                    EscapaTextoSql(cadastros.Cliente.Endereco(0).Numero) & "',bairro='" &
                                                    EscapaTextoSql(cadastros.Cliente.Endereco(0).Bairro) & "',cidade='" &
                                                    EscapaTextoSql(cadastros.Cliente.Endereco(0).Cidade) & "',app_web='" & EscapaTextoSql(listaPedidos.empresaIntegracao) &
                                                    "',numero_portal_web='" & EscapaTextoSql(listaPedidos.localizer.id) &
                                                    "',troco='" & utilitarios.FormataMoedaMysql(troco, 2, True) & "',data_base='" & utilitarios.FormataDataMysql(vendas.Abertura.DataBaseMovimento) & "' " &
                                                    "where id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Mysql_Local)

            ' Same insert, select and update pattern for the people-count row, recording one
            ' person under operator 9999.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_numeropessoas (idloja,numero_pedido) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & vendas.LancamentoDados.NumeroPedido & "')", CytaRio.TipoConexaoBancoDados.Mysql_Local)
            dt.Clear()
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_numeropessoas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "'", CytaRio.TipoConexaoBancoDados.Mysql_Local)
            ' Unlike the payment row, a missing people-count row is silently skipped rather than
            ' raising an error.
            If dt.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("update gw_numeropessoas set " &
                                                         "data_base='" & utilitarios.FormataDataMysql(vendas.Abertura.DataBaseMovimento) & "'" &
                                                         ",numero_fechamento='" & vendas.Abertura.NumeroFechamento &
                                                         "',modulo='" & vendas.LancamentoDados.Modulo.ToString() &
                                                         "',periodo='" & vendas.Abertura.Periodo.ToString() &
                                                         "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa &
                                                         "',codigo_operador='9999',nome_operador='GW MONITOR',qtd=1 where id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Mysql_Local)

            End If

            Return True
        Catch ex As Exception
            ' Re-raising with only the message drops the original exception type and stack trace
            ' from what callers see.
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Launches each order item as a product sale through `vendas.GravaProdutoVenda`, in list
    ''' order. Returns True or throws.
    ''' </summary>
    Private Function GravaProdutoVersaoNova(ByVal correlationId As String) As Boolean
        Try
            Dim x As Integer
            For x = 0 To listaPedidos.items.Count - 1

                ' `externalCode` must convert to a number, otherwise CDbl throws. The lookup must
                ' succeed because the product flags read below come from the record it loads.
                cadastros.Produtos.DadosGerais.CodigoProduto = CDbl(listaPedidos.items(x).externalCode)
                If Not cadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Mysql_Local, True, True, False, False, "", False) Then
                    Throw New Exception("Produto: " & listaPedidos.items(x).name & " Código: " & listaPedidos.items(x).externalCode & " Não cadastrado!")
                End If

                vendas.LancamentoDados.CodigoProduto = CDbl(listaPedidos.items(x).externalCode)

                vendas.LancamentoDados.Quantidade = CDbl(listaPedidos.items(x).quantity)
                vendas.LancamentoDados.Modulo = ModuloSistema.DELIVERY
                vendas.LancamentoDados.CodigoAtendente = 9999
                vendas.LancamentoDados.NomeAtendente = "MONITOR DE PEDIDOS GW"
                vendas.LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
                vendas.LancamentoDados.SetorLancamentoPedido = SetorLancamento.IFOOD
                vendas.LancamentoDados.ObservacaoPedido = listaPedidos.items(x).observations

                ' The product type is chosen by priority: a product flagged both Pizza and Combo
                ' is launched as Pizza, and one with no flag as INTEIRO.
                If cadastros.Produtos.DadosGerais.Pizza Then
                    vendas.LancamentoDados.TipoProduto = TipoProdutoVenda.Pizza
                ElseIf cadastros.Produtos.DadosGerais.Combo Then
                    vendas.LancamentoDados.TipoProduto = TipoProdutoVenda.Combo
                ElseIf cadastros.Produtos.DadosGerais.Hamburguer Then
                    vendas.LancamentoDados.TipoProduto = TipoProdutoVenda.HAMBURGUER
                Else
                    vendas.LancamentoDados.TipoProduto = TipoProdutoVenda.INTEIRO
                End If

                vendas.LancamentoDados.TituloEspecial = ""
                vendas.LancamentoDados.CodigoCliente = cadastros.Cliente.CodigoCliente

                ' When the sale layer reports failure, the correlation id is handed to
                ' ExcluiPedidoLancado before raising. A product missing from the catalogue raises
                ' without that call.
                If Not vendas.GravaProdutoVenda(SetorLancamento.IFOOD, False, False) Then
                    ExcluiPedidoLancado(correlationId)
                    Throw New Exception("Erro ao realizar a gravação do pedido!")
                End If

            Next
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Returns the number of pizza flavours found in the sub-items, or 0 if none. Only the first
    ''' three characters of each sub-item name are examined, and the first match ends the search.
    ''' </summary>
    Private Function VerificaSeEPizza(item As cls_ItensPedido) As Integer
        Try
            Dim dadosPizza As String = ""
            Dim idpizza As String()
            Dim tamanhoPizza As Integer = 0

            If item.subItems.Count > 0 Then
                For x As Integer = 0 To item.subItems.Count - 1
                    ' For example, "1/2 Calabresa" gives "1/2", which splits into "1" and "2" and
                    ' returns 2. "1/10 …" is cut to "1/1" and returns 1.
                    dadosPizza = Mid(item.subItems(x).name, 1, 3)
                    ' "11/…" contains "1/" but splits into "11" and an empty part. The empty part
                    ' is not numeric, so that sub-item is skipped.
                    If InStr(dadosPizza, "1/") > 0 Then
                        idpizza = Split(dadosPizza, "/")
                        If idpizza.Length > 1 Then
                            If IsNumeric(idpizza(1)) Then
                                tamanhoPizza = CInt(idpizza(1))
                                Exit For
                            End If
                        End If
                    End If
                Next
            End If

            Return tamanhoPizza
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one item of the order as a finished row in the older delivery item table. It computes
    ''' the totals on the passed `lancamento` object itself, so the caller sees the updated
    ''' SubTotal, Total and CpfCnpj.
    ''' </summary>
    Private Function GravaItemVersaoAntiga(ByVal correlationId As String, ByVal lancamento As TorvaBex.cls_dados_lancamento) As Boolean
        Try
            Dim dt As New DataTable
            Dim mesa As Integer = 0

            ' The store id is set before the lookup. The lookup loads the description, unit, print
            ' location, group and account plans that are copied into the row.
            cadastros.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastros.Produtos.DadosGerais.CodigoProduto = lancamento.CodigoProduto
            If Not cadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Mysql_Local, True, True, False, False, "", False) Then
                Throw New Exception("Código: " & lancamento.CodigoProduto & " Não cadastrado!")
            End If

            ' For example, quantity 2 × price 12.50 gives 25.00. With 1.00 added and 3.00
            ' discounted, the total is 23.00.
            lancamento.SubTotal = lancamento.Quantidade * CDbl(lancamento.PrecoVenda)
            lancamento.Total = (lancamento.SubTotal + lancamento.Acrescimo) - lancamento.Desconto

            ' An invalid CPF/CNPJ is blanked instead of failing the item, so the row is still
            ' written.
            If lancamento.CpfCnpj <> "" Then
                If utilitarios.ValidacaoCPFCNPJ(lancamento.CpfCnpj) = False Then
                    lancamento.CpfCnpj = ""
                End If
            End If

            ' A non-zero `NumeroIdObrigatorio` sets the `pizza` column to 1; otherwise it stays 0.
            If lancamento.NumeroIdObrigatorio > 0 Then
                mesa = 1
            End If

            If listaPedidos.empresaIntegracao = "" Then listaPedidos.empresaIntegracao = "IFOOD"

            ' Rows are keyed by store, app order id and integration name. The same app order can
            ' therefore have several rows, one per item.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_pedidodelivery_local (idloja," &
                                                     "numero_pedido_app,app_web) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & EscapaTextoSql(lancamento.IdPedidoIdentificacao) & "','" & EscapaTextoSql(listaPedidos.empresaIntegracao) & "')", CytaRio.TipoConexaoBancoDados.Mysql_Local, "", "evrafen")


            ' Ordering by id descending and taking one row selects the row just inserted, even
            ' when earlier items of the same order exist.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_pedidodelivery_local where idloja='" &
                                                          licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido_app='" & EscapaTextoSql(lancamento.IdPedidoIdentificacao) & "' and app_web='" & EscapaTextoSql(listaPedidos.empresaIntegracao) &
                                                          "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.Mysql_Local, "", "evrafen")

            ' Without the new row's id the update below cannot target it, so the item fails here.
            If (dt.Rows.Count <= 0) Then
                Throw New Exception("Não foi possível obter os dados do registro na gravação!")
            End If


            ' Quantity is stored with 4 decimals and money with 2. The observation is stripped of
            ' accents and limited to 499 characters. The address comes from the order's delivery
            ' address, not the customer record. Several launch fields are written to pizza
            ' columns: NumeroIdMontagem to `pizza_master`, NumeroIdObrigatorio to
            ' `id_pizza_master`, NumeroMesa to `pizza_pedaco`, and MesaCartao to
            ' `id_pizza_adicional`.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_pedidodelivery_local set idlojapedido='" &
                                                     licenca.Cliente(0).DadosFiscais.IdLoja & "',numero_pedido='" &
                                                     lancamento.NumeroPedido & "',numero_pedido_temp='" &
                                                     lancamento.NumeroPedido & "',codigo_cliente='" &
                                                     cadastros.Cliente.CodigoCliente & "',codigo_produto='" &
                                                     lancamento.CodigoProduto & "',descricao='" &
                                                     EscapaTextoSql(cadastros.Produtos.DadosGerais.DescricaoProduto) & "',qtd='" &
                                                     utilitarios.FormataMoedaMysql(lancamento.Quantidade, 4, True) &
                                                     "',total_produto='" & utilitarios.FormataMoedaMysql(lancamento.Total,
                                                                                                         2, True) &
                                                     "',obs_produto='" &
                                                     EscapaTextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(
                                                         lancamento.ObservacaoPedido, 499)) &
                                                     "',datahora_pedido='" &
                                                     utilitarios.ObterDataHoraPadraoMysql() &
                                                     "',data_pedido='" &
                                                     utilitarios.ObterDataAtualPadraoMysql() &
                                                     "',codigo_operador='" & lancamento.CodigoAtendente &
                                                     "',nome_operador='" & EscapaTextoSql(lancamento.NomeAtendente) & "',numero_caixa='" &
                                                     licenca.Cliente(0).DadosFiscais.NumeroCaixa &
                                                     "',datahora_operacao='" &
                                                     utilitarios.ObterDataHoraPadraoMysql &
                                                     "',ddd='" & EscapaTextoSql(cadastros.Cliente.DddPesquisa) & "',telefone='" &
                                                     EscapaTextoSql(cadastros.Cliente.TelefonePesquisa) & "',unitario='" &
                                                     utilitarios.FormataMoedaMysql(CDbl(lancamento.PrecoVenda), 2,
                                                                                   True) &
                                                     "',und_venda='" & cadastros.Produtos.DadosGerais.UnidadeVenda &
                                                     "',local_impressao='" & cadastros.Produtos.DadosGerais.LocalImpressao &
                                                     "',grupo='" & cadastros.Produtos.DadosGerais.Grupo &
                                                     "',subgrupo='" & cadastros.Produtos.DadosGerais.SubGrupo &
                                                     "',qtd_pessoas='1',pedido_web=1,desconto='" &
                                                     utilitarios.FormataMoedaMysql(lancamento.Desconto, 2, True) &
                                                     "',acrescimo='" &
                                                     utilitarios.FormataMoedaMysql(lancamento.Acrescimo, 2, True) &
                                                     "',plano1='" & cadastros.Produtos.DadosGerais.PlanoContaVenda1 &
                                                     "',plano2='" & cadastros.Produtos.DadosGerais.PlanoContaVenda2 &
                                                     "',plano3='" & cadastros.Produtos.DadosGerais.PlanoContaVenda3 &
                                                     "',plano4='" & cadastros.Produtos.DadosGerais.PlanoContaVenda4 &
                                                     "',numero_controle='" & lancamento.NumeroControleDelivery &
                                                     "',finalizado=1,subtotal='" & utilitarios.FormataMoedaMysql(lancamento.SubTotal, 2, True) &
                                                     "',nome_cliente='" & EscapaTextoSql(cadastros.Cliente.NomeCompleto) & "',cpf_cnpj='" & EscapaTextoSql(lancamento.CpfCnpj) & "',taxa_entrega='0',setor_venda='" & EscapaTextoSql(listaPedidos.empresaIntegracao) &
                                                     "',app_web='" & EscapaTextoSql(listaPedidos.empresaIntegracao) &
                                                     "',cartao_pagamento_online='0',cep='" & EscapaTextoSql(listaPedidos.deliveryAddress.postalCode) &
                                                     "',endereco='" & EscapaTextoSql(listaPedidos.deliveryAddress.streetName) &
                                                     "',numero_end='" & EscapaTextoSql(listaPedidos.deliveryAddress.streetNumber) &
                                                     "',complemento_endereco='" & EscapaTextoSql(listaPedidos.deliveryAddress.complement) &
                                                     "',bairro='" & EscapaTextoSql(listaPedidos.deliveryAddress.neighborhood) &
                                                     "',cidade='" & EscapaTextoSql(listaPedidos.deliveryAddress.city) & "',estado='" &
                                                     EscapaTextoSql(listaPedidos.deliveryAddress.state) & "',modulo='DELIVERY',numero_portal='" & EscapaTextoSql(listaPedidos.shortReference) & "',id_adicional_inteiro_master='" & lancamento.NumeroIdPrincipal & "',id_adicional_inteiro_filho='" & lancamento.NumeroIdAdicional & "',pizza='" & mesa & "',pizza_master='" & lancamento.NumeroIdMontagem & "',id_pizza_master='" & lancamento.NumeroIdObrigatorio & "',pizza_pedaco='" & lancamento.NumeroMesa & "',id_pizza_adicional='" & lancamento.MesaCartao & "',cpf_cnpj='" & EscapaTextoSql(lancamento.CpfCnpj) & "' " &
                                                     "where id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Mysql_Local, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region
#End Region

    ''' <summary>
    ''' Makes text fit inside a single-quoted MySQL literal. Backslashes are doubled because MySQL
    ''' treats them as escapes, and single quotes are doubled. For example, O'Brien\ becomes
    ''' O''Brien\\.
    ''' </summary>
    Private Function EscapaTextoSql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

End Class
