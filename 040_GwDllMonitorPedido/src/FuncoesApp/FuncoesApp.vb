' Polls every configured third-party delivery app for new orders, saves them, and prints and flags
' orders that could not be imported. ObterPedido walks the app configuration table one row at a
' time. For each row it sets the shared import and print flags, fills the shared pedidos field
' from the matching provider object and calls GravaPedido. After all rows it runs the
' scheduled-order monitor. TratamentoPedidoErro builds a printed warning from PreencheCabecalho,
' PreecheProdutos and PreecheFormaPagamento, prints it as a non-fiscal document, confirms the
' order with the provider and marks it as an occurrence in the local database. The two layout
' functions produce 48-column text whose markup tags are passed through to the printing layer.
Imports GW.Enum
Imports GW.Pedido
Imports GwCadastroEnum
Imports MireVel.Configuracao
Imports MireVel.Configuracao.Configuracao
Imports GwDllMonitorPedido.App.CanalVendasEnum
Imports GwDllMonitorPedido.benner
Imports GwDllMonitorPedido.delivery_direto
Imports GwDllMonitorPedido.gw_funcoes
Imports GwDllMonitorPedido.gw_mobile
Imports GwDllMonitorPedido.Ifood.V1._0
Imports GwDllMonitorPedido.OpenDelivery
Imports GwDllMonitorPedido.pedido_evrafen_app
Imports GwDllMonitorPedido.rappi
Imports GwDllMonitorPedido.TSGw
Imports GwDllMonitorPedido.utilitarios

