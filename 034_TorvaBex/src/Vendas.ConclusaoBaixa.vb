' Closes out the payment of an order for the Vendas class, working on the shared LancamentoDados
' (the sale), Recebimento (the amounts received), licenca (store data) and cadastro (customer,
' operator and payment-form lookups) objects. ConcluiBaixa is the entry point: it loads store
' data, sends counter orders to the KDS, then calls AjustaValoresCaixa and EditarPeriodoPagamento
' in that order. AjustaValoresCaixa rewrites the cash entries so that the payments recorded match
' the bill including service, and for delivery it also calls EditaDadosEntregador. The other
' public methods spread the service charge over the sold items, record deferred-payment and
' courtesy entries, and find an order number from a list.
Imports CytaRio
Imports GwLicenca.Gw
Imports GwCadastro
Imports Ionic.Zip
Imports GwEstoque
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GwEnum
Imports GwTef.Tef
Imports GwFiscal
Imports GwValetDLL
Imports GwTef
Imports GwKdsDll

Partial Public Class Vendas


    ''' <summary>
    ''' Ajusta os centavos do total de serviço zerado, pois, a soma 
    ''' desses valores na listagem de produtos dobra a quantidade resultando na baixa da conta
    ''' </summary>
    Public Function MesaAjustaServicoBaixa(Optional numeroTerminalPos As Integer = 0) As Boolean
        ' Returns True whether or not anything was changed, because the redistribution only runs
        ' when the rounded amount received is below the rounded total with service.
        Try
            Inicializar()
            Dim dtRecebimento As New DataTable
            Dim totalServico As Decimal = 0
            Dim restante As Decimal = 0
            Dim contAchaPorcentagem As Decimal = 0
            Dim diferencaServico As Decimal = 0
            Dim totalComServico As Decimal = 0
            Dim servico As Decimal = 0
            Dim totalServicoImportado As Long = 0
            Dim valorTotal As Long = 0
            ' This payment load is replaced by the sale listing on the next statement, so only the
            ' listing rows (with "total" and "id") drive the loop below.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    dtRecebimento = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
                Case ModuloSistema.DELIVERY, ModuloSistema.BALCAO
                    dtRecebimento = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
            End Select
            dtRecebimento = CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, False, True, True, True, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", True,
                OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, numeroTerminalPos, True, True)
            ' Both sides are rounded to two decimals through FormataMoedaBrasil before comparing,
            ' so sub-cent differences do not trigger the adjustment.
            If CDec(utilitarios.FormataMoedaBrasil(Recebimento.TotalRecebimento, True, 2)) < CDec(utilitarios.FormataMoedaBrasil(LancamentoDados.TotalComServico, True, 2)) Then
                ' restante is what was received beyond the total without service, which is the
                ' service amount actually paid and must be shared among the items.
                restante = utilitarios.FormataMoedaBrasil(Recebimento.TotalRecebimento - LancamentoDados.Total, True, 2)
                If restante = 0 Then
                    totalServico = 0
                ElseIf restante > 0 Then
                    ' The rate returned by AchaPorcentagem (9 decimals) is then applied to each
                    ' item total by CalculaPorcentagem, so the per-item charges add up close to
                    ' restante.
                    totalServico = utilitarios.AchaPorcentagem(LancamentoDados.Total, restante, 9)
                    If totalServico < 0 Then
                        Throw New Exception("Valor da porcentagem negativa para o novo calculo do serviço!")
                    End If
                ElseIf restante < 0 Then
                    ' With no surplus, or a negative one, the rate is zero. Each item then gets 0,
                    ' and at the last row 0 > restante makes the correction go negative, so it is
                    ' clamped back to 0, leaving total_com_servico equal to total.
                    totalServico = 0
                End If
                'calcula o serviço
                For i = 0 To dtRecebimento.Rows.Count - 1
                    ' Rows with a zero or negative total get no service. If the last row is one of
                    ' them, the rounding correction below never runs.
                    If CDec(dtRecebimento.Rows(i)("total")) > 0 Then
                        servico = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(CDbl(dtRecebimento.Rows(i)("total")), CDbl(totalServico)), True, 2)
                        ' Running sum of the rounded per-item charges, used at the last row to
                        ' absorb the rounding residue so the charges add up exactly to restante.
                        contAchaPorcentagem += servico
                        If servico >= 0 Then
                            ' The last row carries the residue. Example: restante 10.00 and
                            ' rounded charges summing to 10.01 gives a difference of 0.01, so the
                            ' last charge drops by 0.01. A sum of 9.98 raises it by 0.02.
                            If i + 1 = dtRecebimento.Rows.Count Then
                              If contAchaPorcentagem > restante Then
                                    contAchaPorcentagem -= restante
                                    servico -= contAchaPorcentagem
                                    If servico < 0 Then
                                        servico = 0
                                    End If
                                ElseIf contAchaPorcentagem < restante Then
                                    contAchaPorcentagem = restante - contAchaPorcentagem
                                    servico += contAchaPorcentagem
                                End If
                            End If
                            totalComServico = CDec(dtRecebimento.Rows(i)("total")) + servico
                            ' Each item row is updated individually by its id with the two-decimal
                            ' MySQL format of the charge and of total plus charge.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set servico='" & utilitarios.FormataMoedaMysql(servico, 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(totalComServico, 2, True) & "' where id='" & dtRecebimento.Rows(i)("id") & "'", TipoConexaoBancoDados.EVRAFEN_PRINCIPAL, "", "evrafen")
                        End If
                    End If
                Next
            End If
            Return True
        Catch ex As Exception
            ' Any failure is rethrown as a new Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Requires a positive LancamentoDados.NumeroPedido. Loads store data only when none is held
    ''' yet.
    ''' </summary>
    Public Function EditarPeriodoPagamento() As Boolean
        Try
            If licenca.Cliente.Count <= 0 Then
                If Not licenca.ObterDadosLicenca() Then
                    Throw New Exception("Dados da empresa não foram encontrados!")
                End If
            End If
            If LancamentoDados.NumeroPedido <= 0 Then
                Throw New Exception("Numero pedido não informado!(Editar periodo)")
            End If
            ' Only non-deleted rows already marked baixa=1 for this store and order receive the
            ' current period from Abertura.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caixa_detalha set periodo='" & Abertura.ObtemPeriodoRetornoTexto() & "' WHERE excluido=0 AND baixa=1 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.EVRAFEN_PRINCIPAL, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' numeroComanda, when positive, overwrites the store's NumeroCaixa in the shared license data,
    ''' so later writes in this call and afterwards use it.
    ''' </summary>
    Public Function ConcluiBaixa(Optional numeroComanda As Long = 0) As Boolean
        Try
            Inicializar()
            If licenca.Cliente.Count = 0 Then
                If Not licenca.ObterDadosLicenca() Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If
            If numeroComanda > 0 Then
                licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroComanda
            End If
            ' Table and card orders and delivery orders need no extra step here. Only counter
            ' (BALCAO) orders are sent to the KDS before the cash adjustment.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.CARTAO, ModuloSistema.MESA

                Case ModuloSistema.DELIVERY

                Case ModuloSistema.BALCAO
                    GravarKds(CLng(LancamentoDados.NumeroPedido))
            End Select
            ' The period update runs after the cash adjustment, so it applies to the caixa rows as
            ' they stand once the cash entries have been rewritten.
            If Not AjustaValoresCaixa(numeroComanda) Then
                Throw New Exception("Não foi possível ajustar os valores da baixa da conta!")
            End If
            EditarPeriodoPagamento()
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Unlike the other methods, this one always reloads store data. numPedAgrupamento is passed on
    ''' only for table and card orders.
    ''' </summary>
    Public Function GravaPenduraCortesia(ByVal opcao As TipoOperacaoPendura, Optional numPedAgrupamento As String = "") As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            Else
                Dim dtLancados As New DataTable
                Select Case LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO
                        ' The fourth flag is True here, unlike the loads used for the cash
                        ' adjustment, and rows come ordered by description.
                        dtLancados = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.DESCRICAO_PRODUTO_ASC, False, True, False, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
                    Case ModuloSistema.CARTAO, ModuloSistema.MESA
                        dtLancados = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.DESCRICAO_PRODUTO_ASC, False, True, False, False, numPedAgrupamento, True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
                    Case ModuloSistema.DELIVERY
                        dtLancados = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.DESCRICAO_PRODUTO_ASC, False, True, False, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
                End Select
                ' Rows whose tipo is neither PENDURA nor CORTESIA are skipped. A missing customer
                ' throws and stops the loop, but entries already recorded for earlier rows stay
                ' written.
                For i = 0 To dtLancados.Rows.Count - 1
                    Select Case dtLancados.Rows(i)("tipo")
                        Case "PENDURA"
                            ' The shared cadastro.Cliente is reloaded for each row by its
                            ' codigo_cliente, so it ends up holding the last customer processed.
                            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            cadastro.Cliente.CodigoCliente = dtLancados.Rows(i)("codigo_cliente")
                            If Not cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then
                                Throw New Exception("Não foi possível selecionar os dados do cliente com o código: " & dtLancados.Rows(i)("codigo_cliente"))
                            End If
                            Pendura.CodigoCliente = cadastro.Cliente.CodigoCliente
                            Pendura.Valor = dtLancados.Rows(i)("valor")
                            Pendura.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            ' Each entry receives the whole payment table plus the opening and
                            ' sale objects, not just its own row. Only Pendura receives the
                            ' operation option.
                            Pendura.DadosPagamento = dtLancados
                            Pendura.AberturaCaixa = Abertura
                            Pendura.LancamentoVenda = LancamentoDados
                            Pendura.OpcaoPendura = opcao
                            Pendura.GravaPendura()
                        Case "CORTESIA"
                            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            cadastro.Cliente.CodigoCliente = dtLancados.Rows(i)("codigo_cliente")
                            If Not cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then
                                Throw New Exception("Não foi possível selecionar os dados do cliente com o código: " & dtLancados.Rows(i)("codigo_cliente"))
                            End If
                            Cortesia.CodigoCliente = cadastro.Cliente.CodigoCliente
                            Cortesia.Valor = dtLancados.Rows(i)("valor")
                            Cortesia.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            Cortesia.DadosPagamento = dtLancados
                            Cortesia.AberturaCaixa = Abertura
                            Cortesia.LancamentoVenda = LancamentoDados
                            Cortesia.GravaCortesia()
                    End Select
                Next
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Makes the recorded cash match what was needed to close the bill, using a snapshot of the
    ''' cash taken before any change. vrAux keeps the cash surplus for the delivery troco_diferenca
    ''' write and stays 0 when neither cash-rewrite branch runs.
    ''' </summary>
    Private Function AjustaValoresCaixa(Optional numeroComanda As Long = 0) As Boolean
        Try
            Inicializar()
            Dim dtFormasPagamento As New DataTable
            Dim repique As Double = 0
            Dim descEspecie As String = ""
            Dim valorDinheiro As Double = 0
            Dim valorAlterado As Double = 0
            Dim vrAux As Double = 0
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    dtFormasPagamento = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    ' Table and card orders pass True in the fifth flag for this first load. The
                    ' reloads after each rewrite pass False for every module.
                    dtFormasPagamento = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
                Case ModuloSistema.DELIVERY
                    dtFormasPagamento = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
            End Select
            ' With no payment recorded the whole close-out is refused.
            If dtFormasPagamento.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível obter os dados Do pagamento, operação cancelada!")
            End If
            ' The returned listing is not kept. The branches below read only Recebimento and
            ' LancamentoDados totals.
            CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False,
                OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, False, True)
            If Recebimento.CodigoCliente = 0 And cadastro.Cliente.CodigoCliente > 0 Then
                Recebimento.CodigoCliente = cadastro.Cliente.CodigoCliente
            End If
            valorDinheiro = Recebimento.Dinheiro
            ' Branches are tested in order and only the first match runs. A zero bill with no
            ' non-cash payment is replaced by a single DINHEIRO entry of value 0.
            If Recebimento.TotalSemDinheiro = 0 And LancamentoDados.TotalComServico = 0 Then
                'adiciona zero no dinheiro
                Recebimento.TotalRecebimento = 0
                ExcluiDinheiroFormaPagamento()
                Recebimento.IdCadastro = 0
                Recebimento.Descricao = "DINHEIRO"
                Recebimento.Tipo = "ESPECIE"
                Recebimento.Valor = 0
                GravaRecebimentoCaixa(True)
                dtFormasPagamento = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
            ElseIf Recebimento.TotalSemDinheiro >= LancamentoDados.TotalComServico Then
                ExcluiDinheiroFormaPagamento()
                dtFormasPagamento = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
            ElseIf Recebimento.Dinheiro > LancamentoDados.TotalComServico Then
                descEspecie = LocalizaDescricaoEspecie(dtFormasPagamento)
                If descEspecie = "" Then
                    Throw New Exception("Não foi possível selecionar os dados da espécie!")
                End If
                cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.FormasRecebimento.Tipo = "ESPECIE"
                cadastro.FormasRecebimento.Descricao = descEspecie
                If Not cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) Then
                    Throw New Exception("Não foi possível selecionar os dados da forma de pagamento ESPÉCIE!")
                End If
                ' Removing the minus sign gives the absolute difference. Example: bill 80, card
                ' 30, cash 100 gives 50 written as cash, and vrAux = 100 − 50 = 50 sent to
                ' EditaValorBrutoBaixaConta.
                repique = CDbl(Replace(utilitarios.FormataMoedaBrasil(Recebimento.TotalSemDinheiro - LancamentoDados.TotalComServico, True, 2), "-", ""))
                valorAlterado = repique
                ExcluiDinheiroFormaPagamento()
                Recebimento.Valor = valorAlterado
                Recebimento.IdCadastro = cadastro.FormasRecebimento.IdFormaRecebimento
                GravaRecebimentoCaixa(False)
                'ajuste no dinheiro
                vrAux = valorDinheiro - valorAlterado
                EditaValorBrutoBaixaConta(valorDinheiro, descEspecie, "ESPECIE", LancamentoDados.NumeroPedido, vrAux)
                dtFormasPagamento = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
            ElseIf Recebimento.TotalRecebimento > LancamentoDados.TotalComServico Then
                If Recebimento.Dinheiro > 0 Then
                    descEspecie = LocalizaDescricaoEspecie(dtFormasPagamento)
                    If descEspecie = "" Then
                        Throw New Exception("Não foi possível selecionar os dados da espécie!")
                    End If
                    cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    cadastro.FormasRecebimento.Tipo = "ESPECIE"
                    cadastro.FormasRecebimento.Descricao = descEspecie
                    If Not cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) Then
                        Throw New Exception("Não foi possível selecionar os dados da forma de pagamento ESPÉCIE!")
                    End If
                    ' Cash needed is the bill minus non-cash. Example: bill 80, card 30, cash 60
                    ' gives a need of 50; cash of 60 is not below 50, so 50 is written and vrAux =
                    ' 60 − 50 = 10.
                    repique = CDbl(utilitarios.FormataMoedaBrasil(LancamentoDados.TotalComServico - Recebimento.TotalSemDinheiro, True, 2))
                    If Recebimento.Dinheiro < repique Then
                        Recebimento.Valor = CDbl(utilitarios.FormataMoedaBrasil(repique - Recebimento.Dinheiro, True, 2))
                    Else
                        Recebimento.Valor = repique
                    End If
                    ExcluiDinheiroFormaPagamento()
                    Recebimento.IdCadastro = cadastro.FormasRecebimento.IdFormaRecebimento
                    GravaRecebimentoCaixa(False)
                    'ajuste no dinheiro
                    vrAux = valorDinheiro - repique
                    EditaValorBrutoBaixaConta(valorDinheiro, descEspecie, "ESPECIE", LancamentoDados.NumeroPedido, vrAux)
                    dtFormasPagamento = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, "", True, 0, Enuns.AgrupamentoRecebimento.NENHUM, "")
                End If
            End If
            ' Repique is cleared before the first caixa row is edited and is set only at the end.
            Recebimento.Repique = 0
            EditaCamposCaixaDetlhaPrimeiraLinha(numeroComanda)

            ' Delivery failures here are only logged through GravaErroGeral, so the close-out
            ' continues even if courier data or the difference cannot be written.
            If LancamentoDados.Modulo = ModuloSistema.DELIVERY Then
                Try
                    EditaDadosEntregador()
                    ' The difference goes to the first row of the latest payment load (ordered by
                    ' id descending), and is 0 when no cash rewrite happened.
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caixa_detalha SET troco_diferenca='" & utilitarios.FormataMoedaMysql(vrAux, 2, True) & "' WHERE id=" & dtFormasPagamento.Rows(0)("id"), TipoConexaoBancoDados.EVRAFEN_PRINCIPAL, "", "evrafen")
                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, ModuloSistema.DELIVERY, False)
                End Try
            End If
            ' Leaves the amount received over the bill in Recebimento.Repique for callers.
            ' Example: 90 received on a bill of 80 gives 10.
            If Recebimento.TotalRecebimento > LancamentoDados.TotalComServico Then
                Recebimento.Repique = utilitarios.FormataMoedaBrasil(Recebimento.TotalRecebimento - LancamentoDados.TotalComServico, True, 2)
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Requires a positive order number and customer code and a courier that exists as an operator.
    ''' Both default times start as the server time read at entry.
    ''' </summary>
    Public Function EditaDadosEntregador() As Boolean
        Try
            Inicializar()
            Dim dtVenda As New DataTable
            Dim dataSaida, dataChegada As DateTime
            Dim tempoEntrega As String = ""
            utilitarios.ObterDataHoraServidor(False)
            dataSaida = utilitarios.DataHoraServidor
            dataChegada = utilitarios.DataHoraServidor
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            If LancamentoDados.NumeroPedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If
            If Not LancamentoDados.CodigoCliente > 0 Then
                Throw New Exception("Código do cliente não foi informado!")
            End If
            ' Only the first matching sale row is read, but the updates below change every
            ' non-deleted row of that store, order and customer.
            dtVenda = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' limit 0,1", TipoConexaoBancoDados.EVRAFEN_PRINCIPAL, "", "evrafen")
            If dtVenda.Rows.Count > 0 Then
                cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Operadores.CodigoOperador = LancamentoDados.CodigoEntregador
                If Not cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) Then
                    Throw New Exception("Entregador não informado!")
                End If
                ' Backslashes and single quotes are doubled so the courier name fits inside the
                ' quoted SQL literal.
                Dim nomeEntregador As String = Replace(Replace(cadastro.Operadores.NomeCompleto, "\", "\\"), "'", "''")
                ' Before dispatch the departure time is set from ObterDataHoraPadraoMysql. After
                ' dispatch the stored departure is kept and reused for the elapsed time.
                If CInt(dtVenda.Rows(0)("delivery_expedido")) = 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set delivery_codigo_entregador='" & LancamentoDados.CodigoEntregador & "',delivery_nome_entregador='" & nomeEntregador & "',delivery_data_saida='" & utilitarios.ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'", TipoConexaoBancoDados.EVRAFEN_PRINCIPAL, "", "evrafen")
                Else
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set delivery_codigo_entregador='" & LancamentoDados.CodigoEntregador & "',delivery_nome_entregador='" & nomeEntregador & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'", TipoConexaoBancoDados.EVRAFEN_PRINCIPAL, "", "evrafen")
                    dataSaida = CDate(dtVenda.Rows(0)("delivery_data_saida"))
                End If
                dataChegada = CDate(dtVenda.Rows(0)("delivery_data_chegada"))
                ' A stored arrival that is not later than the fixed cutoff in the code is replaced
                ' by the server time read at the start of the method.
                If Not CDate(dtVenda.Rows(0)("delivery_data_chegada")) > CDate("2011-01-01 01:01:01") Then
                    dataChegada = utilitarios.DataHoraServidor
                End If
                ' The delivery time is the hours-and-minutes difference between departure and
                ' arrival, saved with the arrival.
                tempoEntrega = utilitarios.CalculaDiferencaDatas(OpcaoRetornoCalculoDataEnum.HORAS_MINUTOS, dataSaida, True, dataChegada)
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set delivery_data_chegada='" & utilitarios.FormataDataHoraMysql(dataChegada) & "',delivery_tempo_entrega='" & tempoEntrega & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'", TipoConexaoBancoDados.EVRAFEN_PRINCIPAL, "", "evrafen")
            Else
                Throw New Exception("Pedido não encontrado!")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Takes a comma-separated list of order numbers and checks them in order. The first one found
    ''' in gw_caixa_detalha sets LancamentoDados.NumeroPedido and MesaCartao and returns True; if
    ''' none is found it returns False and leaves them unchanged.
    ''' </summary>
    Public Function GetNumeroPedidoCaixaDetalha(numeroPedido As String) As Boolean
        Try
            Inicializar()
            Dim dtPedidos As New DataTable
            Dim arrayAux() As String
            ' Entries are not trimmed, so a space after a comma stays part of the number searched.
            arrayAux = Split(numeroPedido, ",")
            For i = 0 To arrayAux.Count - 1
                Dim numeroPedidoAux As String = Replace(Replace(arrayAux(i), "\", "\\"), "'", "''")
                ' Reads licenca.Cliente(0) without loading it here, so store data must already be
                ' present.
                dtPedidos = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido,mesa from gw_caixa_detalha where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedidoAux & "'", TipoConexaoBancoDados.EVRAFEN_PRINCIPAL, "", "evrafen")
                If dtPedidos.Rows.Count > 0 Then
                    LancamentoDados.NumeroPedido = dtPedidos.Rows(0)("numero_pedido")
                    LancamentoDados.MesaCartao = dtPedidos.Rows(0)("mesa")
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            ' The caught exception object itself is rethrown, with its original type and message.
            Throw ex
        End Try
    End Function
End Class
