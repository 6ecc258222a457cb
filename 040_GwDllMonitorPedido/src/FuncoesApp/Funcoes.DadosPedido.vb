' Turns stored platform orders from gw_vendas_ifood into the shared pedidos list, checks their
' products, payment and import state, builds the product grid for the screen, and moves orders to
' dispatched on each platform. CarregaJsonClasse is the entry path: it loads one stored order,
' converts it, and passes each resulting order through ValidaDadosDoPedido, which may re-confirm
' it through ConfirmarPedidoAppProvedor and record a problem with EditaStatusPedidoErro.
' CarregaProdutoPedido reads the pedidos list filled there, so it gives a grid only after a
' successful load. The platform clients (ifood, iFoodMerchantV_1_0, OpenDelivery, deliveryDireto)
' are shared fields created on first use. Most queries index licenca.Cliente(0), so licence data
' must already be loaded.
Imports System.Data.Odbc
Imports Newtonsoft.Json
Imports System.Threading.Tasks
Imports MireVel.Configuracao
Imports GwDllImpressor.Impressao
Imports CytaRio
Imports GwEnum.Utilitarios
Imports GwEnum.Vendas
Imports TorvaBex
Imports GwCadastro
Imports GwCadastro.Produtos
Imports GwCadastro.Cadastro
Imports GwEnum.Cadastro
Imports GwDllMonitorPedido.OpenDelivery
Imports GwDllMonitorPedido.AnotaAi
Imports GwDllMonitorPedido.iFood
Imports GwLicenca
Imports GwEnum.Fiscal
Imports GwEnum.EmissaoDocumentoFiscal

Namespace FuncoesApp
    Partial Public Class Funcoes

