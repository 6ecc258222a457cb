' Cancels already-paid orders and runs the related cashier-side queries against the MySQL tables
' gw_caixa_detalha and gw_vendas. CancelaCupom takes a comma-separated list of order numbers and
' works through it in a fixed order: it reads the paid total, marks the payment rows cancelled,
' returns stock, marks the sale items excluded, and removes linked hangs, guest counts, tips,
' courtesies and kitchen entries. It then prints a cancellation slip and logs the event in the
' virtual manager. Every method calls Inicializar first and relies on the shared licenca, Abertura
' and utilitarios objects. Most methods call licenca.ObterDadosLicenca before reading
' licenca.Cliente(0).
Imports DevExpress.Utils.Extensions
Imports GwCadastro
Imports GwCadastro.CadastroGlobal
Imports GwCadastro.CadastroPagamentos
Imports GwCadastro.Clientes
Imports GwCadastro.Produtos
Imports GwCadastro.Usuarios
Imports MireVel
Imports MireVel.LicencaPermissao
Imports GwEnum
Imports GwEnum.Enuns
Imports GwEnum.Model
Imports GwEstoque
Imports GwEstoque.Produtos
Imports GwFiscal
Imports GwFiscal.Emissor
Imports GwFiscal.Sat
Imports GwFiscal.SatConveniador
Imports GwKdsDll
Imports GwKdsDll.GwGerenteKds
Imports GwKdsDll.GwKds
Imports GwKdsDll.GwPrintKds
Imports GwLicenca
Imports GwLicenca.Gw
Imports GwTef
Imports GwTef.Gw
Imports GwUtil
Imports CytaRio
Imports CytaRio.MensagemComColagem
Imports GwValetDLL.DowloadsLib
Imports Newtonsoft.Json

Partial Public Class Vendas

