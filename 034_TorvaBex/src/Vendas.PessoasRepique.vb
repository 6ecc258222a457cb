' Records the number of people and the tip ("repique") for the current order in the local MySQL
' database, and adjusts the tip total on the order's payment row. It also reads the issued fiscal
' coupon and pending client rows for an order, and resets or loads the shared client record. Every
' method works from shared state: the licence's first client (store, register, trade names), the
' register opening in Abertura, the current order in LancamentoDados and the received tip in
' Recebimento. Each one builds SQL text by concatenation and runs it through
' utilitarios.RealizaConecaoMysqlDataTable. New rows are written in three steps: insert a skeleton
' row, select the newest matching id, then update that id with the details. The split method
' changes LancamentoDados.Modulo and NumeroPedido for a while, so that the listing and
' GravaRepique act on the given order.
Imports System.Drawing.Printing
Imports System.Reflection.Emit
Imports System.Runtime.ConstrainedExecution
Imports System.Web
Imports DevExpress.Data.ODataLinq.Helpers
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Zip
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports GwEnum
Imports GwEstoque
Imports GwTef
Imports CytaRio
Imports TorvaBex.Criptografia
Imports Ionic.Zip
Imports Newtonsoft.Json.Linq
Imports RestSharp
Imports System.Drawing
Imports MireVel

Partial Public Class Vendas

#Region "try"



