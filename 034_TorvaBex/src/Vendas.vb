' Builds and sends "Gerente Virtual" SMS alerts about sensitive order events, queries the alert
' log, appends customer names to print content, reads iFood order data and assembles kitchen
' display (KDS) orders. GerenteVirtualEfetuaOperacao reads unsent gw_vendas_gerente rows for one
' status and composes one text per order. It passes each text to GerenteVirtualEnviaMsg, which
' sends it to every configured phone, and then flags the orders with
' GerenteVirtualEditaComoEnviado. The licenca and configuracao fields supply store id, fiscal
' data, phone lists and feature flags to most methods. All database access goes through
' utilitarios.RealizaConecaoMysqlDataTable on the local connection.
Imports MireVel.Configuracao
Imports GwLicenca.Gw
Imports GwEstoque.Movimentacao
Imports GwCadastro.Produtos
Imports GwCadastro.Clientes

Partial Public Class Vendas

#Region "Database"

    ''' <summary>
    ''' Store license data: queries filter by licenca.Cliente(0).DadosFiscais.IdLoja, and SMS
    ''' records take their fiscal names and cashier number from it. GerenteVirtualEnviaMsg and
    ''' GerenteVirtualEditaComoEnviado read it without calling Inicializar themselves, so they rely
    ''' on their caller having done so.
    ''' </summary>
    Dim licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Supplies the GerenteVirtualListagemTelefone phone table and the AgrupaPedidoPelaMesa and
    ''' HabilitarCadastroPortaria flags.
    ''' </summary>
    Dim configuracao As MireVel.Configuracao.Funcoes

#End Region

#Region "Declarações"
#End Region