#Region "novos vendas 13 jan 2020"

    ''' <summary>
    ''' Returns True once the payment and sale rows have been updated. Only failures up to the
    ''' payment-row update stop the method. Failures in stock, hang, guest, tip, courtesy, printing,
    ''' manager-log and kitchen steps are swallowed, so the cancellation still counts as done.
    ''' </summary>
    Public Function CancelaCupom(numeroPedidoAgrupados As String, motivoCancelamento As String, Optional numeroCaixaPos As Long = 0, Optional listagemProduto As List(Of gw_vendasModel) = Nothing) As Boolean
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            ' Only values above 9999 replace the loaded cash register number. For example, 10001
            ' is written into the licence data, while 5 or the default 0 leaves the loaded number
            ' unchanged. The replaced value then appears in the gw_vendas update and on the slip.
            If numeroCaixaPos > 9999 Then licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroCaixaPos
            ' An empty list is rejected here. Every Split below therefore works on a non-empty
            ' string.
            If numeroPedidoAgrupados = "" Then Throw New Exception("Numero do pedido não foi informado!")

            Dim dados As New DataTable
            Dim contador As Integer = 0
            Dim sqlWhere = ""
            Dim traco As Integer = 48
            Dim sqlWhereTmp = ""
            Dim SqlWhereSelectPedido = ""
            Dim moduloRecebimento As ModuloSistema

            Dim dadosUltimoCupom As cls_dados_cupom_fiscal = New cls_dados_cupom_fiscal

            ' Only the ECF and SAT emitters copy their last-coupon data. For the other emitter
            ' models the fresh cls_dados_cupom_fiscal instance is left as created, and its
            ' NumeroCupom and NumeroSerieCupom go into the cancellation columns as they are.
            Select Case configuracao.Caixa.EmissorAtivo
                Case ModeloEmissor.ecf
                    dadosUltimoCupom = fiscal.Ecf.DadosCupomFiscal
                Case ModeloEmissor.epcBematech
                Case ModeloEmissor.epcDaruma640
                Case ModeloEmissor.epcDaruma700MT
                Case ModeloEmissor.sat
                    dadosUltimoCupom = fiscal.Sat.DadosCupomFiscal
                Case ModeloEmissor.nfce
            End Select

            'formatando o motivo para não aceitar acentos
            motivoCancelamento = utilitarios.TrataTextoSemAcentuacaoComLimitador(motivoCancelamento, 199)

            ' The pieces are not trimmed, so "12, 13" yields "12" and " 13", and the space becomes
            ' part of the compared order number.
            Dim Numeros() As String = Split(numeroPedidoAgrupados, ",")
            If Numeros.Length <= 0 Then Throw New Exception("Não foi possível selecionar o numero do pedido!")

            ' Builds one OR chain, one clause per order. For "12,13" it gives "idloja='L' and
            ' excluido=0 and baixa=1 and numero_pedido='12' or (idloja='L' and ...
            ' numero_pedido='13')". Because AND binds tighter than OR, the unparenthesised first
            ' clause still groups correctly.
            For iii = 0 To Numeros.Length - 1
                If sqlWhereTmp = "" Then
                    sqlWhereTmp = "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0 and baixa=1 and numero_pedido='" & EscapaTextoSql(Numeros(iii)) & "'"
                Else
                    sqlWhereTmp = sqlWhereTmp & " or (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0 and baixa=1 and numero_pedido='" & EscapaTextoSql(Numeros(iii)) & "')"
                End If
            Next

            'se conter mais do que um pedido,obtendo o primeiro
            'ou apenas um pedido
            dados = utilitarios.RealizaConecaoMysqlDataTable("select id,sum(valor) as valor,modulo from gw_caixa_detalha where " & sqlWhereTmp & " limit 0,1", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ' The query has an aggregate and no GROUP BY, so it returns a single row. Its
            ' sum(valor) covers every matching row of every listed order, not just the first one.
            If dados.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar o numero do pedido,operação cancelada!")
            ' When no payment row matches, the aggregate row still exists but valor is NULL. This
            ' check is what stops the cancellation in that case.
            If IsDBNull(dados.Rows(0).Item("valor")) Then Throw New Exception("Não foi possível o valor do pagamento,operação cancelada!")

            'excluindo os dados do pagamento e baixando o estoque
            Numeros = Split(numeroPedidoAgrupados, ",")
            sqlWhereTmp = ""
            If Numeros.Length <= 0 Then Throw New Exception("Não foi possível selecionar o numero do pedido!")

            For iii = 0 To Numeros.Length - 1
                If sqlWhereTmp = "" Then
                    sqlWhereTmp = "excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(Numeros(iii)) & "' and baixa=1"
                Else
                    sqlWhereTmp = sqlWhereTmp & " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(Numeros(iii)) & "' and baixa=1)"
                End If
            Next

            ' Sets excluido=1 on the matched payment rows. This must run after the total is read
            ' at the query above, because that query filters on excluido=0 and would no longer
            ' find these rows. The reason is trimmed to 199 characters without accents before it
            ' is escaped.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha Set excluido=1,emissor_cancelado=1,emissor_cancelado_cupom='" & dadosUltimoCupom.NumeroCupom & "',emissor_cancelado_serie='" & dadosUltimoCupom.NumeroSerieCupom & "',emissor_cancelado_motivo='" & EscapaTextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(motivoCancelamento, 199)) & "',emissor_cancelado_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',emissor_cancelado_codigo_operador='" & Abertura.CodigoOperadorAbertura & "',emissor_cancelado_nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "' where " & sqlWhereTmp, TipoConexaoBancoDados.MYSQL, "", "evrafen")

            SqlWhereSelectPedido = ""
            Numeros = Split(numeroPedidoAgrupados, ",")
            If Numeros.Length <= 0 Then Throw New Exception("Não foi possível selecionar o numero do pedido!")
            ' One pass both builds the gw_vendas filter and returns stock for each order.
            For iii = 0 To Numeros.Length - 1
                If SqlWhereSelectPedido = "" Then
                    SqlWhereSelectPedido = "excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(Numeros(iii)) & "'"
                Else
                    SqlWhereSelectPedido = SqlWhereSelectPedido & " or (excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(Numeros(iii)) & "')"
                End If

                'descontando do estoque
                If True = True Then
                    Try
                        FechamentoCaixa.Aberttura = Abertura
                        FechamentoCaixa.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        ' The order number is passed as split, with OperadorEstoqueEnum.MENOS and
                        ' OperacaoEstoqueEnum.VENDA.
                        FechamentoCaixa.BaixaEstoque(Numeros(iii), OperadorEstoqueEnum.MENOS, OperacaoEstoqueEnum.VENDA, VersaoSistemaEnum.NOVO)
                    Catch ex As Exception

                    End Try
                End If
            Next

            'controle de usuario gerente/usuario atual
            If Abertura.CodigoGerente <= 0 Then
                Abertura.CodigoGerente = Abertura.CodigoOperadorAbertura
                Abertura.NomeCompletoGerente = Abertura.NomeCompletoOperadorAbertura
            End If

            ' Marks the sale items excluded and sets baixa=0 and pedido_finalizado=0. It records
            ' operator, manager, cash register, time and reason, and sets the terminal field to
            ' "CAIXA(n)". It uses the filter from the loop above, which matches only rows that are
            ' still excluido=0 and baixa=1.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set excluido=1,codigo_operador_exclusao='" & Abertura.CodigoOperadorAbertura & "',nome_operador_exclusao='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "',baixa=0,pedido_finalizado=0,numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_exclusao='" & EscapaTextoSql(motivoCancelamento) & "',codigo_gerente_exclusao='" & Abertura.CodigoGerente & "',nome_gerente_exclusao='" & EscapaTextoSql(Abertura.NomeCompletoGerente) & "',numero_terminal_exclusao='CAIXA(" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ")' where " & SqlWhereSelectPedido, TipoConexaoBancoDados.MYSQL, "", "evrafen")

            'excluindo as penduras
            Try
                ' Each clean-up step has its own Try, so a failure in one does not stop the later
                ' ones.
                Pendura.CancelaPendura(numeroPedidoAgrupados, motivoCancelamento, Abertura)

            Catch ex As Exception

            End Try

            'Excluindo as quantidades de pessoas do pedido
            Try
                ExcluiNumeroPessoas(numeroPedidoAgrupados)

            Catch ex As Exception

            End Try

            'Excluindo o repique
            Try
                ExcluiRepique(numeroPedidoAgrupados, False, 0)

            Catch ex As Exception

            End Try

            'Excluindo a tabela de cortesia
            Try
                Cortesia.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                Cortesia.ExcluiCortesia(numeroPedidoAgrupados, Abertura)

            Catch ex As Exception

            End Try

            'imprimindo a exclusão
            Impressao.Conteudo.Clear()
            Impressao.Conteudo.Add(New cls_impressao("<e>CUPOM CANCELADO</e>"))
            Impressao.Conteudo.Add(New cls_impressao("Data Operação:  " & DateTime.Now))

            'numero do pedido
            sqlWhere = ""
            Numeros = Split(numeroPedidoAgrupados, ",")
            If Numeros.Length <= 0 Then Throw New Exception("Não foi possível selecionar o numero do pedido!")

            ' Joins the pieces back with commas, so "12,13" prints as "Nº Pedido: 12,13".
            For Each i In Numeros
                If sqlWhere = "" Then
                    sqlWhere = i
                Else
                    sqlWhere = sqlWhere & "," & i
                End If
            Next

            Impressao.Conteudo.Add(New cls_impressao("Nº Pedido: " & sqlWhere))
            Impressao.Conteudo.Add(New cls_impressao("Operador: " & Abertura.NomeCompletoOperadorAbertura))
            Impressao.Conteudo.Add(New cls_impressao("Gerente: " & Abertura.NomeCompletoGerente))
            Impressao.Conteudo.Add(New cls_impressao("Nº Caixa: " & licenca.Cliente(0).DadosFiscais.NumeroCaixa))
            Impressao.Conteudo.Add(New cls_impressao("Motivo: " & motivoCancelamento))
            ' The amount is the total read before the updates, so it is the combined paid value of
            ' every listed order.
            Impressao.Conteudo.Add(New cls_impressao("Valor R$: <e>" & utilitarios.FormataMoedaBrasil(dados.Rows(0).Item("valor"), True, 2) & "</e>"))
            Impressao.Conteudo.Add(New cls_impressao(" "))
            Impressao.Conteudo.Add(New cls_impressao(" "))
            Impressao.Conteudo.Add(New cls_impressao("Assinatura:-----------------------------"))
            Impressao.Conteudo.Add(New cls_impressao(" "))

            ' Closes the slip with a rule built from "=" characters at width traco, which is 48.
            Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "=", traco, PosicaoConteudo.direita)))

            Try
                Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
            Catch ex As Exception

            End Try

            'registrando o cancelamento no gerente virtual
            Try
                ' The module is read from the single aggregate row. Any value other than the four
                ' listed leaves moduloRecebimento at the enum's default value.
                Select Case dados.Rows(0).Item("modulo")
                    Case "BALCAO"
                        moduloRecebimento = ModuloSistema.BALCAO
                    Case "MESA"
                        moduloRecebimento = ModuloSistema.MESA
                    Case "CARTAO"
                        moduloRecebimento = ModuloSistema.CARTAO
                    Case "DELIVERY"
                        moduloRecebimento = ModuloSistema.DELIVERY
                End Select

                'registrando
                Numeros = Split(numeroPedidoAgrupados, ",")
                If Numeros.Length <= 0 Then Throw New Exception("Não foi possível selecionar o numero do pedido!")

                ' Writes one virtual-manager record per order. The table number is looked up from
                ' each order, and NumeroControle comes from the current LancamentoDados.
                For j = 0 To Numeros.Length - 1

                    GerenteVirtualGravar(New cls_gerente_virtual With {
                                .CodigoOperador = Abertura.CodigoOperadorAbertura,
                                .DataBase = Abertura.DataBaseMovimento,
                                .Mesa = MesaObterNumeroMesaPeloNumeroPedido(Numeros(j)),
                                .Modulo = moduloRecebimento,
                                .NomeOperador = Abertura.NomeCompletoOperadorAbertura,
                                .NumeroControle = LancamentoDados.NumeroControleDelivery,
                                .NumeroPedido = Numeros(j),
                                .Status = StatusGerenteVirtualEnum.CANCELAMENTO_CUPOM
                                }, False)
                Next

                'excluindo da cozinha o pedido cancelado
                For i = 0 To Numeros.Length - 1
                    ExcluiKds(Numeros(i))
                Next

            Catch ex As Exception

            End Try

            Return True
        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message, and the
            ' original type and stack trace are replaced.
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns one row per order, because monetary columns are summed and rows are grouped by
    ''' numero_pedido, newest id first. cuponsExcluidos switches the filter to cancelled rows.
    ''' numeroCaixa above 0 limits the query to that register. An opcao not matched below returns
    ''' the empty table.
    ''' </summary>
    Public Function CarregaCuponsEmitidosListagem(Optional cuponsExcluidos As Boolean = False, Optional numeroCaixa As Long = 0, Optional opcao As FiltroCupom = FiltroCupom.somenteCupomDaMovimentacao) As DataTable
        Try
            Inicializar()

            Dim dados As New DataTable
            Dim sqlExcluido As String = " and excluido=0 "
            Dim sqlCaixa As String = IIf(numeroCaixa > 0, " and numero_caixa='" & numeroCaixa & "'", "")
            Dim selectCampos As String = "integracao_codigo_pagamento,id, idloja, numero_caixa, codigo_operador, nome_operador, numero_fechamento, sum(valor) As valor, datahora, data_base, descricao, tipo, excluido, numero_pedido, modulo, fechado, codigo_forma, codigo_cliente, telefone, tef, tef_CodigoAutorizacaoTransacao, tef_CodigoRedeAutorizada, tef_DataHoraTransacaoComprovante, tef_DataHoraTransacaoHost, tef_DataHoraTransacaoLocal, tef_Debito, sum(tef_Desconto) As tef_Desconto, tef_DocumentoVinculado, tef_Finalizacao, tef_NomeAdministradora, tef_NSU, tef_Rede, nome_cliente, baixa, plano1, plano2, plano3, plano4, periodo, sum(desconto) As desconto, sum(acrescimo) As acrescimo, sum(valor_bruto) As valor_bruto, nome_empresa, sat_numero_serie, sat_numero_cupom, sum(saldo) As saldo, numero_pedido_base, gravando, numero_cupom_promocao, sum(troco_diferenca) As troco_diferenca, sum(subtotal_venda) As subtotal_venda, sum(desconto_venda) As desconto_venda, sum(acrescimo_venda) As acrescimo_venda,sum(total_venda) As total_venda,sum(servico_bruto) As servico_bruto,sum(servico_liquido) As servico_liquido,sum(servico_diferenca) As servico_diferenca,emissor,emissor_cupom_serie,emissor_cupom,emissor_serie_equipamento,sum(total_com_servico) As total_com_servico,sum(repique_automatico) As repique_automatico,sum(repique_manual) As repique_manual,sum(repique_total) As repique_total,sum(numero_pessoas) As numero_pessoas,cpf,emissor_cancelado,emissor_cancelado_cupom,emissor_cancelado_serie,emissor_cancelado_motivo,emissor_cancelado_datahora,emissor_cancelado_codigo_operador,emissor_cancelado_nome_operador,mesa,mesa_agrupamento,mesa_agrupamento_numero_pedido"

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            ' Temporarily sets the licence's register number to the requested one. The reload
            ' further down restores the loaded data.
            If numeroCaixa > 0 Then licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroCaixa

            If cuponsExcluidos Then sqlExcluido = " and excluido=1 "

            'apenas movimentação atual
            Select Case opcao
                Case FiltroCupom.somenteCupomDaMovimentacao

                    dados = utilitarios.RealizaConecaoMysqlDataTable("Select " & selectCampos & " from gw_caixa_detalha where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & sqlCaixa & " and numero_fechamento='" & Abertura.NumeroFechamento & "'" & sqlExcluido & "and baixa=1 group by numero_pedido order by id desc", TipoConexaoBancoDados.MYSQL, "", "evrafen")

                ' Runs the same query as the current-movement option, filtered by
                ' Abertura.NumeroFechamento.
                Case FiltroCupom.somenteCupomDoDiaAtual

                    dados = utilitarios.RealizaConecaoMysqlDataTable("Select " & selectCampos & " from gw_caixa_detalha where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & sqlCaixa & " and numero_fechamento='" & Abertura.NumeroFechamento & "'" & sqlExcluido & "and baixa=1 group by numero_pedido order by id desc", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' Drops the numero_fechamento filter, so paid orders from every closing are
                ' returned.
                Case FiltroCupom.todasMovimentacao

                    dados = utilitarios.RealizaConecaoMysqlDataTable("Select " & selectCampos & " from gw_caixa_detalha where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & sqlCaixa & sqlExcluido & "and baixa=1 group by numero_pedido order by id desc", TipoConexaoBancoDados.MYSQL, "", "evrafen")

            End Select

            ' Reloads the licence data so that the overridden register number is not left behind
            ' for later calls.
            If numeroCaixa > 0 Then licenca.ObterDadosLicenca()

            Return dados
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    'obtem todos os numeros de caixa das vendas realizadas
    Public Function ObterNumerosCaixaVendasRealizadasPdv() As Long()
        Try
            Inicializar()

            Dim igualado As Integer
            Dim dtt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT numero_caixa FROM gw_caixa_detalha WHERE numero_caixa > 0 and numero_caixa < 9990 and baixa=1 group by numero_caixa", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Dim numeroCaixa() As Long = (From dt In dtt.Select Select CLng(dt("numero_caixa"))).ToArray

            'adicionando o numero do caixa
            igualado = Array.FindIndex(numeroCaixa, Function(c) c = licenca.Cliente(0).DadosFiscais.NumeroCaixa)

            If igualado < 0 Then
                ' Length - 1 + 1 equals Length, so the array grows by exactly one slot, which the
                ' next line fills.
                ReDim Preserve numeroCaixa(numeroCaixa.Length - 1 + 1)
                numeroCaixa(numeroCaixa.Length - 1) = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            End If

            Return numeroCaixa
        Catch ex As Exception
            ' A bare Throw keeps the original exception and stack, unlike the other methods here.
            Throw
        End Try
    End Function

    'carrega os valores em forma de pagamento para receber
    Public Function CarregaValoresCaixa() As Boolean
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not Abertura.VerificaCaixaAberto(0) Then Throw New Exception("Nao foi possível carregar os dados do caixa!")

            CarregaPagamentosLancados(ModuloSistema.BALCAO, OrdenacaoProdutosVendidos.ID_DESC, True, True, True, False, "", True, 0, AgrupamentoRecebimento.NENHUM, " and tipo='ESPECIE'")
            PagamentoRetiradaListagem()
            RepiqueCarregaListagem(FiltroRepique.RepiquePorMovimento, 0)

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    'carrega os produtos que estão na espera
    Public Function CarregaProdutosEspera(numeroPedido As Integer) As DataTable
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=1 and espera=1 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedido & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    'carrega os titulos que não possuem baixa, utilizando group by em numero_pedido
    Public Function CarregaTitulosEspera() As DataTable
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            Return utilitarios.RealizaConecaoMysqlDataTable("select espera_identificacao,espera_datahora,sum(total_com_servico) as total_com_servico,numero_pedido,codigo_operador,nome_operador from gw_vendas where excluido=1 and espera=1 and baixa=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' group by numero_pedido order by espera_datahora asc", TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    'carrega suposto valor se este foi lançado como pendura
    Public Function ObterValorPenduraLancadoPagamento() As Double
        Try
            Inicializar()

            Dim dados As New DataTable

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            If LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                ' For counter sales the sum spans every open, unpaid BALCAO row of the current
                ' client, regardless of order number.
                dados = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as valor from gw_caixa_detalha where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & Recebimento.CodigoCliente & "' and fechado=0 and baixa=0 and modulo='BALCAO'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ElseIf LancamentoDados.Modulo = ModuloSistema.BILHETERIA Then

            ElseIf LancamentoDados.Modulo = ModuloSistema.CARTAO Then

            ElseIf LancamentoDados.Modulo = ModuloSistema.DELIVERY Then
                ' For delivery the sum is limited to the current order of the current client.
                dados = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as valor from gw_caixa_detalha where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & Recebimento.CodigoCliente & "' and fechado=0 and baixa=0 and modulo='DELIVERY' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ElseIf LancamentoDados.Modulo = ModuloSistema.MESA Then

            End If

            If dados.Rows.Count > 0 Then
                ' sum() over no matching rows gives NULL, which is returned as 0.
                If Not IsDBNull(dados.Rows(0).Item("valor")) Then
                    Return dados.Rows(0).Item("valor")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    'obtendo o valor do sem_servico para apresentar(mesa e cartão), e assim verificando o se os itens da mesa/cartao estão sem_servico=1
    Public Function MesaVerificaMesaSemServico() As Boolean
        Try
            Inicializar()

            Dim dados As New DataTable

            'carregando apenas os produto do recebimento
            dados = utilitarios.RealizaConecaoMysqlDataTable("select sem_servico from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_TODOS_PRODUTOS, False, True, False, "", 0), TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dados.Rows.Count > 0 Then
                ' Only the value 1 counts as without service. Any other value, or no rows at all,
                ' returns False.
                If CInt(dados.Rows(0).Item("sem_servico")) = 1 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

#If DUPLICADO Then ' one copy is built: EscapaTextoSql(String) in Vendas.ComandasApp.vb
    ''' <summary>
    ''' Doubles each backslash and each single quote, so "a\b" becomes "a\\b" and "a'b" becomes
    ''' "a''b". Neither replacement adds characters the other one acts on, so the result does not
    ''' depend on their order.
    ''' </summary>
    Private Shared Function EscapaTextoSql(texto As String) As String
        Return Replace(Replace(texto, "\", "\\"), "'", "''")
    End Function
#End If

End Class