#End Region


    ''' <summary>
    ''' Stores the people count in gw_numeropessoas, then moves it onto one sale row and one payment
    ''' row of the order. semComsumo skips the sale and payment part. semMovimento accepts an order
    ''' that has no delivered payment row. Any failure reaches the caller as an exception, never as
    ''' a False return.
    ''' </summary>
    Public Function GravaNumeroPessoas(Optional semMovimento As Boolean = False, Optional semComsumo As Boolean = False) As Boolean
        Try
            Inicializar()
            Dim dtNumeroPessoas As New DataTable
            Dim idNumeroPessoas As Integer = 0

            ' Later lines read licenca.Cliente(0), so the licence data is loaded first when the
            ' client list is empty.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' dtNumeroPessoas was just created and has no rows, so this test sends every call to
            ' the insert branch, which adds a new gw_numeropessoas row.
            If dtNumeroPessoas.Rows.Count > 0 Then
                idNumeroPessoas = dtNumeroPessoas.Rows(0)("id")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_numeropessoas (idloja,numero_pedido, numero_caixa,numero_fechamento) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & LancamentoDados.NumeroPedido & "', '" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "', '" & Abertura.NumeroFechamento & "')", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                ' Takes the highest id that matches the store, order, closing and register, and
                ' treats it as the row just inserted.
                dtNumeroPessoas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_numeropessoas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and numero_fechamento='" & Abertura.NumeroFechamento & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' order by id desc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                If dtNumeroPessoas.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível obter o id na gravação do numero de pessoas!")
                Else
                    idNumeroPessoas = dtNumeroPessoas.Rows(0)("id")
                End If
            End If

            ' Fills the row with the base date, module, period, operator and quantity. The
            ' operator name has its backslashes and single quotes doubled, so a name such as
            ' D'Avila is written as D''Avila inside the SQL literal.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_numeropessoas set data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',modulo='" & Abertura.ObtemModuloTexto() & "',periodo='" & Abertura.ObtemPeriodoRetornoTexto() & "', codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & Replace(Replace(Abertura.NomeCompletoOperadorAbertura, "\", "\\"), "'", "''") & "',qtd='" & LancamentoDados.NumeroPessoas & "' where id='" & idNumeroPessoas & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            If semComsumo = False Then
                ' First sets numero_pessoas to 0 on every delivered, non-deleted sale and payment
                ' row of the order, so that afterwards only one row of each table holds the count.
                ' Balcão and delivery use the same filter. Mesa and cartão take their filter from
                ' MesaMontaSqlMesaCartao.
                Select Case LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO

                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pessoas=0 where excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set numero_pessoas=0 where excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    Case ModuloSistema.CARTAO, ModuloSistema.MESA

                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pessoas=0 where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_BAIXA_MESA_NUMERO_PEDIDO, False, False, False, "", 0L), TipoConexaoBancoDados.LOCAL, "", "evrafen")
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set numero_pessoas=0 where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO, False, False, False, "", 0L), TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    Case ModuloSistema.DELIVERY

                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pessoas=0 where excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set numero_pessoas=0 where excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

                End Select
                ' Picks the delivered sale row with the lowest id as the one that carries the
                ' count.
                Select Case LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO

                        dtNumeroPessoas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' order by id asc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    Case ModuloSistema.CARTAO, ModuloSistema.MESA
                        dtNumeroPessoas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_BAIXA_MESA_NUMERO_PEDIDO, False, False, False, "", 0L) & " order by id asc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    Case ModuloSistema.DELIVERY
                        dtNumeroPessoas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' order by id asc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                End Select

                If dtNumeroPessoas.Rows.Count > 0 Then
                    ' Writes the count to that single sale row. If the order has no such row, an
                    ' exception is thrown instead.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pessoas='" & LancamentoDados.NumeroPessoas & "' where id='" & dtNumeroPessoas.Rows(0)("id") & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Else
                    Throw New Exception("Não foi possível editar o numero de pessoas na venda!")
                End If

                ' Repeats the lookup for the payment rows in gw_caixa_detalha, using the same
                ' lowest-id rule.
                Select Case LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO

                        dtNumeroPessoas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' order by id asc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    Case ModuloSistema.CARTAO, ModuloSistema.MESA
                        Dim teste = "select id from gw_caixa_detalha where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO, False, False, False, "", 0L) & " order by id asc limit 0,1"
                        dtNumeroPessoas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO, False, False, False, "", 0L) & " order by id asc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    Case ModuloSistema.DELIVERY
                        dtNumeroPessoas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' order by id asc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                End Select


                ' A missing payment row is an error only when semMovimento is False. Otherwise the
                ' method still returns True after updating only the sale row.
                If dtNumeroPessoas.Rows.Count > 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set numero_pessoas='" & LancamentoDados.NumeroPessoas & "' where id='" & dtNumeroPessoas.Rows(0)("id") & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Else
                    'se não for para parar o movimento
                    If semMovimento = False Then
                        Throw New Exception("Não foi possível editar o numero de pessoas na venda!")
                    End If

                End If
            End If


            Return True
        Catch ex As Exception
            ' The caller gets a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Splits a tip across the order's attendants, or across the delivery courier for delivery
    ''' orders, and records one automatic tip per share through GravaRepique. The module and order
    ''' number saved here are put back both on success and in the catch block. The rest of the
    ''' program keeps seeing its own order even when this call fails.
    ''' </summary>
    Public Function GravaRepiqueDivididoPorAtendente(valorRepique As Decimal, numeroPedido As Integer) As Boolean
        Dim moduloAntigo = LancamentoDados.Modulo
        Dim pedidoAntigo = LancamentoDados.NumeroPedido
        Try
            Inicializar()
            Dim dtPagamentoAtendente As New DataTable

            Dim valorCadaRepique As Decimal = 0
            Dim sobraRepique As Decimal = 0


            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' A tip of zero or less is rejected before any database access.
            If valorRepique <= 0 Then
                Throw New Exception("Valor do repique inválido!")
            End If

            If numeroPedido <= 0 Then
                Throw New Exception("Numero do pedido inválido!")
            End If

            ' Delivery orders are listed grouped by courier code. Every other module is switched
            ' to BALCAO for the listing and grouped by attendant. Mesa and cartão orders therefore
            ' use the balcão path here.
            If moduloAntigo = ModuloSistema.DELIVERY Then
                LancamentoDados.Modulo = ModuloSistema.DELIVERY
                dtPagamentoAtendente = CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.ID_DESC, True, False, True, False, True, False, opcaoAgrupamentoProdutosVendidos.CODIGO_ENTREGADOR, False, False, True, OpcaoSmsProdutoVendidos.TODOS, numeroPedido, False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", False, False, 0L, True, True)
            Else
                LancamentoDados.Modulo = ModuloSistema.BALCAO
                dtPagamentoAtendente = CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.ID_DESC, True, False, True, False, True, False, opcaoAgrupamentoProdutosVendidos.ATENDENTE_AGRUPAMENTO, False, False, False, OpcaoSmsProdutoVendidos.TODOS, numeroPedido, False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", False, False, 0L, True, True)
            End If
            If moduloAntigo = ModuloSistema.DELIVERY Then
                If dtPagamentoAtendente.Rows.Count > 0 Then
                    dtPagamentoAtendente = dtPagamentoAtendente.Rows(0).Table
                    ' For delivery, the courier's code and name are copied into the attendant
                    ' columns of the first row. The loop below can then read codigo_atendente and
                    ' nome_atendente in every case.
                    dtPagamentoAtendente.Rows(0).Item("codigo_atendente") = dtPagamentoAtendente.Rows(0).Item("delivery_codigo_entregador")
                    dtPagamentoAtendente.Rows(0).Item("nome_atendente") = dtPagamentoAtendente.Rows(0).Item("delivery_nome_entregador")
                End If

            End If

            ' An empty listing stops here, before the division below, so the row count used as
            ' divisor is at least 1.
            If dtPagamentoAtendente.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível obter os dados do atendente para divisão do repique!")
            End If

            ' Each share is the tip divided by the number of rows, formatted to two decimals. The
            ' remainder is the tip minus the shares times the row count. For example, if 10.00
            ' over 3 rows gives 3.33, the remainder is 0.01. If 20.00 over 3 gives 6.67, the
            ' remainder is -0.01.
            valorCadaRepique = utilitarios.FormataMoedaBrasil(valorRepique / dtPagamentoAtendente.Rows.Count, True, 2)
            sobraRepique = utilitarios.FormataMoedaBrasil(valorRepique - (valorCadaRepique * dtPagamentoAtendente.Rows.Count), True, 2)

            LancamentoDados.NumeroPedido = numeroPedido
            For i = 0 To dtPagamentoAtendente.Rows.Count - 1
                ' A negative remainder is taken from the last share. It turns into its absolute
                ' value by removing the minus sign from its text. In the 20.00 example the last
                ' attendant gets 6.66, and the three shares add up to 20.00 again.
                If i = dtPagamentoAtendente.Rows.Count - 1 And sobraRepique < 0 Then
                    sobraRepique = Replace(CStr(sobraRepique), "-", "")
                    valorCadaRepique = valorCadaRepique - sobraRepique
                    sobraRepique = 0
                End If

                ' A share of zero or less is not recorded.
                If valorCadaRepique > 0 Then
                    ' Every share is stored with the CHEQUE option and AUTOMATICO mode, which
                    ' GravaRepique writes as cheque=1 and manual=0.
                    GravaRepique(dtPagamentoAtendente.Rows(i).Item("codigo_atendente"), dtPagamentoAtendente.Rows(i).Item("nome_atendente"), valorCadaRepique, OpcaoRepique.CHEQUE, ModoRepique.AUTOMATICO)
                End If
            Next
            ' A positive remainder becomes an extra tip record for the first row's attendant. In
            ' the 10.00 example that is 0.01, on top of that attendant's 3.33.
            If sobraRepique > 0 Then
                GravaRepique(dtPagamentoAtendente.Rows(0).Item("codigo_atendente"), dtPagamentoAtendente.Rows(0).Item("nome_atendente"), sobraRepique, OpcaoRepique.CHEQUE, ModoRepique.AUTOMATICO)

            End If
            If sobraRepique < 0 Then

            End If

            ' Puts the caller's module and order number back before returning.
            LancamentoDados.Modulo = moduloAntigo
            LancamentoDados.NumeroPedido = pedidoAntigo
            Return True
        Catch ex As Exception
            LancamentoDados.Modulo = moduloAntigo
            LancamentoDados.NumeroPedido = pedidoAntigo
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one tip record to gw_controle_repique for the given attendant, with the current
    ''' register, opening, operator, period and the store's trade and legal names. The licence data
    ''' is loaded again on every call, and a failed load cancels the record.
    ''' </summary>
    Public Function GravaRepique(codigoAtendente As Integer, nomeAtendente As String, valor As Double, formaPagamentoRepique As OpcaoRepique, modoGravacao As ModoRepique) As Boolean
        Try
            Inicializar()

            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            Dim dtControleRepique As New DataTable
            Dim chequeRepique As Integer = 0
            Dim manualRepique As Integer = 0

            ' Maps the payment option to the numeric cheque column: DINHEIRO 0, CHEQUE 1, CREDITO
            ' 2, DEBITO 3. An option with no case here keeps 0.
            Select Case formaPagamentoRepique
                Case OpcaoRepique.CHEQUE
                    chequeRepique = 1
                Case OpcaoRepique.CREDITO
                    chequeRepique = 2
                Case OpcaoRepique.DEBITO
                    chequeRepique = 3
                Case OpcaoRepique.DINHEIRO
                    chequeRepique = 0
            End Select

            ' The manual column is 1 for MANUAL and 0 for AUTOMATICO.
            Select Case modoGravacao
                Case ModoRepique.MANUAL
                    manualRepique = 1
                Case ModoRepique.AUTOMATICO
                    manualRepique = 0
            End Select

            ' Each call inserts a new row and reads its id back as the newest row for this
            ' store, register, opening and order. The order number comes from
            ' LancamentoDados.NumeroPedido, which the split method sets to its numeroPedido
            ' while recording the shares.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,numero_pedido) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & Abertura.NumeroFechamento & "','" & LancamentoDados.NumeroPedido & "')", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            dtControleRepique = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_controle_repique where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_abertura='" & Abertura.NumeroFechamento & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' order by id desc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")

            ' If the inserted row cannot be read back, the method stops before the detail update,
            ' and the skeleton row stays without values.
            If dtControleRepique.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar o registro do repique,operação cancelada!")
            End If

            ' The value is written with two decimals by FormataMoedaMysql. Every text field has
            ' its backslashes and single quotes doubled before it goes into the SQL literal.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_controle_repique set codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & Replace(Replace(Abertura.NomeCompletoOperadorAbertura, "\", "\\"), "'", "''") & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',codigo_atendente='" & codigoAtendente & "',nome_atendente='" & Replace(Replace(nomeAtendente, "\", "\\"), "'", "''") & "',valor='" & utilitarios.FormataMoedaMysql(valor, 2, True) & "',cheque='" & chequeRepique & "',manual='" & manualRepique & "',periodo='" & Abertura.ObtemPeriodoRetornoTexto() & "',fantasia='" & Replace(Replace(licenca.Cliente(0).DadosFiscais.Fantasia, "\", "\\"), "'", "''") & "',razao='" & Replace(Replace(licenca.Cliente(0).DadosFiscais.RazaoSocial, "\", "\\"), "'", "''") & "' where id='" & dtControleRepique.Rows(0)("id") & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds Recebimento.Repique to, or subtracts it from, repique_total on the order's first
    ''' delivered payment row for this register, store and closing. For example, a total of 5.00 and
    ''' a received tip of 2.50 give 7.50 when adding and 2.50 when subtracting. repique_automatico
    ''' and repique_manual are read but left unchanged.
    ''' </summary>
    Public Function EditaRepiqueCaixaDetalha(somarRepique As Boolean) As Boolean
        Try
            Inicializar()
            Dim dtPagamento As New DataTable
            Dim repique As Double = 0

            ' Balcão, delivery, mesa and cartão run the same query. BILHETERIA, and any module
            ' with no case here, leaves the table empty and ends in the exception below.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.DELIVERY, ModuloSistema.BALCAO
                    dtPagamento = utilitarios.RealizaConecaoMysqlDataTable("select id,repique_automatico,repique_manual,repique_total from gw_caixa_detalha where excluido=0 and baixa=1 and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and numero_fechamento='" & Abertura.NumeroFechamento & "' order by id asc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Case ModuloSistema.BILHETERIA
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    dtPagamento = utilitarios.RealizaConecaoMysqlDataTable("select id,repique_automatico,repique_manual,repique_total from gw_caixa_detalha where excluido=0 and baixa=1 and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and numero_fechamento='" & Abertura.NumeroFechamento & "' order by id asc limit 0,1", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            End Select
            If dtPagamento.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar os dados do pagamento para edição do repique,operação cancelada!")
            End If
            If somarRepique = True Then
                repique = utilitarios.FormataMoedaBrasil(CDbl(dtPagamento.Rows(0)("repique_total")) + Recebimento.Repique, True, 2)
            Else
                repique = utilitarios.FormataMoedaBrasil(CDbl(dtPagamento.Rows(0)("repique_total")) - Recebimento.Repique, True, 2)
            End If

            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set repique_total='" & utilitarios.FormataMoedaMysql(repique, 2, True) & "' where id='" & dtPagamento.Rows(0)("id") & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills a coupon object from the order's fiscal record whose status is EMITIDO. If no record
    ''' is found, the object is returned with its default values, not as an error.
    ''' </summary>
    Private Function ObtemDadosCupomSat() As GwFiscal.cls_dados_cupom_fiscal
        Try
            Inicializar()
            Dim dtCupom As New DataTable
            Dim cupom As New GwFiscal.cls_dados_cupom_fiscal


            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    dtCupom = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' AND status='EMITIDO'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    ' Mesa and cartão orders use the filter built by
                    ' utilitarios.MesaMontaSqlMesaCartao from the store and
                    ' LancamentoDados.MesaCartao, not the class's own builder used elsewhere in
                    ' this file.
                    dtCupom = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where status='EMITIDO' AND " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO, licenca.Cliente(0).DadosFiscais.IdLoja, LancamentoDados.MesaCartao, False, True, False, ""), TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Case ModuloSistema.DELIVERY
                    ' Delivery sorts by id descending, so the newest issued record is the one
                    ' read. Balcão has no ORDER BY.
                    dtCupom = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' AND status='EMITIDO' order by id desc", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            End Select


            ' Only the first returned row is copied into the object.
            If dtCupom.Rows.Count > 0 Then
                cupom.DataHoraEmissor = dtCupom.Rows(0).Item("datahora_emissor")
                cupom.NumeroCupom = dtCupom.Rows(0).Item("numero_cupom")
                cupom.NumeroSerieCupom = dtCupom.Rows(0).Item("numero_serie")
                cupom.NumeroSerieEquipamento = dtCupom.Rows(0).Item("numero_equipamento")
                cupom.TotalCupomFiscal = dtCupom.Rows(0).Item("valor")
                ' Every occurrence of "CFe" and "NFe" is removed from the cancellation and access
                ' keys, not only a leading one.
                cupom.NumeroChaveCancelamento = Replace(Replace(dtCupom.Rows(0).Item("cancelamento_chCanc"), "CFe", ""), "NFe", "")
                cupom.NumeroChaveCupom = Replace(Replace(dtCupom.Rows(0).Item("chave_nfe_nfce"), "CFe", ""), "NFe", "")
            End If

            Return cupom
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the id and client code of pending (baixa=0), non-deleted payment rows for an order
    ''' number. The query has no store filter. The parameter has no declared type; it is turned into
    ''' text and escaped before it is placed in the SQL.
    ''' </summary>
    Public Function IdClientesPorPedido(numeroPedidoPendura) As DataTable
        Return utilitarios.RealizaConecaoMysqlDataTable("select id, codigo_cliente from gw_caixa_detalha where excluido=0 and baixa=0 and numero_pedido='" & Replace(Replace(CStr(numeroPedidoPendura), "\", "\\"), "'", "''") & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
    End Function
    ''' <summary>
    ''' Lists pending sale rows with their client and order number. In grouped mode the filter comes
    ''' from the mesa/cartão SQL builder and needs LancamentoDados.MesaCartao above 0. Without it
    ''' the method returns Nothing, so callers must check for Nothing before reading rows.
    ''' </summary>
    Public Function IdClientesPorPedidoVendas(numeroPedidoPendura As Integer, Optional agrupado As Boolean = False) As DataTable
        Try
            If agrupado = True Then
                If LancamentoDados.MesaCartao > 0 Then
                    Return utilitarios.RealizaConecaoMysqlDataTable("select id, codigo_cliente,numero_pedido from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.CAIXA_DETALHA_BAIXA_NUMERO_PEDIDO_LISTAGEM, False, True, False, "", 0L), TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Else
                    Return Nothing
                End If
            Else
                ' The non-grouped query matches only the order number and the pending flag, with
                ' no store filter.
                Return utilitarios.RealizaConecaoMysqlDataTable("select id, codigo_cliente,numero_pedido from gw_vendas where excluido=0 and baixa=0 and numero_pedido='" & numeroPedidoPendura & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Resets the shared cadastro.Cliente to empty names and empty phone and address lists, then
    ''' loads the client by code when LancamentoDados.CodigoCliente is positive. When the call ends,
    ''' each list holds at least one entry, inactive and blank when there was no data.
    ''' </summary>
    Public Function CarregarCliente()

        cadastro.Cliente.Nome = ""
        cadastro.Cliente.Sobrenome = ""
        cadastro.Cliente.NomeCompleto = ""

        cadastro.Cliente.Telefone = New List(Of cls_cliente_telefone)

        cadastro.Cliente.Endereco = New List(Of cls_cliente_endereco)

        ' The store id is set on the client record before the lookup by code.
        cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
        If LancamentoDados.CodigoCliente > 0 Then
            cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO)
        Else
            cadastro.Cliente.Telefone.Add(New cls_cliente_telefone With {.Ddd = "", .Telefone = "", .Ramal = "", .Ativo = False})
            cadastro.Cliente.Endereco.Add(New cls_cliente_endereco With {.Ativo = False, .Bairro = "", .Cep = ""})
        End If


        ' A client loaded without phones or addresses gets the same blank inactive entries as when
        ' no client is chosen.
        If cadastro.Cliente.Telefone.Count <= 0 Then
            cadastro.Cliente.Telefone.Add(New cls_cliente_telefone With {.Ddd = "", .Telefone = "", .Ramal = "", .Ativo = False})
        End If

        If cadastro.Cliente.Endereco.Count <= 0 Then
            cadastro.Cliente.Endereco.Add(New cls_cliente_endereco With {.Ativo = False, .Bairro = "", .Cep = ""})
        End If

    End Function

End Class