#Region "Movimentação "
    ''' <summary>
    ''' Sends one alert per pending order of the given status and returns True. Any failure is
    ''' rethrown, so the caller gets an exception instead of False.
    ''' </summary>
    Public Function GerenteVirtualEfetuaOperacao(statusGV As StatusGerenteVirtualEnum) As Boolean
        Try

            Inicializar()
            Dim dtcabecalho As New DataTable
            Dim dtdadosPedidos As New DataTable

            Dim mensagem As String = ""
            Dim OpcaoGV As String = ""

            ' Only CANCELAMENTO_NO_LANCAMENTO is limited to counter (BALCAO) orders; every other
            ' status reports all modules.
            Dim StrWhere As String = ""
            Dim TotalDia As Decimal = 0.0
            Dim TotalCancelado As Decimal = 0.0
            Dim TotalEmEspera As Decimal = 0.0
            utilitarios.ObterDataHoraServidor(False)
            ' The window starts 24 hours before server time, so unsent rows older than a day are
            ' never picked up by this method.
            Dim dataEmitir As DateTime = utilitarios.DataHoraServidor.AddDays(-1)
            Select Case statusGV
                Case StatusGerenteVirtualEnum.CANCELAMENTO_NO_LANCAMENTO
                    StrWhere = " And modulo ='BALCAO'"
            End Select
            ' Grouping by numero_pedido yields each pending order once, so an order with several
            ' logged events of this status produces a single message.
            dtdadosPedidos = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido from gw_vendas_gerente where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and status='" & statusGV.ToString & "' and enviado=0 " & StrWhere & " and datahora>='" & utilitarios.FormataDataHoraMysql(dataEmitir) & "' group by numero_pedido order by id asc", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtdadosPedidos.Rows.Count > 0 Then
                For x = 0 To dtdadosPedidos.Rows.Count - 1
                    ' Only the newest row (id desc, limit 1) of the order supplies the header
                    ' values used below.
                    dtcabecalho = utilitarios.RealizaConecaoMysqlDataTable("select modulo,numero_pedido,mesa,datahora,total,servico,subtotal,nome_operador,numero_controle,mesa_agrupamento,numero_pedido_agrupamento from gw_vendas_gerente where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and status='" & statusGV.ToString & "' and enviado=0 and numero_pedido='" & dtdadosPedidos.Rows(x).Item("numero_pedido") & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                    If dtcabecalho.Rows.Count > 0 Then
                        With dtcabecalho
                            ' The label depends only on statusGV, which is fixed for the whole
                            ' loop. A status not listed here leaves the label empty.
                            Select Case statusGV
                                Case StatusGerenteVirtualEnum.REABERTURA : OpcaoGV = "* REABERTURA"
                                Case StatusGerenteVirtualEnum.FECHAMENTO_SEM_SERVICO : OpcaoGV = "* SEM SERVICO"
                                Case StatusGerenteVirtualEnum.EXCLUSAO : OpcaoGV = "* EXCLUSAO"
                                Case StatusGerenteVirtualEnum.TRANSFERENCIA : OpcaoGV = "* TRANSFERENCIA"
                                Case StatusGerenteVirtualEnum.CANCELAMENTO_CUPOM : OpcaoGV = "* CANCELAMENTO DE CUPOM"
                                Case StatusGerenteVirtualEnum.DESCONTO : OpcaoGV = "* DESCONTO"
                                Case StatusGerenteVirtualEnum.CANCELAMENTO_NO_LANCAMENTO : OpcaoGV = "* CANCELAMENTO BALCAO"
                                Case StatusGerenteVirtualEnum.ESPERA_PEDIDO_BALCAO : OpcaoGV = "* COLOCOU EM ESPERA"
                                Case StatusGerenteVirtualEnum.EXPEDICAO_CANCELADA : OpcaoGV = "* EXPEDICAO CANCELADA"
                            End Select
                            ' The identifier line depends on module. BALCAO shows the order
                            ' number, and MESA/CARTAO show the grouped table and grouped order
                            ' number. DELIVERY shows the control number plus the order number, and
                            ' any other module shows mesa. For example, a MESA row with
                            ' mesa_agrupamento 12 and numero_pedido_agrupamento 345 adds the
                            ' formatted module name with ": 12", then "N. Pedido: 345".
                            Select Case .Rows(0).Item("modulo")
                                Case "BALCAO"
                                    mensagem += utilitarios.TrataLetraIncioMaiusculo(.Rows(0).Item("modulo")) & ": " & .Rows(0).Item("numero_pedido") & vbNewLine
                                Case "MESA", "CARTAO"
                                    mensagem += utilitarios.TrataLetraIncioMaiusculo(.Rows(0).Item("modulo")) & ": " & .Rows(0).Item("mesa_agrupamento") & vbNewLine
                                    mensagem += "N. Pedido: " & .Rows(0).Item("numero_pedido_agrupamento") & vbNewLine
                                Case "DELIVERY"
                                    mensagem += utilitarios.TrataLetraIncioMaiusculo(.Rows(0).Item("modulo")) & ": " & .Rows(0).Item("numero_controle") & vbNewLine
                                    mensagem += "N. Pedido: " & .Rows(0).Item("numero_pedido") & vbNewLine
                                Case Else
                                    mensagem += utilitarios.TrataLetraIncioMaiusculo(.Rows(0).Item("modulo")) & ": " & .Rows(0).Item("mesa") & vbNewLine
                            End Select

                            mensagem += vbNewLine & OpcaoGV & vbNewLine
                            ' A coupon cancellation adds the order number, and putting a counter
                            ' order on hold adds nothing. Every other status appends the total via
                            ' FormataMoedaBrasil, and the four module branches produce the same
                            ' line.
                            Select Case statusGV
                                Case StatusGerenteVirtualEnum.CANCELAMENTO_CUPOM
                                    mensagem += vbNewLine & "N. Pedido: " & .Rows(0).Item("numero_pedido") & vbNewLine
                                Case StatusGerenteVirtualEnum.ESPERA_PEDIDO_BALCAO
                                    'Não envia nada adicional
                                Case Else
                                    Select Case .Rows(0).Item("modulo")
                                        Case "BALCAO"
                                            mensagem += vbNewLine & "Valor Final : " & utilitarios.FormataMoedaBrasil(.Rows(0).Item("total"), True, 2) & vbNewLine
                                        Case "MESA", "CARTAO"
                                            mensagem += vbNewLine & "Valor Final : " & utilitarios.FormataMoedaBrasil(.Rows(0).Item("total"), True, 2) & vbNewLine
                                        Case "DELIVERY"
                                            mensagem += vbNewLine & "Valor Final : " & utilitarios.FormataMoedaBrasil(.Rows(0).Item("total"), True, 2) & vbNewLine
                                        Case Else
                                            mensagem += vbNewLine & "Valor Final : " & utilitarios.FormataMoedaBrasil(.Rows(0).Item("total"), True, 2) & vbNewLine
                                    End Select

                            End Select

                            ' The header goes in front of the body: title, the row's datahora, and
                            ' at most the first 10 characters of the formatted operator name (Mid
                            ' returns shorter names whole).
                            mensagem = "Gerente Virtual - GW" & vbNewLine & .Rows(0).Item("datahora") & vbNewLine & _
                                "Op: " & Mid(utilitarios.TrataLetraIncioMaiusculo(.Rows(0).Item("nome_operador")), 1, 10) & vbNewLine & _
                                mensagem
                            GerenteVirtualEnviaMsg(mensagem)
                            ' Cleared so the next order's text does not include this one.
                            mensagem = ""
                        End With
                    End If
                Next
                ' Orders are flagged only after every message has been sent. If a send throws, the
                ' exception leaves before any order is flagged, and all of them remain pending for
                ' the next call within the window.
                For x = 0 To dtdadosPedidos.Rows.Count - 1
                    GerenteVirtualEditaComoEnviado(dtdadosPedidos.Rows(x).Item("numero_pedido"), statusGV, utilitarios.Ocorrencia)
                Next
            End If


            Return True

        Catch ex As Exception

            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sends the text once for each row of the configured phone table; an empty table sends nothing
    ''' and still returns True. Each record carries the opening operator from Abertura, the store's
    ''' fiscal data, the current local time and NumeroFechamento 0.
    ''' </summary>
    Private Function GerenteVirtualEnviaMsg(strTexto As String) As Boolean
        Try


            For x = 0 To configuracao.Geral.GerenteVirtualListagemTelefone.Rows.Count - 1
                With utilitarios
                    .EnviaSms(New CytaRio.cls_sms_envio With {.CodigoOperador = Abertura.CodigoOperadorAbertura,
                                                                  .Data = Date.Now,
                                                                  .Ddd = configuracao.Geral.GerenteVirtualListagemTelefone.Rows(x).Item("ddd"),
                                                                  .Telefone = configuracao.Geral.GerenteVirtualListagemTelefone.Rows(x).Item("telefone"),
                                                                  .Fantasia = licenca.Cliente(0).DadosFiscais.Fantasia,
                                                                  .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja,
                                                                  .Mensagem = strTexto,
                                                                  .NomeOperador = Abertura.NomeCompletoOperadorAbertura,
                                                                  .NumeroCaixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                                  .NumeroFechamento = 0,
                                                                  .Razao = licenca.Cliente(0).DadosFiscais.RazaoSocial})
                End With
            Next


            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Flags every row of the order with this status as sent, not just the row used for the
    ''' message, and stores the send time and the occurrence text. Order numbers of zero or below
    ''' return False without touching the database.
    ''' </summary>
    Private Function GerenteVirtualEditaComoEnviado(numeroPedido As Integer, status As StatusGerenteVirtualEnum, ocorrencia As String) As Boolean
        Try
            If numeroPedido <= 0 Then Return False
            With utilitarios
                ' The occurrence text is reduced by TrataTextoSemAcentuacaoComLimitador with a
                ' limit of 199, and a Nothing result becomes empty. Backslashes and single quotes
                ' are then doubled so the text stays inside its SQL literal.
                .RealizaConecaoMysqlDataTable("update gw_vendas_gerente set enviado=1,datahora_envio='" & utilitarios.ObterDataHoraPadraoMysql & "',ocorrencia='" & If(utilitarios.TrataTextoSemAcentuacaoComLimitador(ocorrencia, 199), "").Replace("\", "\\").Replace("'", "''") & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedido & "' and status='" & status.ToString & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            End With

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Forwards both arguments to GerenteVirtualGravarAsync. Exceptions raised during that call are
    ''' rethrown to the caller.
    ''' </summary>
    Public Function GerenteVirtualGravar(dadosGerenciador As cls_gerente_virtual,
                                        Optional baixaRealizada As Boolean = False) As Boolean
        Try
            GerenteVirtualGravarAsync(dadosGerenciador, baixaRealizada)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Calls AcionaGerenciadorWebServidor for each of the nine listed statuses and does nothing for
    ''' any other status. It returns True either way.
    ''' </summary>
    Private Function GerenteVirtualAnalizaGerenciadorWeb(dadosGerenciador As cls_gerente_virtual) As Boolean

        Try
            Select Case dadosGerenciador.Status
                Case StatusGerenteVirtualEnum.REABERTURA, StatusGerenteVirtualEnum.EXCLUSAO, StatusGerenteVirtualEnum.TRANSFERENCIA, StatusGerenteVirtualEnum.CANCELAMENTO_CUPOM,
                      StatusGerenteVirtualEnum.ESPERA_PEDIDO_BALCAO, StatusGerenteVirtualEnum.CANCELAMENTO_NO_LANCAMENTO, StatusGerenteVirtualEnum.DESCONTO, StatusGerenteVirtualEnum.FECHAMENTO_SEM_SERVICO,
                      StatusGerenteVirtualEnum.EXPEDICAO_CANCELADA
                    ' A failure of the web trigger is ignored, so it never interrupts the caller.
                    Try
                        utilitarios.AcionaGerenciadorWebServidor()
                    Catch ex As Exception

                    End Try

            End Select
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns log rows by one of three lookups. The first is data_base between the two dates, both
    ''' inclusive. The second is numero_pedido_origem equal to criterio, and the third is
    ''' numero_controle equal to criterio. A setor outside these three leaves the Select without a
    ''' Return, so the result is Nothing.
    ''' </summary>
    Public Function GerenteVirtualGetDados(isAgrupado As Boolean, _
                                           idLoja As Long, _
                                           setor As GwEnum.Enuns.GerenteVirtualSetor, _
                                           dataInicial As Date, _
                                           dataFinal As Date, _
                                           criterio As String) As DataTable
        Try
            Inicializar()
            ' When grouped, rows collapse to one per numero_pedido_origem.
            Dim str As String = IIf(isAgrupado, " group by numero_pedido_origem order by id asc", " order by id asc")
            ' A Nothing criterio becomes empty, and backslashes and quotes are doubled for the SQL
            ' literal; for example, a'b becomes a''b. The date lookup ignores criterio.
            Dim criterioSeguro As String = If(criterio, "").Replace("\", "\\").Replace("'", "''")
            Select Case setor
                Case GwEnum.Enuns.GerenteVirtualSetor.DataEmissao
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_gerente where data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "' and idloja='" & idLoja & "'" & str, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                Case GwEnum.Enuns.GerenteVirtualSetor.NumeroPedido
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_gerente where idloja='" & idLoja & "' and numero_pedido_origem='" & criterioSeguro & "'" & str, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                Case GwEnum.Enuns.GerenteVirtualSetor.NumeroControle
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_gerente where idloja='" & idLoja & "' and numero_controle='" & criterioSeguro & "'" & str, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Appends one "Cliente: &lt;e&gt;name&lt;/e&gt;" line per customer linked to the order to
    ''' conteudo. dtDados must have at least one row, because its first row supplies the filter.
    ''' </summary>
    Public Sub ConteudoImpressaoIncluirNomeCliente(dtDados As DataTable, ByRef conteudo As String, Optional reciboPortaria As Boolean = False)
        Try
            Dim apresentaCliente As String = ""
            Inicializar()
            Dim dtCliente As DataTable
            Dim where As String
            ' In CARTAO with table grouping the match uses sequencia. If reading that column
            ' throws, for example because it is absent, the match falls back to numero_pedido.
            If configuracao.Geral.AgrupaPedidoPelaMesa And Abertura.Modulo = ModuloSistema.CARTAO Then
                Try
                    where = "sequencia=" & dtDados.Rows(0).Item("sequencia")
                Catch ex As Exception
                    where = "numero_pedido= " & dtDados.Rows(0).Item("numero_pedido")
                End Try
            Else
                where = "numero_pedido= " & dtDados.Rows(0).Item("numero_pedido")
            End If

            ' With gate registration enabled, a CARTAO launch and a gate receipt requested, names
            ' come from gw_portaria_cadastro for every card in the table's grouping. The earlier
            ' where clause is discarded.
            If configuracao.Geral.HabilitarCadastroPortaria And
               LancamentoDados.Modulo = ModuloSistema.CARTAO And
               reciboPortaria Then
                'Função Valida Numero Qtd Pessoas
                where = ""

                Dim existeAgrupado As Integer = 0
                Dim listaMesaRetornadaSeparadaPorVirgula As String = ""
                Dim QtdPessoaAgrupadaTotal As Integer = 0

                ' A value above zero identifies the grouping. That id is used to fetch the grouped
                ' card numbers as a comma-separated list.
                existeAgrupado = MesaAgrupaVerificaAgrupamento(dtDados.Rows(0).Item("mesa"))
                If existeAgrupado > 0 Then

                    listaMesaRetornadaSeparadaPorVirgula = MesaObterAgrupadasSeparadasPorVirgula(existeAgrupado)

                    Dim listaMesa() As String = CType(Split(listaMesaRetornadaSeparadaPorVirgula, ","), String())
                    ' Entries not greater than zero are skipped. Each kept card adds one OR'ed
                    ' condition and raises the row limit by one. For example, "3,0,7" gives
                    ' conditions for cards 3 and 7 and "limit 0,2".
                    For Each numeroMesa In listaMesa
                        If numeroMesa > 0 Then
                            where += IIf(String.IsNullOrEmpty(where),
                                        "excluido = 0 And idloja ='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroMesa & "' and baixa=0 and validado=1",
                                        " or (excluido = 0 And idloja ='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroMesa & "' and baixa=0 and validado=1)")
                            QtdPessoaAgrupadaTotal += 1
                        End If
                    Next

                    Dim strConsulta As String = "select nome_completo as " _
                       & "nome_completo_cliente" _
                       & " from gw_portaria_cadastro " _
                       & "where excluido=0 And " _
                       & where & " And idloja=" _
                       & licenca.Cliente(0).DadosFiscais.IdLoja _
                       & " And nome_completo<>''" _
                       & " group by codigo_cliente" _
                       & " order by " _
                       & "id" & " desc" _
                       & " limit 0," _
                       & QtdPessoaAgrupadaTotal

                    ' Newest registrations come first, one per codigo_cliente. The list is capped
                    ' at the number of kept cards.
                    dtCliente = utilitarios.
                                RealizaConecaoMysqlDataTable(
                                    "select nome_completo as " _
                                    & "nome_completo_cliente" _
                                    & " from gw_portaria_cadastro " _
                                    & "where excluido=0 and " _
                                    & where & " and idloja=" _
                                    & licenca.Cliente(0).DadosFiscais.IdLoja _
                                    & " and nome_completo<>''" _
                                    & " group by codigo_cliente" _
                                    & " order by " _
                                    & "id" & " desc" _
                                    & " limit 0," _
                                    & QtdPessoaAgrupadaTotal,
                                    CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                Else
                    ' An ungrouped table jumps into the standard gw_vendas lookup below, filtered
                    ' by order number.
                    where = "numero_pedido= " & dtDados.Rows(0).Item("numero_pedido")
                    GoTo parteantiga
                End If


            Else
parteantiga:
                ' Standard lookup: distinct customers (one per codigo_cliente) with non-empty
                ' names on non-deleted sale rows matching where, in alphabetical order.
                dtCliente = utilitarios.
                            RealizaConecaoMysqlDataTable(
                                 "select nome_completo_cliente from gw_vendas where " &
                                 "excluido=0 and " &
                                 where & " and idloja=" &
                                licenca.Cliente(0).DadosFiscais.IdLoja &
                                " and nome_completo_cliente<>''" &
                                " group by codigo_cliente" &
                                " order by nome_completo_cliente asc",
                                CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            End If

            ' No matching customer leaves conteudo unchanged. The <e> tags are print markup
            ' consumed downstream.
            If dtCliente.Rows.Count > 0 Then
                For x = 0 To dtCliente.Rows.Count - 1
                    conteudo += "Cliente: <e> " & dtCliente.Rows(x).Item("nome_completo_cliente") & "</e>" & vbNewLine
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "IFOOD"
    ''' <summary>
    ''' Returns the gw_vendas_ifood rows linked to the given system order number.
    ''' </summary>
    Public Function IfoodObterPedidoPeloNumeroPedidoSistema(numeroPedido As Integer) As DataTable
        Try
            Dim strSql As String =
                $"SELECT * FROM gw_vendas_ifood WHERE numero_pedido_sistema='{numeroPedido}'"
            Return utilitarios.RealizaConecaoMysqlDataTable(strSql, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns the first row's store name wrapped in &lt;e&gt; tags, with one newline before and
    ''' two after, for a print header. It returns an empty string when there is no row or the name
    ''' is null or empty.
    ''' </summary>
    Public Function IfoodObterNomeLoja(numeroPedido As Integer) As String
        Dim dt As DataTable = IfoodObterPedidoPeloNumeroPedidoSistema(numeroPedido)

        If Not IsNothing(dt) Then
            If dt.Rows.Count > 0 Then
                Dim nomeLoja As Object = dt.Rows(0)("nome_loja")
                ' AndAlso checks DBNull first, so IsNullOrEmpty never receives a DBNull value.
                If Not IsDBNull(nomeLoja) AndAlso Not String.IsNullOrEmpty(nomeLoja) Then
                    Return vbNewLine &
                        "<e>" & nomeLoja & "</e>" &
                        vbNewLine &
                        vbNewLine
                End If

            End If
        End If
        Return ""
    End Function
#End Region

#Region "Kds"

    ''' <summary>
    ''' Builds a KDS order from every gw_vendas row of the order, newest first, and sends it with
    ''' GravarPedido. It returns the code GravarPedido gives back, or 0 when the order has no rows.
    ''' Deleted rows are kept and only flagged as Excluido.
    ''' </summary>
    Public Function GravarKds(ByVal NumeroPedido As Int64) As Int64

        Dim codigoPedido As Int64 = 0

        '//cria a venda
        Dim venda As New GwKdsDll.cls_venda
        Dim listaProduto As New List(Of GwKdsDll.cls_produto_kds)

        '//pesquisa a venda
        Dim dtVenda As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas WHERE numero_pedido=" & NumeroPedido & " ORDER BY id DESC", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

        If dtVenda.Rows.Count > 0 Then

            '//converte para enum
            Dim modulo As ModuloSistema = [Enum].Parse(GetType(ModuloSistema), dtVenda.Rows(0).Item("modulo"))

            '//pega conforme modulo
            Dim NumeroIdModulo As Int64 = 0
            ' The control number comes from the table or card number, the delivery control or the
            ' counter password. Other modules leave it 0.
            Select Case modulo
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    NumeroIdModulo = dtVenda.Rows(0).Item("mesa")
                Case ModuloSistema.DELIVERY
                    NumeroIdModulo = dtVenda.Rows(0).Item("numero_controle_delivery")
                Case ModuloSistema.BALCAO
                    NumeroIdModulo = dtVenda.Rows(0).Item("senha_pedido")
            End Select

            '//passa os itens
            For Each item As System.Data.DataRow In dtVenda.Rows

                ' Later checks overwrite earlier ones, so adicionais_id wins over obrigatorio_id,
                ' which wins over montagem_id. For example, montagem 5, obrigatorio 0 and
                ' adicionais 9 give 9.
                Dim montagemId As Int64 = 0
                If CLng(item("montagem_id")) > 0 Then
                    montagemId = item("montagem_id")
                End If

                If CLng(item("obrigatorio_id")) > 0 Then
                    montagemId = item("obrigatorio_id")
                End If

                If CLng(item("adicionais_id")) > 0 Then
                    montagemId = item("adicionais_id")
                End If

                ' An item is marked transferred only when produto_transferido is exactly 1, and
                ' excluded for any nonzero excluido.
                listaProduto.Add(New GwKdsDll.cls_produto_kds(item.Item("codigo_produto"), _
                                                              item.Item("descricao_produto"), _
                                                              item.Item("quantidade_texto"), _
                                                              item.Item("produto_tempo_preparo"), _
                                                              item.Item("quantidade"), _
                                                              item.Item("id"), _
                                                              item.Item("local_impressao"), _
                                                              item.Item("observacao_pedido"), _
                                                              item.Item("principal_id"), _
                                                              montagemId) _
                                 With {.Transferido = CInt(item.Item("produto_transferido")) = 1, _
                                       .Excluido = CInt(item.Item("excluido")) <> 0})

            Next

            '//passa as informações base
            Dim pedidoFormatado As New GwKdsDll.cls_pedido(dtVenda.Rows(0).Item("numero_pedido"),
                                                           GwKdsDll.StatusKdsEnum.pedente,
                                                           modulo.ToString,
                                                           dtVenda.Rows(0).Item("retirada_balcao") = 1,
                                                           dtVenda.Rows(0).Item("datahora_pedido"), "",
                                                           listaProduto,
                                                           cadastro.Produtos.DadosGerais.LocalImpressao)

            ' Replaces the constructor's values: the module-specific number becomes the control
            ' number, and the order number is taken from LancamentoDados.NumeroPedido rather than
            ' the NumeroPedido argument.
            pedidoFormatado.NumeroControle = NumeroIdModulo
            pedidoFormatado.Numeropedido = LancamentoDados.NumeroPedido

            '//efetua conexão
            codigoPedido = venda.GravarPedido(pedidoFormatado)
        End If

        Return codigoPedido

    End Function

#End Region

End Class