Namespace FuncoesApp


    Partial Public Class Funcoes

        ''' <summary>
        ''' Each row of DtAppTerceiros is one app account. A failure in one row is logged and
        ''' recorded in _ocorrencia, and the loop goes on, so one broken provider does not stop the
        ''' others.
        ''' </summary>
        Public Sub ObterPedido()
            Try
                Dim tpApp As GwEnum.PlayerAppEnum

                ' An empty table skips the loop and goes straight to MonitoraPedidoAgendado.
                For contador As Integer = 0 To configuracao.Geral.DtAppTerceiros.Rows.Count - 1
                    ' These provider objects are rebuilt for every row, so no credentials or state
                    ' carry over from the previous row. AnotaAiPlayer and RappiApp are different:
                    ' they are created only while Nothing.
                    ifood = New FuncoesPedidosIFOOD
                    ifood.VersaoSistema = _versaoSistema
                    gwMobile = New cls_gw_mobile_funcoes
                    evraFenApp = New cls_pedido_evrafen
                    deliveryDireto = New cls_funcoes_delivery_direto
                    iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
                    Try
                        ' pedidos is the shared field that GravaPedido reads, since it takes no
                        ' arguments. It must be assigned before each GravaPedido call.
                        pedidos = New List(Of cls_pedido_geral)
                        tpApp = ObterEnumPlayer(configuracao.Geral.DtAppTerceiros.Rows(contador)("empresa"))
                        ' The flags come from the row, but several cases below overwrite them
                        ' before saving.
                        importacaoAutomatica = configuracao.Geral.DtAppTerceiros.Rows(contador)("app_importacao_automatica")
                        imprimirPedido = configuracao.Geral.DtAppTerceiros.Rows(contador)("app_imprimir_pedido")
                        imprimirExpedicao = configuracao.Geral.DtAppTerceiros.Rows(contador)("app_imprimir_expedicao")
                        _naoControlarTaxaEntrega = configuracao.Geral.DtAppTerceiros.Rows(contador)("nao_controlar_entrega")
                        Select Case tpApp
                            Case GwEnum.PlayerAppEnum.ANOTA_AI
                                ' The player is built once with the merchant_id of the first
                                ' ANOTA_AI row met in this call. It is reused for later ANOTA_AI
                                ' rows until the cleanup after the loop sets it back to Nothing.
                                If (IsNothing(AnotaAiPlayer)) Then
                                    AnotaAiPlayer = New cls_funcoes_pedido_anota_ai(configuracao.Geral.DtAppTerceiros.Rows(contador)("merchant_id"))
                                End If

                                configuracao.Geral.AppBaixaAutomatica = False
                                baixaAutomatica = False
                                pedidos = AnotaAiPlayer.ObterPedidos(configuracao.Geral.DtAppTerceiros.Rows(contador)("id"))
                                GravaPedido()

                                ' The error check comes after GravaPedido, so any orders already
                                ' fetched are saved before the provider's occurrence is raised.
                                ' The exception is caught by the per-row handler below.
                                If (Not String.IsNullOrEmpty(AnotaAiPlayer.Ocorrencia)) Then
                                    Throw New Exception(AnotaAiPlayer.Ocorrencia)
                                End If

                            Case GwEnum.PlayerAppEnum.EVRAFEN
                                baixaAutomatica = False
                                configuracao.Geral.AppBaixaAutomatica = False
                                ' For this app, import is forced on whatever the row says.
                                importacaoAutomatica = True
                                pedidos = evraFenApp.ObterPedido(tpApp, configuracao.Geral.DtAppTerceiros.Rows(contador)("id"))
                                GravaPedido()

                                ' Payments made later are fetched and recorded only after the
                                ' orders are saved.
                                If (tpApp = PlayerAppEnum.EVRAFEN) Then
                                    pagamentosPos = evraFenApp.ObtemPagamentoPosteriores()
                                    GravaPagamentoPosterior()
                                End If

                            Case GwEnum.PlayerAppEnum.IFOOD
                                baixaAutomatica = False
                                configuracao.Geral.AppBaixaAutomatica = False
                                ' The legacy iFood object takes its merchant and login from the
                                ' row itself.
                                ifood.MerchandId = configuracao.Geral.DtAppTerceiros.Rows(contador)("merchant_id")
                                ifood.UserName = configuracao.Geral.DtAppTerceiros.Rows(contador)("user_name")
                                ifood.PassWord = configuracao.Geral.DtAppTerceiros.Rows(contador)("password")
                                pedidos = ifood.ObterPedidos()
                                GravaPedido()

                            Case GwEnum.PlayerAppEnum.GW_MOBILE
                                baixaAutomatica = False
                                ' Printing and import are forced on for this app. The row's
                                ' app_imprimir_pedido and app_importacao_automatica are ignored.
                                imprimirPedido = True
                                configuracao.Geral.AppBaixaAutomatica = False
                                importacaoAutomatica = True
                                configuracao.Geral.AppBaixaAutomatica = False
                                pedidos = gwMobile.ObterPedidos()
                                GravaPedido()

                            Case GwEnum.PlayerAppEnum.DELIVERY_DIRETO
                                ' This case does not set baixaAutomatica or AppBaixaAutomatica.
                                ' They keep whatever value an earlier row or an earlier call left
                                ' in them.
                                importacaoAutomatica = True
                                imprimirPedido = True
                                deliveryDireto.TokenId = configuracao.Geral.DtAppTerceiros.Rows(contador)("merchant_id")
                                ' .Result blocks until the task ends. A failure inside the task
                                ' arrives as an AggregateException and is handled by the first
                                ' Catch.
                                pedidos = deliveryDireto.ObterPedidos(configuracao.Geral.DtAppTerceiros.Rows(contador)("id")).Result
                                GravaPedido()
                            Case GwEnum.PlayerAppEnum.IFOOD_2
                                ' This loads the token fields for this row id into
                                ' configuracao.Geral. It must run before the copy below, which
                                ' moves them into the provider's own configuration object.
                                configuracao.ObterConfiguracaoIfood(configuracao.Geral.DtAppTerceiros.Rows(contador)("id"))

                                iFoodMerchantV_1_0.configuracoes.Geral.IfoodAuthorizationCode = configuracao.Geral.IfoodAuthorizationCode
                                iFoodMerchantV_1_0.configuracoes.Geral.IfoodAuthorizationCodeVerifier = configuracao.Geral.IfoodAuthorizationCodeVerifier
                                iFoodMerchantV_1_0.configuracoes.Geral.IfoodUserCode = configuracao.Geral.IfoodUserCode
                                iFoodMerchantV_1_0.configuracoes.Geral.IfoodDataExpiraToken = configuracao.Geral.IfoodDataExpiraToken
                                iFoodMerchantV_1_0.configuracoes.Geral.IfoodToken = configuracao.Geral.IfoodToken
                                iFoodMerchantV_1_0.configuracoes.Geral.ifood_refreshToken = configuracao.Geral.ifood_refreshToken
                                iFoodMerchantV_1_0.configuracoes.Geral.IfoodDataExpiracaoRefreshToken = configuracao.Geral.IfoodDataExpiracaoRefreshToken
                                iFoodMerchantV_1_0.configuracoes.Geral.IfoodMerchantId = configuracao.Geral.IfoodMerchantId
                                ' This also blocks on the task, so faults reach the
                                ' AggregateException handler.
                                pedidos = iFoodMerchantV_1_0.ObterPedidos(False, configuracao.Geral.DtAppTerceiros.Rows(contador)("id")).Result
                                GravaPedido()
                                If (Not String.IsNullOrEmpty(iFoodMerchantV_1_0.Ocorrencia)) Then
                                    Throw New Exception(iFoodMerchantV_1_0.Ocorrencia)
                                End If

                            Case GwEnum.PlayerAppEnum.OPEN_DELIVERY
                                OpenDelivery = ObterInstanciaOpenDelivery(configuracao.Geral.DtAppTerceiros.Rows(contador)("id"))
                                ' GetAwaiter.GetResult rethrows the task's own exception rather
                                ' than wrapping it. Faults here therefore reach the general Catch,
                                ' which replaces _ocorrencia.
                                pedidos = OpenDelivery.ObterPedidos(configuracao.Geral.DtAppTerceiros.Rows(contador)("id")).ConfigureAwait(False).GetAwaiter.GetResult()
                                GravaPedido()

                                If (Not String.IsNullOrEmpty(OpenDelivery.Ocorrencia)) Then
                                    Throw New Exception(OpenDelivery.Ocorrencia)
                                End If


                            Case GwEnum.PlayerAppEnum.RAPPI
                                ' Rappi is built from the IfoodUserName and IfoodPassword
                                ' currently held in configuracao.Geral, not from this row. The
                                ' cleanup after the loop does not clear it, so the same instance
                                ' serves later calls.
                                If (IsNothing(RappiApp)) Then
                                    RappiApp = New cls_funcoes_rappi(configuracao.Geral.IfoodUserName, configuracao.Geral.IfoodPassword)
                                End If

                                pedidos = RappiApp.ObterPedidos(configuracao.Geral.DtAppTerceiros.Rows(contador)("id")).ConfigureAwait(False).GetAwaiter.GetResult()
                                GravaPedido()

                                If (RappiApp.MensagemErro.Length > 0) Then
                                    Throw New Exception(RappiApp.MensagemErro.ToString)
                                End If

                        End Select

                        ' The list is released so it is not saved again when a later row fails
                        ' before pedidos is reassigned.
                        pedidos = Nothing
                    Catch ex1 As AggregateException
                        ' utilitarios is created on first use. Each inner message is appended to
                        ' _ocorrencia with no separator, while the general handler below replaces
                        ' _ocorrencia.
                        If (IsNothing(utilitarios)) Then utilitarios = New CytaRio.Funcoes

                        For Each ex As Exception In ex1.InnerExceptions
                            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Delivery, False)
                            _ocorrencia += ex.Message
                        Next
                        pedidos = Nothing
                    Catch ex As Exception
                        If (IsNothing(utilitarios)) Then utilitarios = New CytaRio.Funcoes
                        utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Delivery, False)
                        ' Only the message of the last failing row survives in _ocorrencia, unless
                        ' AggregateException messages were appended after it.
                        _ocorrencia = ex.Message
                        pedidos = Nothing
                        'nao deve lancar erro final pois a execucao deve continuar sendo realizada.

                    End Try

                Next
                ' The provider objects are released after all rows are done. Because AnotaAiPlayer
                ' is reset, the next call builds it again from the current configuration.
                ifood = Nothing
                pedidos = Nothing
                gwMobile = Nothing
                evraFenApp = Nothing
                deliveryDireto = Nothing
                iFoodMerchantV_1_0 = Nothing
                AnotaAiPlayer = Nothing
                OpenDelivery = Nothing

                ' This runs after every row has been tried, including rows that failed.
                MonitoraPedidoAgendado()

            Catch ex As Exception
                ' This is reached only by failures outside the per-row Try, such as reading the
                ' table, the cleanup or MonitoraPedidoAgendado. The new exception carries only the
                ' message.
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Delivery, False)
                _ocorrencia = ex.Message
                Throw New Exception(ex.Message)
            End Try


        End Sub

        ''' <summary>
        ''' Prints a warning for an order that was confirmed but not imported, then confirms it with
        ''' the provider and marks it in gw_vendas_ifood. The text shown is the current _ocorrencia,
        ''' so it should hold the failure for this order when the method is called.
        ''' </summary>
        Public Sub TratamentoPedidoErro(pedidoErro As cls_pedido_geral, playerSelecionado As GwEnum.PlayerAppEnum)

            Try

                Dim cabecalho As String = ""
                Dim listagemPedido As New List(Of cls_pedido_geral)
                Dim codigoPedidoATratar As String = ""
                ' The single order is wrapped in a list so the list-based layout functions can be
                ' reused.
                listagemPedido.Add(pedidoErro)
                cabecalho = PreencheCabecalho(pedidoErro, playerSelecionado)

                ' This banner is framed by asterisk lines, and each line is wrapped in the markup
                ' tags the printing layer reads.
                cabecalho += "<ce><e>**********</e></ce>" + vbNewLine + vbNewLine
                cabecalho += "<ce><e>OCORRENCIA</e></ce>" + vbNewLine + vbNewLine
                cabecalho += "<ce><e>CONFIRMADO MAIS</e></ce>" + vbNewLine + vbNewLine
                cabecalho += "<ce><e>NAO FOI IMPORTADO</e></ce>" + vbNewLine + vbNewLine
                cabecalho += "<ce><e>LANCE</e></ce>" + vbNewLine + vbNewLine
                cabecalho += "<ce><e>MANUALMENTE</e></ce>" + vbNewLine + vbNewLine
                cabecalho += "<ce><e>**********</e></ce>" + vbNewLine + vbNewLine
                cabecalho += _ocorrencia + vbNewLine + vbNewLine
                cabecalho += "<ce><e>**********</e></ce>" + vbNewLine + vbNewLine
                cabecalho += PreecheProdutos(listagemPedido)
                cabecalho += PreecheFormaPagamento(listagemPedido)

                vendas.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
                vendas.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(cabecalho))
                ' IIf maps this class's version setting onto the printer library's own version
                ' enum.
                vendas.Impressao.ImprimeDocumentoNaoFiscal(vendas.fiscal, IIf(VersaoSistema = VersaoSistemaEnum.ANTIGA, TorvaBex.VesaoSistemaEnum.ANTIGA, TorvaBex.VesaoSistemaEnum.NOVO), "", 0)
                ' The code is read from the first entry of the shared pedidos field, not from
                ' pedidoErro, so pedidos must still hold this order's list. These five apps are
                ' identified by numeroGuid, and all others by numeroReferencia.
                Select Case playerSelecionado
                    Case PlayerAppEnum.EVRAFEN, PlayerAppEnum.IFOOD_2, PlayerAppEnum.RAPPI, PlayerAppEnum.OPEN_DELIVERY, PlayerAppEnum.ANOTA_AI
                        codigoPedidoATratar = pedidos(0).numeroGuid
                    Case Else
                        codigoPedidoATratar = pedidos(0).numeroReferencia

                End Select
                ConfirmarPedidoAppProvedor(playerSelecionado, codigoPedidoATratar, True, 0L, False)
                ' Both values are escaped before being concatenated into the SQL. The occurrence
                ' text also has its accents removed first. The update matches the order by
                ' correlationId.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set ocorrencia=1,ocorrencia_texto='" + EscaparTextoSql(utilitarios.RemoveAcentuacao(_ocorrencia, False, True, 0L, False, False, False, False, False)) + "' where correlationId='" + EscaparTextoSql(codigoPedidoATratar) + "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")


            Catch ex1 As AggregateException
                ' Inner messages are joined with no separator and stored in _ocorrencia before
                ' being rethrown.
                Dim textoMensagem As String = ""
                If (Not IsNothing(ex1.InnerExceptions)) Then
                    For Each ex As Exception In ex1.InnerExceptions
                        textoMensagem += ex.Message
                    Next
                    _ocorrencia = textoMensagem

                    Throw New Exception(textoMensagem)
                End If


            Catch ex As Exception

                ' The rethrown exception keeps only the message.
                Throw New Exception(ex.Message)

            End Try
        End Sub

        ''' <summary>
        ''' Returns "" for Nothing. Backslashes are doubled and single quotes are doubled. For
        ''' example, O'Neil\A becomes O''Neil\\A, so the value stays inside a MySQL quoted literal.
        ''' </summary>
        Private Shared Function EscaparTextoSql(ByVal valor As String) As String
            If (IsNothing(valor)) Then Return ""
            Return valor.Replace("\", "\\").Replace("'", "''")
        End Function

        ''' <summary>
        ''' Lays out the payment lines of the first order only, each followed by a pending or paid
        ''' banner, then a TOTAL line and, when needed, a change line.
        ''' </summary>
        Public Function PreecheFormaPagamento(ByVal listagemPedido As List(Of cls_pedido_geral)) As String

            ' Any exception is swallowed and the function returns Nothing. This also covers an
            ' empty list or a Nothing FormaPagamento.
            Try
                Dim cabecalho = ""
                Dim espacoDescricao As Integer = 39
                Dim espacoValor As Integer = 9
                Dim totalPedido As Decimal = 0.0
                Dim troco As Decimal = 0.0
                impressor = New GwDllImpressor.Impressor
                cabecalho += utilitarios.PreencheValorComCaracter("", "-", 48, CytaRio.PosicaoConteudo.Direita) + vbNewLine


                ' An order with no payments skips the loop and prints TOTAL as zero.
                For item As Integer = 0 To listagemPedido(0).FormaPagamento.Count - 1

                    ' Change is kept only when the payment's troco is above the order total. If
                    ' several payments qualify, the last one wins.
                    If (listagemPedido(0).FormaPagamento(item).troco > listagemPedido(0).totalPedido) Then
                        troco = listagemPedido(0).FormaPagamento(item).troco
                    End If
                    ' The description is cut to 38 characters and the value to 8. The padding (39
                    ' - description length) + (9 - value length) right-aligns the value at column
                    ' 48. For example, "PIX" with a 5-character value gets 36 + 4 = 40 spaces, and
                    ' 3 + 40 + 5 = 48.
                    espacoDescricao = (39 - Len(Mid(listagemPedido(0).FormaPagamento(item).descricao, 1, 38)))
                    espacoValor = (9 - Len(Mid(utilitarios.FormataMoedaBrasil(listagemPedido(0).FormaPagamento(item).valor, True, 2), 1, 8)))

                    cabecalho += Mid(listagemPedido(0).FormaPagamento(item).descricao, 1, 38) + Space(espacoDescricao + espacoValor) + Mid(utilitarios.FormataMoedaBrasil(listagemPedido(0).FormaPagamento(item).valor, True, 2), 1, 8) + vbNewLine

                    ' The banner depends only on the pagamentoOnline flag of each payment.
                    If (listagemPedido(0).FormaPagamento(item).pagamentoOnline = False) Then
                        cabecalho += utilitarios.PreencheValorComCaracter("", "*", 48, CytaRio.PosicaoConteudo.Direita) + vbNewLine
                        cabecalho += "<e>PAGAMENTO PENDENTE</e>" + vbNewLine
                        cabecalho += utilitarios.PreencheValorComCaracter("", "*", 48, CytaRio.PosicaoConteudo.Direita) + vbNewLine
                    Else
                        cabecalho += utilitarios.PreencheValorComCaracter("", "*", 48, CytaRio.PosicaoConteudo.Direita) + vbNewLine
                        cabecalho += "<e>PAGAMENTO REALIZADO</e>" + vbNewLine
                        cabecalho += utilitarios.PreencheValorComCaracter("", "*", 48, CytaRio.PosicaoConteudo.Direita) + vbNewLine
                    End If
                    ' The printed TOTAL is the sum of the payment values, not the order's
                    ' totalPedido.
                    totalPedido += listagemPedido(0).FormaPagamento(item).valor

                Next

                impressor.Fechamento.QtdColunasImpressora = 48
                ' The printer helper computes the gap that pushes the emphasized value to the
                ' right edge of the 48 columns set above.
                espacoValor = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("TOTAL R$", utilitarios.FormataMoedaBrasil(totalPedido, True, 2), True, False)
                cabecalho += "TOTAL R$" + Space(espacoValor) + "<e>" + utilitarios.FormataMoedaBrasil(totalPedido, True, 2) + "</e>" + vbNewLine

                ' The change line appears only when some payment's troco was above the order
                ' total.
                If (troco > 0.0) Then
                    cabecalho += utilitarios.PreencheValorComCaracter("", "*", 48, CytaRio.PosicaoConteudo.Direita) + vbNewLine
                    cabecalho += "LEVAR TROCO PARA <e>R$ " + utilitarios.FormataMoedaBrasil(troco, True, 2) + "</e>" + vbNewLine
                    cabecalho += utilitarios.PreencheValorComCaracter("", "*", 48, CytaRio.PosicaoConteudo.Direita) + vbNewLine
                End If
                impressor = Nothing

                Return cabecalho
            Catch ex As Exception

            End Try
        End Function


        ''' <summary>
        ''' Lays out every product of every order in the list, each with its Montagem, Adicionais
        ''' and Obrigatorio sub-items and its note. It then adds Subtotal, Taxa and Total, taken
        ''' from the first order only. Any exception is swallowed and the function returns Nothing.
        ''' </summary>
        Public Function PreecheProdutos(ByVal listagemPedido As List(Of cls_pedido_geral)) As String
            Try
                Dim cabecalho As String = ""
                Dim espacoAntesProduto As Integer = 0
                Dim espacoDepoisproduto As Integer = 0
                Dim espacoObrigatorios As Integer = 0
                Dim espacoValor As Integer = 0
                impressor = New GwDllImpressor.Impressor
                impressor.Fechamento.QtdColunasImpressora = 48
                cabecalho += utilitarios.PreencheValorComCaracter("", "=", 48, CytaRio.PosicaoConteudo.Direita) + vbNewLine
                ' The column header matches the fixed widths used below: code 6, item 27, quantity
                ' 7 and price 8, which sum to 48.
                cabecalho += "C.Pdv Item                           Qtd   Preço" + vbNewLine

                For itemGeral As Integer = 0 To listagemPedido.Count - 1
                    For item As Integer = 0 To listagemPedido(itemGeral).Produtos.Count - 1
                        ' Code "12" with 2 characters gets 4 spaces. Description "X-BURGER" with 8
                        ' characters gets 19 spaces. Quantity "2" gets 6 spaces. Those last two
                        ' gaps are printed together as 25 spaces, so the quantity is
                        ' right-aligned. Price "30,00" gets 3 spaces. The line is 2+4+8+25+1+3+5 =
                        ' 48 characters.
                        espacoAntesProduto = (6 - Len(Mid(listagemPedido(itemGeral).Produtos(item).codigo_produto, 1, 5)))
                        espacoDepoisproduto = (27 - Len(Mid(listagemPedido(itemGeral).Produtos(item).descricao_produto, 1, 26)))
                        espacoObrigatorios = (7 - Len(Mid(listagemPedido(itemGeral).Produtos(item).quantidade, 1, 6)))
                        espacoValor = (8 - Len(Mid(utilitarios.FormataMoedaBrasil(listagemPedido(itemGeral).Produtos(item).total, True, 2), 1, 7)))
                        cabecalho += Mid(listagemPedido(itemGeral).Produtos(item).codigo_produto, 1, 5) + Space(espacoAntesProduto) + Mid(listagemPedido(itemGeral).Produtos(item).descricao_produto, 1, 26) + Space(espacoObrigatorios + espacoDepoisproduto) + Mid(listagemPedido(itemGeral).Produtos(item).quantidade, 1, 6) + Space(espacoValor) + Mid(utilitarios.FormataMoedaBrasil(listagemPedido(itemGeral).Produtos(item).total, True, 2), 1, 7) + vbNewLine

                        ' Each sub-item group is printed only when non-empty, under its own label
                        ' and with the same column layout as the main product.
                        If (listagemPedido(itemGeral).Produtos(item).Montagem.Count > 0) Then
                            cabecalho += "Montagem" + vbNewLine
                            For montagem As Integer = 0 To listagemPedido(itemGeral).Produtos(item).Montagem.Count - 1
                                espacoAntesProduto = (6 - Len(Mid(listagemPedido(itemGeral).Produtos(item).Montagem(montagem).codigo_produto, 1, 5)))
                                espacoDepoisproduto = (27 - Len(Mid(listagemPedido(itemGeral).Produtos(item).Montagem(montagem).descricao_produto, 1, 26)))
                                espacoObrigatorios = (7 - Len(Mid(listagemPedido(itemGeral).Produtos(item).Montagem(montagem).quantidade, 1, 6)))
                                espacoValor = (8 - Len(Mid(utilitarios.FormataMoedaBrasil(listagemPedido(itemGeral).Produtos(item).Montagem(montagem).total, True, 2), 1, 7)))
                                cabecalho += Mid(listagemPedido(itemGeral).Produtos(item).Montagem(montagem).codigo_produto, 1, 5) + Space(espacoAntesProduto) + Mid(listagemPedido(itemGeral).Produtos(item).Montagem(montagem).descricao_produto, 1, 26) + Space(espacoObrigatorios + espacoDepoisproduto) + Mid(listagemPedido(itemGeral).Produtos(item).Montagem(montagem).quantidade, 1, 6) + Space(espacoValor) + Mid(utilitarios.FormataMoedaBrasil(listagemPedido(itemGeral).Produtos(item).Montagem(montagem).total, True, 2), 1, 7) + vbNewLine


                            Next

                        End If

                        If (listagemPedido(itemGeral).Produtos(item).Adicionais.Count > 0) Then
                            cabecalho += "Adicionais" + vbNewLine
                            For adicional As Integer = 0 To listagemPedido(itemGeral).Produtos(item).Adicionais.Count - 1
                                espacoAntesProduto = (6 - Len(Mid(listagemPedido(itemGeral).Produtos(item).Adicionais(adicional).codigo_produto, 1, 5)))
                                espacoDepoisproduto = (27 - Len(Mid(listagemPedido(itemGeral).Produtos(item).Adicionais(adicional).descricao_produto, 1, 26)))
                                espacoObrigatorios = (7 - Len(Mid(listagemPedido(itemGeral).Produtos(item).Adicionais(adicional).quantidade, 1, 6)))
                                espacoValor = (8 - Len(Mid(utilitarios.FormataMoedaBrasil(listagemPedido(itemGeral).Produtos(item).Adicionais(adicional).total, True, 2), 1, 7)))
                                cabecalho += Mid(listagemPedido(itemGeral).Produtos(item).Adicionais(adicional).codigo_produto, 1, 5) + Space(espacoAntesProduto) + Mid(listagemPedido(itemGeral).Produtos(item).Adicionais(adicional).descricao_produto, 1, 26) + Space(espacoObrigatorios + espacoDepoisproduto) + Mid(listagemPedido(itemGeral).Produtos(item).Adicionais(adicional).quantidade, 1, 6) + Space(espacoValor) + Mid(utilitarios.FormataMoedaBrasil(listagemPedido(itemGeral).Produtos(item).Adicionais(adicional).total, True, 2), 1, 7) + vbNewLine

                            Next
                        End If

                        If (listagemPedido(itemGeral).Produtos(item).Obrigatorio.Count > 0) Then
                            cabecalho += "Obrigatorio" + vbNewLine
                            For obrig As Integer = 0 To listagemPedido(itemGeral).Produtos(item).Obrigatorio.Count - 1
                                espacoAntesProduto = (6 - Len(Mid(listagemPedido(itemGeral).Produtos(item).Obrigatorio(obrig).codigo_produto, 1, 5)))
                                espacoDepoisproduto = (27 - Len(Mid(listagemPedido(itemGeral).Produtos(item).Obrigatorio(obrig).descricao_produto, 1, 26)))
                                espacoObrigatorios = (7 - Len(Mid(listagemPedido(itemGeral).Produtos(item).Obrigatorio(obrig).quantidade, 1, 6)))
                                espacoValor = (8 - Len(Mid(utilitarios.FormataMoedaBrasil(listagemPedido(itemGeral).Produtos(item).Obrigatorio(obrig).total, True, 2), 1, 7)))
                                cabecalho += Mid(listagemPedido(itemGeral).Produtos(item).Obrigatorio(obrig).codigo_produto, 1, 5) + Space(espacoAntesProduto) + Mid(listagemPedido(itemGeral).Produtos(item).Obrigatorio(obrig).descricao_produto, 1, 26) + Space(espacoObrigatorios + espacoDepoisproduto) + Mid(listagemPedido(itemGeral).Produtos(item).Obrigatorio(obrig).quantidade, 1, 6) + Space(espacoValor) + Mid(utilitarios.FormataMoedaBrasil(listagemPedido(itemGeral).Produtos(item).Obrigatorio(obrig).total, True, 2), 1, 7) + vbNewLine

                            Next

                        End If

                        ' The product note is printed emphasized on its own line. Long notes are
                        ' not truncated.
                        If (listagemPedido(itemGeral).Produtos(item).observacao_pedido <> "") Then
                            cabecalho += "Observação:" + vbNewLine
                            cabecalho += "<e>" + listagemPedido(itemGeral).Produtos(item).observacao_pedido + "</e>" + vbNewLine
                        End If
                        cabecalho += utilitarios.PreencheValorComCaracter("", "-", 48, CytaRio.PosicaoConteudo.Direita) + vbNewLine
                    Next

                Next
                ' The spacing is measured with the label "SubTotal" but printed as "Subtotal". The
                ' two have the same length, so the alignment holds.
                espacoValor = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("SubTotal", utilitarios.FormataMoedaBrasil(listagemPedido(0).subtotal, True, 2), True, False)
                cabecalho += "Subtotal" + Space(espacoValor) + "<e>" + utilitarios.FormataMoedaBrasil(listagemPedido(0).subtotal, True, 2) + "</e>" + vbNewLine
                espacoValor = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Taxa", utilitarios.FormataMoedaBrasil(listagemPedido(0).taxaEntrega, True, 2), True, False)
                cabecalho += "Taxa" + Space(espacoValor) + "<e>" + utilitarios.FormataMoedaBrasil(listagemPedido(0).taxaEntrega, True, 2) + "</e>" + vbNewLine
                espacoValor = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(listagemPedido(0).totalPedido, True, 2), True, False)
                cabecalho += "Total" + Space(espacoValor) + "<e>" + utilitarios.FormataMoedaBrasil(listagemPedido(0).totalPedido, True, 2) + "</e>" + vbNewLine

                Return cabecalho
            Catch ex As Exception

            End Try
        End Function



    End Class

End Namespace