#If DUPLICADO Then ' one copy is built: EscaparTextoSql in FuncoesApp.vb
        ''' <summary>
        ''' Doubles backslashes and single quotes for a quoted MySQL literal. Nothing becomes an
        ''' empty string, so a missing value is written as ''.
        ''' </summary>
        Private Function EscaparTextoSql(ByVal valor As String) As String
            If valor Is Nothing Then
                Return ""
            End If
            Return valor.Replace("\", "\\").Replace("'", "''")
        End Function
#End If

        ''' <summary>
        ''' Finds or creates the product's row for this store, then stamps it with the current date
        ''' and time, the escaped description and a blocked/unblocked label. It returns True or
        ''' throws.
        ''' </summary>
        Private Function GravaProdutoStatus(ByVal statusOperacao As statusOperacaoLojaEnum, ByVal codigoProduto As Decimal, ByVal descricaoProduto As String) As Boolean
            Try
                Dim dtProdutoStatus As New DataTable

                Dim idProduto As Integer = 0
                ' Looks the product up by store and product code. On a miss, the code inserts the
                ' row and selects again, because the insert call does not hand back the new id.
                dtProdutoStatus = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood_produto where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_produto='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                If dtProdutoStatus.Rows.Count > 0 Then
                    idProduto = dtProdutoStatus.Rows(0)("id")
                Else
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_ifood_produto (idloja,codigo_produto) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & codigoProduto & "')", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                    dtProdutoStatus = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood_produto where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_produto='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                    If dtProdutoStatus.Rows.Count > 0 Then
                        idProduto = dtProdutoStatus.Rows(0)("id")
                    Else
                        ' Reached only when the row still cannot be found right after the insert.
                        Throw New Exception("Não foi possível selecionar o id da gravação do status!")
                    End If
                End If

                ' AVAILABLE gives "Desbloqueado". Every other status gives "Bloqueado".
                Dim placeHolderStatus As String = IIf(statusOperacao = statusOperacaoLojaEnum.AVAILABLE, "Desbloqueado", "Bloqueado")
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood_produto set data_operacao='" & utilitarios.ObterDataHoraPadraoMysql & "',descricao='" & EscaparTextoSql(descricaoProduto) & "',status='" & placeHolderStatus & "' where id='" & idProduto & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                Return True
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Maps the stored empresa text to the player enum. Some players accept both the spaced and
        ''' the underscored spelling, e.g. "OPEN DELIVERY" and "OPEN_DELIVERY" both give
        ''' OPEN_DELIVERY, while "APP TERCEIROS" and "GW MOBILE" match only with the space. Any
        ''' other text throws "Player não homologado!", which callers such as CarregaJsonClasse pass
        ''' on.
        ''' </summary>
        Public Function ObterEnumPlayer(ByVal player As String) As PlayerAppEnum
            Try
                Select Case player
                    Case "ANOTA_AI", "ANOTA AI" : Return PlayerAppEnum.ANOTA_AI
                    Case "APP TERCEIROS" : Return PlayerAppEnum.APP_TERCEIROS
                    Case "EVRAFEN" : Return PlayerAppEnum.EVRAFEN
                    Case "IFOOD" : Return PlayerAppEnum.IFOOD
                    Case "GW MOBILE" : Return PlayerAppEnum.GW_MOBILE
                    Case "DELIVERY DIRETO", "DELIVERY_DIRETO" : Return PlayerAppEnum.DELIVERY_DIRETO
                    Case "IFOOD_2" : Return PlayerAppEnum.IFOOD_2
                    Case "OPEN DELIVERY", "OPEN_DELIVERY" : Return PlayerAppEnum.OPEN_DELIVERY
                    Case "RAPPI" : Return PlayerAppEnum.RAPPI
                    Case Else
                        Throw New Exception("Player não homologado!")
                End Select
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Returns True when a row exists for this store and correlationId, and False otherwise. It
        ''' also returns True when validation flags the order, because the results of
        ''' ValidaDadosDoPedido are not checked.
        ''' </summary>
        Public Function CarregaJsonClasse(ByVal correlationId As String) As Boolean
            Try

                ' Loads licence data first, because the query below needs the store id from
                ' licenca.Cliente(0).
                If Not licenca.ObterDadosLicenca Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If

                Dim dtPedido As New DataTable

                dtPedido = utilitarios.RealizaConecaoMysqlDataTable("select json,empresa from gw_vendas_ifood where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and correlationId='" & EscaparTextoSql(correlationId) & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

                If dtPedido.Rows.Count > 0 Then
                    ' Only the first matching row is read. An unknown empresa throws here, before
                    ' pedidos is replaced.
                    Select Case ObterEnumPlayer(dtPedido.Rows(0)("empresa"))
                        Case PlayerAppEnum.IFOOD
                            ' The empty list is replaced at once by the converter's result, so
                            ' pedidos holds only this order's data.
                            pedidos = New List(Of cls_pedido_geral)
                            pedidos = ifood.PreparaPedidoParaClasseGeral(dtPedido.Rows(0)("json"))
                        ' Every player except IFOOD, including IFOOD_2, goes through the gwMobile
                        ' converter.
                        Case Else
                            pedidos = New List(Of cls_pedido_geral)
                            pedidos = gwMobile.PreparaPedidoParaClasseGeral(dtPedido.Rows(0)("json"))
                    End Select

                    ' Each order is validated in turn. Validation can confirm it with its platform
                    ' and write ocorrencia columns.
                    For j = 0 To pedidos.Count - 1
                        ValidaDadosDoPedido(pedidos(j))
                    Next

                    Return True

                End If

                Return False

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Builds one grid row per product, followed by rows for its Montagem, Adicionais and
        ''' Obrigatorio items. An empty pedidos list gives Nothing instead of an empty table.
        ''' </summary>
        Public Function CarregaProdutoPedido() As DataTable
            Try

                If Not pedidos.Count > 0 Then
                    Return Nothing
                End If

                Dim dtProdutos As New DataTable
                Dim total_pedido As Decimal = 0
                Dim codigo_pdv As String = ""
                Dim observacao As String = ""

                ' Rows.Add fills columns by position, so the order of these six columns must match
                ' every Rows.Add call below.
                dtProdutos.Columns.Add("Código Pdv.", GetType(String))
                dtProdutos.Columns.Add("Qtd.", GetType(Decimal))
                dtProdutos.Columns.Add("Item.", GetType(String))
                dtProdutos.Columns.Add("Observação", GetType(String))
                dtProdutos.Columns.Add("Ocorrência", GetType(String))
                dtProdutos.Columns.Add("Preço", GetType(Decimal))


                For x As Integer = 0 To pedidos.Count - 1
                    total_pedido = pedidos(x).totalPedido
                    For i As Integer = 0 To pedidos(x).Produtos.Count - 1

                        ' Only main product rows carry the order's ocorrencia text, and their
                        ' price is total_com_servico. Item rows get an empty ocorrencia and their
                        ' valor_unitario.
                        dtProdutos.Rows.Add(pedidos(x).Produtos(i).codigo_produto, pedidos(x).Produtos(i).quantidade, pedidos(x).Produtos(i).descricao_produto, pedidos(x).Produtos(i).observacao_pedido, pedidos(x).ocorrencia, pedidos(x).Produtos(i).total_com_servico)

                        ' Montagem, Adicionais and Obrigatorio must not be Nothing here.
                        ' ValidaDadosDoPedido fills in only Adicionais when it is missing.
                        If pedidos(x).Produtos(i).Montagem.Count > 0 Then
                            For m As Integer = 0 To pedidos(x).Produtos(i).Montagem.Count - 1
                                dtProdutos.Rows.Add(pedidos(x).Produtos(i).Montagem(m).codigo_produto, pedidos(x).Produtos(i).Montagem(m).quantidade, pedidos(x).Produtos(i).Montagem(m).descricao_produto, pedidos(x).Produtos(i).Montagem(m).observacao_pedido, "", pedidos(x).Produtos(i).Montagem(m).valor_unitario)
                            Next
                        End If

                        If pedidos(x).Produtos(i).Adicionais.Count > 0 Then
                            For a As Integer = 0 To pedidos(x).Produtos(i).Adicionais.Count - 1
                                dtProdutos.Rows.Add(pedidos(x).Produtos(i).Adicionais(a).codigo_produto, pedidos(x).Produtos(i).Adicionais(a).quantidade, pedidos(x).Produtos(i).Adicionais(a).descricao_produto, pedidos(x).Produtos(i).Adicionais(a).observacao_pedido, "", pedidos(x).Produtos(i).Adicionais(a).valor_unitario)
                            Next
                        End If

                        If pedidos(x).Produtos(i).Obrigatorio.Count > 0 Then
                            For o As Integer = 0 To pedidos(x).Produtos(i).Obrigatorio.Count - 1
                                dtProdutos.Rows.Add(pedidos(x).Produtos(i).Obrigatorio(o).codigo_produto, pedidos(x).Produtos(i).Obrigatorio(o).quantidade, pedidos(x).Produtos(i).Obrigatorio(o).descricao_produto, pedidos(x).Produtos(i).Obrigatorio(o).observacao_pedido, "", pedidos(x).Produtos(i).Obrigatorio(o).valor_unitario)
                            Next
                        End If

                    Next
                Next

                Return dtProdutos
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

        Private Function PreencheProdutosListagem(ByVal dtDados As DataTable) As Boolean
            Try

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Gives every column of each row for this store and correlationId, with the oldest id
        ''' first.
        ''' </summary>
        Public Function CarregaDadosPedidoPeloId(ByVal correlationId As String) As DataTable
            Try

                Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_ifood where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and correlationId='" & EscaparTextoSql(correlationId) & "' order by id asc", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Checks every product and sub-item against the registry, then the payment, then reads the
        ''' stored status. If a PLACED or INTEGRATED order already exists as a local sale, the code
        ''' records an "already imported" message and confirms it again with its platform. Any
        ''' recorded message is written through EditaStatusPedidoErro, and the result is then False.
        ''' The local _ocorrencia hides the class field of the same name only inside this method.
        ''' ConfirmarPedidoAppProvedor still tests the field.
        ''' </summary>
        Public Function ValidaDadosDoPedido(ByVal pedido As cls_pedido_geral) As Boolean
            Try
                Dim opcionaisNaoCadastrada As Boolean = False
                Dim valor_unitario As Decimal = 0
                Dim _ocorrencia = ""
                ' A missing product list becomes empty, so the count check and loops below can
                ' run.
                If IsNothing(pedido.Produtos) Then
                    pedido.Produtos = New List(Of cls_produtos)
                End If

                If pedido.Produtos.Count > 0 Then
                    For p As Integer = 0 To pedido.Produtos.Count - 1
                        VerificaProdutoCadastrado(pedido.Produtos(p).codigo_produto, pedido.Produtos(p).descricao_produto, pedido)
                        ' Unlike Adicionais, Montagem and Obrigatorio get no Nothing guard here.
                        For m As Integer = 0 To pedido.Produtos(p).Montagem.Count - 1
                            VerificaProdutoCadastrado(pedido.Produtos(p).Montagem(m).codigo_produto, pedido.Produtos(p).Montagem(m).descricao_produto, pedido)
                        Next

                        'Verifica adicionais
                        If IsNothing(pedido.Produtos(p).Adicionais) Then
                            pedido.Produtos(p).Adicionais = New List(Of cls_produtos_adicionais)
                        End If

                        For opc As Integer = 0 To pedido.Produtos(p).Adicionais.Count - 1
                            VerificaProdutoCadastrado(pedido.Produtos(p).Adicionais.Item(opc).codigo_produto, pedido.Produtos(p).Adicionais.Item(opc).descricao_produto, pedido)
                        Next

                        'Verifica produtos obrigatorios
                        For ob As Integer = 0 To pedido.Produtos(p).Obrigatorio.Count - 1
                            VerificaProdutoCadastrado(pedido.Produtos(p).Obrigatorio(ob).codigo_produto, pedido.Produtos(p).Obrigatorio(ob).descricao_produto, pedido)
                        Next
                    Next

                End If


                ValidaFormaPagamento(pedido)

                ' A missing row or an empty stored code both read as PLACED.
                pedido.statusPedido = ObterStatusPedido(pedido.numeroGuid)

                If pedido.statusPedido = StatusPollingEnum.PLACED Or pedido.statusPedido = StatusPollingEnum.INTEGRATED Then
                    ' The duplicate check matches the local sale by guid, system version, player,
                    ' identification, sequence and app type.
                    If vendas.DeliveryVerificaPedidoExistente(TorvaBex.OpcaoPesquisaProdutosVendidos.NUMERO_PEDIDO, pedido.numeroGuid, _versaoSistema, pedido.playerApp.ToString(), pedido.identificacaoPedido, pedido.sequencia, pedido.tipoApp.ToString()) Then
                        _ocorrencia = $"Pedido já importado Nº: {pedido.referencia}"

                        If pedido.ocorrencia = "" Then
                            pedido.ocorrencia = _ocorrencia
                        Else
                            pedido.ocorrencia += vbNewLine & _ocorrencia
                        End If

                        ' importacaoAutomatica is True, so a successful confirmation also forces
                        ' the stored code to CONFIRMED and sets pedido_importado=1.
                        If ConfirmarPedidoAppProvedor(pedido.playerApp, pedido.numeroGuid, True, 0, False) = False Then

                            ' _ocorrencia already holds the "already imported" text here, so the
                            ' failure message is appended after a line break.
                            If _ocorrencia = "" Then
                                _ocorrencia = $"Não foi possivel confirmar o pedido nº: {pedido.referencia} no provedor do app: {pedido.playerApp.ToString()}"
                            Else
                                _ocorrencia &= vbNewLine & $"Não foi possivel confirmar o pedido nº: {pedido.referencia} no provedor do app: {pedido.playerApp.ToString()}"
                            End If

                            If pedido.ocorrencia = "" Then
                                pedido.ocorrencia = $"Não foi possivel confirmar o pedido nº: {pedido.referencia} no provedor do app: {pedido.playerApp.ToString()}"
                            Else
                                pedido.ocorrencia += vbNewLine & $"Não foi possivel confirmar o pedido nº: {pedido.referencia} no provedor do app: {pedido.playerApp.ToString()}"
                            End If

                        End If
                    End If
                End If

                ' An already imported order therefore returns False even when its re-confirmation
                ' succeeds.
                If _ocorrencia <> "" Then
                    Select Case pedido.playerApp
                        ' IFOOD, DELIVERY_DIRETO and IFOOD_2 rows are keyed by numeroGuid. All
                        ' other players are keyed by numeroReferencia.
                        Case PlayerAppEnum.IFOOD, PlayerAppEnum.DELIVERY_DIRETO, PlayerAppEnum.IFOOD_2 : EditaStatusPedidoErro(True, pedido.numeroGuid, _ocorrencia)
                        Case Else : EditaStatusPedidoErro(True, pedido.numeroReferencia, _ocorrencia)
                    End Select
                    Return False
                End If

                Return True

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Sets or clears the error flag of an order row for this store. It does nothing when the
        ''' row is missing, and it returns True unless a query throws.
        ''' </summary>
        Public Function EditaStatusPedidoErro(ByVal habilitar As Boolean, ByVal numeroBase As String, ByVal ocorrenciaErro As String) As Boolean
            Try

                Dim dtVenda As New DataTable

                If IsNothing(licenca) Then
                    licenca = New GwLicenca.Gw.Licenca
                End If

                ' Loads licence data only when no client entries are present, because Cliente(0)
                ' is indexed below.
                If Not licenca.Cliente.Count > 0 Then
                    licenca.ObterDadosLicenca()
                End If


                dtVenda = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_ifood where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and correlationId='" & EscaparTextoSql(numeroBase) & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

                If dtVenda.Rows.Count > 0 Then
                    ' An error is recorded only while ocorrencia_texto is still NULL, so the first
                    ' message stays and later ones are dropped.
                    If IsDBNull(dtVenda.Rows(0)("ocorrencia_texto")) And habilitar Then
                        ' habilitar is True in this branch, so the IIf always writes 1.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set ocorrencia=" & IIf(habilitar, 1, 0) & ",ocorrencia_texto='" & EscaparTextoSql(ocorrenciaErro) & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and correlationId='" & EscaparTextoSql(numeroBase) & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                    ElseIf habilitar = False Then
                        ' Clearing resets only the flag to 0. The stored ocorrencia_texto is kept,
                        ' so a later error on this order is not recorded.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set ocorrencia=0 where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and correlationId='" & EscaparTextoSql(numeroBase) & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                    End If
                End If

                Return True
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Turns the stored code text into a status through the iFood client's mapping. That client
        ''' is created here even for orders from other platforms.
        ''' </summary>
        Private Function ObterStatusPedido(ByVal numeroPedido As String) As StatusPollingEnum
            Try

                Dim dtStatus As New DataTable

                If IsNothing(ifood) Then
                    ifood = New FuncoesPedidosIFOOD
                End If

                dtStatus = utilitarios.RealizaConecaoMysqlDataTable("select code from gw_vendas_ifood where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and correlationId='" & EscaparTextoSql(numeroPedido) & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

                If dtStatus.Rows.Count > 0 Then
                    If dtStatus.Rows(0)("code") = "" Then
                        Return StatusPollingEnum.PLACED
                    Else
                        Return ifood.ObterCodePolling(dtStatus.Rows(0)("code"))
                    End If
                End If

                ' A missing row counts as PLACED, so ValidaDadosDoPedido still runs the duplicate
                ' check on it.
                Return StatusPollingEnum.PLACED

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Moves an order to dispatched on its platform. The result is True only when the platform
        ''' accepts the change. Task results are read with .Result, so the thread blocks, and any
        ''' failure is rethrown as a plain Exception that keeps only its message.
        ''' </summary>
        Public Function ExpedirPedido(ByVal appPedido As PlayerAppEnum, ByVal numeroReferencia As String) As Boolean
            Try

                If IsNothing(deliveryDireto) Then
                    deliveryDireto = New cls_funcoes_delivery_direto
                End If

                Select Case appPedido
                    Case PlayerAppEnum.IFOOD : Return ifood.Dispatch(numeroReferencia)
                    ' GW_MOBILE does nothing and falls through to the final False.
                    Case PlayerAppEnum.GW_MOBILE
                    Case PlayerAppEnum.DELIVERY_DIRETO
                        ' A refusal falls through to the final False, and the local row is not
                        ' touched.
                        If deliveryDireto.AlterarStatusPedido(CInt(numeroReferencia), StatusPollingEnum.DISPATCHED).Result Then
                            Return True
                        End If
                    Case PlayerAppEnum.IFOOD_2

                        If IsNothing(iFoodMerchantV_1_0) Then
                            iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
                        End If

                        ' The local row is set to DISPATCHED and the pending events are
                        ' acknowledged only after the platform accepts.
                        If iFoodMerchantV_1_0.SetDispatch(numeroReferencia).Result Then
                            AlterarStatusPedido(StatusPollingEnum.DISPATCHED, numeroReferencia)

                            DescartarEventosIfoodAPI(numeroReferencia)

                            Return True
                        End If

                    Case PlayerAppEnum.ANOTA_AI
                        Dim anotaAi As cls_funcoes_pedido_anota_ai
                        Dim sucesso As Boolean = False

                        ' Each ANOTA AI configuration row gets its own client built from its
                        ' merchant_id. The result is True if any of them accepts PRONTO.
                        For Each row As DataRow In configuracao.Geral.DtAppTerceiros.Select("empresa='ANOTA AI'")
                            anotaAi = New cls_funcoes_pedido_anota_ai(row("merchant_id"))
                            If anotaAi.AlteraStatusPedido(AnotaAiStatusPedido.PRONTO, numeroReferencia, "") Then
                                AlterarStatusPedido(StatusPollingEnum.DISPATCHED, numeroReferencia)
                                sucesso = True
                            End If
                        Next

                        Return sucesso

                    Case PlayerAppEnum.OPEN_DELIVERY
                        Dim sucesso As Boolean = False

                        For Each row As DataRow In configuracao.Geral.DtAppTerceiros.Select("empresa='OPEN DELIVERY'")

                            ' The client is built from the first matching row's id and reused for
                            ' later rows.
                            If IsNothing(OpenDelivery) Then
                                OpenDelivery = ObterInstanciaOpenDelivery(row("id"))
                            End If

                            Dim dtPedido As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT json_original, code FROM gw_vendas_ifood WHERE correlationId='" & EscaparTextoSql(numeroReferencia) & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

                            If dtPedido.Rows.Count > 0 Then
                                If Not IsDBNull(dtPedido.Rows(0)("json_original")) Then
                                    ' Only orders stored as CONFIRMED are dispatched. The stored
                                    ' original JSON rebuilds the Order object that the platform
                                    ' call needs.
                                    If dtPedido.Rows(0)("code") = "CONFIRMED" Then
                                        Dim pedidoOpen As GwDllMonitorPedido.OpenDelivery.Order.Order = JsonConvert.DeserializeObject(Of GwDllMonitorPedido.OpenDelivery.Order.Order)(dtPedido.Rows(0)("json_original"))
                                        sucesso = OpenDelivery.AlterarStatus(pedidoOpen, StatusPollingEnum.DISPATCHED)
                                        If sucesso Then
                                            AlterarStatusPedido(StatusPollingEnum.DISPATCHED, numeroReferencia)
                                        End If
                                    End If
                                End If
                            End If
                        Next

                        ' With several OPEN DELIVERY rows, this holds the answer to the last call
                        ' that was made.
                        Return sucesso
                End Select


                ' Reached by GW_MOBILE, by refused IFOOD_2 or DELIVERY_DIRETO calls, and by any
                ' player not listed above.
                Return False
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

    End Class
End Namespace
