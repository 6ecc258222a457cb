' Copies product and digital-menu images from the local server to a web portal, and sends each
' closed cash-register shift to a web provider. Image copying downloads every file into a TempImg
' folder under the application directory and uploads that same local file.
' GerenciadorWebEnviaFechamentoCaixaTodos selects the store's closed, unsent shifts and hands each
' one to GerenciadorWebEnvioFechamentoCaixaUnico. That method gathers report tables into one
' DataSet, sends it, and on success or an "already imported" reply marks the shift integrated
' through GerenciadorWebEditaFechamento. The remaining methods update delivery discounts, portaria
' cards and zero-value sales in the local database, mostly after Inicializar and keyed by the
' store id from licenca.Cliente(0).
Imports System.Data.OleDb
Imports System.Math
Imports System.IO
Imports GwEnum.Enuns
Imports CytaRio

Partial Public Class Vendas

    ''' <summary>
    ''' Returns True once every table has been walked, even if some images failed. Failures in the
    ''' product loop are swallowed, and failures in the menu loop are logged, so True does not prove
    ''' that every image arrived. dtDados must contain a gw_produto table. Any other exception is
    ''' rethrown as a plain Exception that carries only the message.
    ''' </summary>
    Public Function EnviaImagemProvedor(ByVal dtDados As DataSet, Optional ByVal versaoSistema As VersaoSistemaEnum = VersaoSistemaEnum.Antiga) As Boolean
        Try
            Inicializar()
            Dim url As String = "https://www.gestao-pdv.example/office"
            Dim urlDestino As String = ""
            Dim arquivoFonte As String = ""
            Dim caminho As String = ""
            Dim aux() As String = Nothing
            ' The portal base URL is read through GwEnum.Urls.Le with a fallback value, which
            ' replaces the initial assignment above.
            url = GwEnum.Urls.Le("PORTAL", "http://gestao-pdv.example/office")
            ' License data is loaded only when no client is cached, because every path below
            ' indexes licenca.Cliente(0).
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            utilitarios.ObterConfigServidor()
            ' ObterConfigServidor on the line above must run first, because it supplies the server
            ' path. The old system serves images from GwApiPdv/Content and the new one from
            ' GwFuncoes, and each folder is joined to that server path.
            urlDestino = IIf(versaoSistema = VersaoSistemaEnum.Antiga, utilitarios.CaminhoCompletoServidorWamp & "/GwApiPdv/Content/", utilitarios.CaminhoCompletoServidorWamp & "/GwFuncoes/")
            For i As Integer = 0 To dtDados.Tables("gw_produto").Rows.Count - 1
                ' Products with an empty caminho_img are skipped entirely.
                If dtDados.Tables("gw_produto").Rows(i)("caminho_img") <> "" Then
                    arquivoFonte = Application.StartupPath & "\TempImg\" & dtDados.Tables("gw_produto").Rows(i)("codigo") & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"
                    caminho = dtDados.Tables("gw_produto").Rows(i)("caminho_img")
                    If versaoSistema = VersaoSistemaEnum.Nova Then
                        ' In the new version the image is read from GwFuncoes/imagens/produtos under
                        ' product code then store id, the name the product's registration saves it by.
                        arquivoFonte = Application.StartupPath & "\TempImg\" & licenca.Cliente(0).DadosFiscais.IdLoja & dtDados.Tables("gw_produto").Rows(i)("codigo") & ".jpg"
                        caminho = "imagens/produtos/" & dtDados.Tables("gw_produto").Rows(i)("codigo") & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"
                    End If
                    ' In the new version, arquivoFonte (store id first) is only checked and
                    ' deleted here. The download target below is always code then store id.
                    If File.Exists(arquivoFonte) Then File.Delete(arquivoFonte)
                    Try
                        ' For example, product code 15 with store id 3 downloads to
                        ' TempImg\153.jpg, and that same file is then uploaded. An upload happens
                        ' only when the download reports success.
                        If utilitarios.DownLoadArquivo(urlDestino & caminho, Application.StartupPath & "\TempImg\" & dtDados.Tables("gw_produto").Rows(i)("codigo") & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg") Then
                            ' The new version uploads under product code then store id.
                            If versaoSistema = VersaoSistemaEnum.Nova Then caminho = "imagens/produtos/" & dtDados.Tables("gw_produto").Rows(i)("codigo") & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"
                            ' The destination directory goes into the URL with slashes turned into
                            ' pipes, after any /GwFuncoes/ prefix is stripped. For example,
                            ' imagens/produtos/153.jpg becomes diretorio=imagens|produtos|153.jpg.
                            utilitarios.UpLoadArquivo(url & "/api/util/UploadFile/diretorio=" & Replace(Replace(caminho, "/GwFuncoes/", ""), "/", "|"), Application.StartupPath & "\TempImg\" & dtDados.Tables("gw_produto").Rows(i)("codigo") & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg")
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next
            ' This is the second pass. Only the three digital-menu tables are handled; any other
            ' table in dtDados is ignored.
            For a As Integer = 0 To dtDados.Tables.Count - 1
                Dim tabela As String = ""
                Dim campo As String = ""
                ' Each menu table has one image column: media_url for highlights, img_submenu for
                ' menu entries, and img_logo for the config.
                If dtDados.Tables(a).ToString = "gw_cardapio_digital_destaque" Or dtDados.Tables(a).ToString = "gw_cardapio_digital" Or dtDados.Tables(a).ToString = "gw_cardapio_digital_config" Then
                    Select Case dtDados.Tables(a).ToString
                        Case "gw_cardapio_digital_destaque"
                            tabela = "gw_cardapio_digital_destaque"
                            campo = "media_url"
                        Case "gw_cardapio_digital"
                            tabela = "gw_cardapio_digital"
                            campo = "img_submenu"
                        Case "gw_cardapio_digital_config"
                            tabela = "gw_cardapio_digital_config"
                            campo = "img_logo"
                    End Select
                    For b As Integer = 0 To dtDados.Tables(tabela).Rows.Count - 1
                        ' passagem lets a VIDEO highlight go through the loop one extra time for
                        ' its thumbnail_url, and never more than once.
                        Dim passagem As Boolean = True
                        ' An empty column value ends the loop before any work is done. A row
                        ' normally takes one pass, or two for a video highlight.
                        Do Until String.IsNullOrEmpty(dtDados.Tables(tabela).Rows(b)(campo).ToString)
                            ' The local file name is the last segment of the stored path. For
                            ' example, a value ending in /midia/banner.jpg is saved as
                            ' TempImg\banner.jpg.
                            aux = Split(dtDados.Tables(tabela).Rows(b)(campo).ToString, "/")
                            arquivoFonte = Application.StartupPath & "\TempImg\" & aux(aux.Length - 1)
                            caminho = dtDados.Tables(tabela).Rows(b)(campo).ToString
                            If File.Exists(arquivoFonte) Then File.Delete(arquivoFonte)
                            Try
                                ' Stored values are paths on the local server, so they are
                                ' appended directly to CaminhoCompletoServidorWamp to build the
                                ' download URL.
                                If utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & caminho, Application.StartupPath & "\TempImg\" & aux(aux.Length - 1)) Then
                                    ' The local download prefix is removed, so the rest of the
                                    ' path, pipe-separated, becomes the portal directory for the
                                    ' upload.
                                    utilitarios.UpLoadArquivo(url & "/api/util/UploadFile/diretorio=" & Replace(Replace(caminho, "/GwApiPdv/api/util/download/?arquivo=", ""), "/", "|"), Application.StartupPath & "\TempImg\" & aux(aux.Length - 1))
                                End If

                                ' After the main media file, a VIDEO highlight switches to
                                ' thumbnail_url. Continue Do re-checks the loop condition, so an
                                ' empty thumbnail still ends the loop.
                                If tabela = "gw_cardapio_digital_destaque" Then
                                    If dtDados.Tables("gw_cardapio_digital_destaque").Rows(b)("tipo") = "VIDEO" And passagem = True Then
                                        campo = "thumbnail_url"
                                        passagem = False
                                        Continue Do
                                    End If
                                End If
                                Exit Do
                            Catch ex As Exception
                                ' Errors are logged without a user prompt and only that row is
                                ' abandoned. The loop then moves on to the next row.
                                utilitarios.GravaErroGeral(ex, ModuloSistema.NAO_DEFINIDO, False)
                                Exit Do
                            End Try

                        Loop
                    Next

                End If
            Next
            Return True
        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when at least one pending shift was found, even if some failed, and False when
    ''' none was found. It returns True at once, without sending anything, when
    ''' HabilitarBaixaFechamentos is enabled.
    ''' </summary>
    Public Function GerenciadorWebEnviaFechamentoCaixaTodos() As Boolean
        Try
            Inicializar()
            Dim dt As New DataTable
            ' ObterDadosLicenca must succeed because the query and every single-shift send read
            ' licenca.Cliente(0).
            If licenca.ObterDadosLicenca = False Then Throw New System.Exception("Dados na licença não foram encontradas!")
            If configuracao.Geral.HabilitarBaixaFechamentos = True Then Return True
            ' Pending shifts are this store's closed shifts with integracao=0 and a positive
            ' closing number, taken oldest first by id.
            dt = utilitarios.RealizaConecaoMysqlDataTable("Select numero_fechamento from gw_abertura_caixa where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao=0 and fechado=1 and numero_fechamento>0 order by id asc", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    Try
                        ' A successful single send already runs the integracao=1 update itself, so
                        ' this call repeats the same update. Each shift has its own Try block: a
                        ' failure is logged and kept in _ocorrencia, which ends up holding the
                        ' last error, and the remaining shifts are still sent.
                        If GerenciadorWebEnvioFechamentoCaixaUnico(dt.Rows(i)("numero_fechamento")) Then GerenciadorWebEditaFechamento(dt.Rows(i)("numero_fechamento"))
                    Catch ex As Exception
                        utilitarios.GravaErroGeral(ex, ModuloSistema.JOB, False)
                        _ocorrencia = ex.Message
                    End Try
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sets integracao=1, which removes the shift from the pending query used by the batch method.
    ''' It returns True whenever the update does not throw.
    ''' </summary>
    Public Function GerenciadorWebEditaFechamento(ByVal numeroFechamentoCaixa As Integer) As Boolean
        Try
            Inicializar()
            If licenca.ObterDadosLicenca = False Then Throw New System.Exception("Dados na licença não foram encontradas!")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set integracao=1 where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_fechamento='" & numeroFechamentoCaixa & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' The order of steps matters here. Each report object's IdLoja and NumeroFechamento are set
    ''' just before its loader runs, because the loaders take the shift from these shared properties
    ''' rather than from arguments. Returns False when the provider rejects the data with anything
    ''' other than the "already imported" reply.
    ''' </summary>
    Public Function GerenciadorWebEnvioFechamentoCaixaUnico(ByVal numeroFechamentoCaixa As Integer) As Boolean
        Try
            Inicializar()
            Dim dtEnvioPrincipal As New DataSet
            Dim dtAuxiliar As New DataTable

            ' licenca.Cliente(0) is used without loading the license here, so it must already be
            ' loaded. The batch method does this before it loops.
            Abertura.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Abertura.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(Abertura.CarregaDadosCaixa)
            ' The shift's header table is required; without it nothing is sent and the caller gets
            ' an exception naming the shift number.
            If dtEnvioPrincipal.Tables(0).Rows.Count <= 0 Then Throw New System.Exception("Não foi possível obter os dados do fechamento do caixa: " & numeroFechamentoCaixa)
            'perdas
            dtEnvioPrincipal.Tables.Add(Relatorios.Perdas.GetPerdas(licenca.Cliente(0).DadosFiscais.IdLoja, numeroFechamentoCaixa))
            dtEnvioPrincipal.Tables.Add(Relatorios.HistoricoAlteracaoProduto.GetProdutosAlteracao(licenca.Cliente(0).DadosFiscais.IdLoja, numeroFechamentoCaixa))
            dtEnvioPrincipal.Tables.Add(Abertura.CarregaPreLancamentoPDV)
            'vendas
            Relatorios.VendasProdutos.NumeroFechamento = numeroFechamentoCaixa
            Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            dtEnvioPrincipal.Tables.Add(Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.ENVIO_FECHAMENTO_CAIXA, False, False, True, True, "", 0L, ""))
            'recebimentos
            Relatorios.Recebimentos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Relatorios.Recebimentos.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(Relatorios.Recebimentos.CarregaRecebimentos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, OpcaoAgrupamentoReccebimentosEnum.ENVIO_FECHAMENTO_CAIXA, False, True))
            'penduras
            Relatorios.Penduras.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Relatorios.Penduras.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(Relatorios.Penduras.CarregaPenduras(OpcaoConsultaRelatorioVendas.GERENCIADOR_WEB_NUMERO_FECHAMENTO, OpcaoAgrupamentoReccebimentosEnum.GERENCIADOR_WEB_FECHAMENTO, False, False, False))
            'cortesias
            Relatorios.Cortesias.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Relatorios.Cortesias.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(Relatorios.Cortesias.CarregaCortesias(OpcaoConsultaRelatorioVendas.GERENCIADOR_WEB_NUMERO_FECHAMENTO, OpcaoAgrupamentoReccebimentosEnum.GERENCIADOR_WEB_FECHAMENTO, False))
            'transferencia de valor portaria cartão
            Relatorios.TransferenciaMesaCartao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Relatorios.TransferenciaMesaCartao.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(Relatorios.TransferenciaMesaCartao.GerarTransferenciasRealizadas(OpcaoPesquisaTransferencias.GERENTE_VIRTUAL_FECHAMENTO, False))
            'troco
            Relatorios.Troco.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Relatorios.Troco.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(Relatorios.Troco.CarregaTrocoExtra(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, OpcaoAgrupamentoReccebimentosEnum.NUMERO_FECHAMENTO, False))
            'pagamentos baixados
            Relatorios.PagamentosRetiradas.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Relatorios.PagamentosRetiradas.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(Relatorios.PagamentosRetiradas.CarregaPagamentosRetiradas(PagamentoRetiradaOpcao.TODOS, OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, OpcaoAgrupamentoPagamentoRetiradaEnum.PAGAMENTO_LISTAGEM, False))
            'DESCONTOS
            Abertura.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(DescontoCarregaListagemDesconto(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO))
            'repique
            Relatorios.Repique.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Relatorios.Repique.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(Relatorios.Repique.CarregaRepiques(OpcaoConsultaRelatorioVendas.GERENCIADOR_WEB_NUMERO_FECHAMENTO, OpcaoAgrupamentoRepique.GERENCIADOR_WEB_FECHAMENTO, False, True))
            'Pré Lançamento
            FechamentoCaixa.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' The pre-launch listing takes the shift number as an argument and is always loaded
            ' with the old-version option.
            dtEnvioPrincipal.Tables.Add(FechamentoCaixa.FechamentoCarregaListagemPreLancamento(numeroFechamentoCaixa, 0, VersaoSistemaEnum.Antiga))
            'movimento pendentes
            FechamentoCaixa.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(FechamentoCaixa.MovimentoPendenteListagem)
            'historico taxa de entrega app
            FechamentoCaixa.NumeroFechamento = numeroFechamentoCaixa
            dtEnvioPrincipal.Tables.Add(HistoricoTaxasEntregaApp(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO))

            FechamentoCaixa.NumeroFechamento = numeroFechamentoCaixa
            ' The grouping table is kept in dtAuxiliar so that after a successful send the same
            ' rows can be flagged as exported.
            dtAuxiliar = FechamentoCaixa.GetAgruparDesagruparPendente()
            dtEnvioPrincipal.Tables.Add(dtAuxiliar)
            ' The asynchronous provider call is waited on with GetAwaiter().GetResult(). When it
            ' fails, utilitarios.Ocorrencia holds the provider's reply, which is checked below.
            If utilitarios.GerenciadorWebEnviaDadosProvedor(dtEnvioPrincipal, SetorEnvioFechamentoEnum.TODOS, False, 0L, Nothing).GetAwaiter.GetResult Then

                GerenciadorWebEditaFechamento(numeroFechamentoCaixa)
                FechamentoCaixa.EditarAgrupadorDesagrupadoExportado(dtAuxiliar)
                ' Manager sales are updated only when one of the loaders produced a table named
                ' gw_vendas_gerente.
                If IsNothing(dtEnvioPrincipal.Tables("gw_vendas_gerente")) = False Then GerenteVirtualEditaPendentesGerenciador(dtEnvioPrincipal.Tables("gw_vendas_gerente"))
                Return True
            Else
                ' Either form of the "already imported" reply counts as success. The shift is
                ' marked integrated so the batch job stops resending it.
                If utilitarios.Ocorrencia = "FECHAMENTO JA IMPORTADO" Or utilitarios.Ocorrencia = "Retorno Provedor Envio Fechamento: FECHAMENTO JA IMPORTADO" Then
                    GerenciadorWebEditaFechamento(numeroFechamentoCaixa)
                    If IsNothing(dtEnvioPrincipal.Tables("gw_vendas_gerente")) = False Then GerenteVirtualEditaPendentesGerenciador(dtEnvioPrincipal.Tables("gw_vendas_gerente"))

                    Return True
                End If
            End If

            Return False
        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only NUMERO_FECHAMENTO runs a query, matching numero_abertura against
    ''' Abertura.NumeroFechamento. Any other option returns an empty table, but it is still named
    ''' gw_desconto_produto, so the send DataSet always gets a table under that name.
    ''' </summary>
    Public Function DescontoCarregaListagemDesconto(ByVal opcao As OpcaoConsultaRelatorioVendas) As DataTable
        Try
            Inicializar()
            Dim dt As New DataTable
            Dim campos As String = " * "
            If licenca.ObterDadosLicenca = False Then Throw New System.Exception("Não foi possível obter os dados da licença!")
            Select Case opcao
                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from gw_desconto_produto where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_abertura='" & Abertura.NumeroFechamento & "' order by id asc", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            End Select
            dt.TableName = "gw_desconto_produto"
            Return dt
        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Spreads a fixed discount over an open delivery order's items in proportion to each item's
    ''' subtotal. It returns False and changes nothing when the order number or the discount is not
    ''' positive.
    ''' </summary>
    <Obsolete("METODO SOMENTE PODE SER USADO PARA A VERSÃO ANTIGA DO SISTEMA --  NÃO ULTILIZE PARA A VERSÃO NOVA --")>
    Public Function RealizaDescontoVersaoAntiga(ByVal numeroPedidoDelivery As Long, ByVal valorDesconto As Decimal) As Boolean
        Try
            Inicializar()
            Dim dt As New DataTable
            Dim descontoConvertidoProduto As Decimal = 0
            Dim acumulador As Decimal = 0
            Dim porcentagemDesconto As Decimal = 0
            Dim acumuladorBase As Decimal = 0
            Dim valorCalculo As Decimal = 0
            If numeroPedidoDelivery > 0 Then
                If valorDesconto > 0 Then

                    dt = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_pedidodelivery_local where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedidoDelivery & "' and baixa=0", TipoConexaoBancoDados.LOCAL, "").GetAwaiter.GetResult
                    For i As Integer = 0 To dt.Rows.Count - 1
                        ' The base for the percentage is the sum of total_produto over the order's
                        ' unsettled items.
                        acumuladorBase += CDec(dt.Rows(i)("total_produto"))
                    Next
                    ' The percentage is rounded to 2 decimals before it is applied. Because of
                    ' this, the item discounts added together may differ slightly from
                    ' valorDesconto.
                    porcentagemDesconto = utilitarios.AchaPorcentagem(acumuladorBase, valorDesconto, 2)
                    For i As Integer = 0 To dt.Rows.Count - 1
                        descontoConvertidoProduto = utilitarios.CalculaPorcentagem(dt.Rows(i)("subtotal"), porcentagemDesconto)
                        ' The new item total is the subtotal minus that item's discount. For
                        ' example, subtotal 80 with a discount of 4 stores desconto=4 and
                        ' total_produto=76.
                        valorCalculo = utilitarios.FormataMoedaBrasil(CDec(dt.Rows(i)("subtotal")) - descontoConvertidoProduto, True, 2)
                        utilitarios.RealizaConecaoMysqlDataTableAsync("update gw_pedidodelivery_local set desconto='" & utilitarios.FormataMoedaMysql(descontoConvertidoProduto, 2, True) & "',total_produto='" & utilitarios.FormataMoedaMysql(valorCalculo, 2, True) & "' where id='" & dt.Rows(i)("id") & "'", TipoConexaoBancoDados.LOCAL, "").GetAwaiter.GetResult
                        ' acumulador adds up the discounts actually written, so it can be compared
                        ' with the requested amount.
                        acumulador += descontoConvertidoProduto
                    Next
                    If acumulador <> valorDesconto Then
                    End If
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds the card linked to a table: validated, not blocked, not settled, not a master card,
    ''' and tied to a client. Returns 0 when none matches. With several matches, the first returned
    ''' row wins, since the query has no ordering.
    ''' </summary>
    Public Function PortariaObterComanda(ByVal mesa As Integer) As Integer
        Try
            Inicializar()
            Dim dt As DataTable
            If mesa <= 0 Then Throw New System.Exception("Mesa inválida!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("select numero_cartao from gw_portaria_cadastro where excluido=0 and mesa_vinculacao='" & mesa & "' and validado=1 and bloqueado=0 and codigo_cliente>0 and baixa=0 and cartao_master=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            If dt.Rows.Count <= 0 Then Return 0
            Return dt.Rows(0)("numero_cartao")
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub PortariaAlteraLimite(ByVal idRegistro As Long, ByVal valor As Decimal, ByVal codigoOperador As Long, ByVal nomeOperador As String)
        Try
            Inicializar()
            ' Backslashes are doubled before single quotes are doubled, so the operator name stays
            ' inside its quoted SQL literal. The update also records the operator and the current
            ' server-format date and time.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set limite='" & utilitarios.FormataMoedaMysql(valor, 2, True) & "',codigo_operador='" & codigoOperador & "',nome_operador='" & Replace(Replace(nomeOperador, "\", "\\"), "'", "''") & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where id='" & idRegistro & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Settles every open sale stored under the card number in the mesa column and assigns it to
    ''' the given closing number. A non-positive card number does nothing.
    ''' </summary>
    Public Sub PortariaBaixaVips(ByVal cartao As Long, ByVal numeroFechamento As Long)
        Try
            Inicializar()
            If cartao <= 0 Then Exit Sub
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set baixa=1,numero_abertura_caixa='" & numeroFechamento & "' where excluido=0 And baixa=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & cartao & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Settles a sale that has no consumption. It records a cash receipt of 1 so the normal closing
    ''' steps run, then zeroes the amounts on the settled rows. Only card sales also refresh the
    ''' portaria card before the shared steps.
    ''' </summary>
    Public Sub BaixaVendaSemConsumo()
        Try
            Recebimento.Tipo = "ESPECIE"
            Recebimento.Descricao = "DINHEIRO"
            ' This nominal amount of 1 goes through GravaRecebimentoCaixa. The later
            ' gw_caixa_detalha update then sets valor back to 0.
            Recebimento.Valor = 1
            cadastro.FormasRecebimento.Tipo = "ESPECIE"
            cadastro.FormasRecebimento.Descricao = "DINHEIRO"
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.MESA, ModuloSistema.DELIVERY
                    'nao faz aqui
                Case ModuloSistema.CARTAO
                    PortariaVerificaCartaoGerado(LancamentoDados.MesaCartao, True) 'para atualizar o limite quando fechado o cartao
                Case ModuloSistema.BALCAO
                    'nao faz nada
            End Select
            ' The calls must stay in this order, because the zeroing updates below match only rows
            ' with baixa=1 and so have to run after ConcluiBaixa.
            GravarProdutoSemConsumo(LancamentoDados.MesaCartao)
            GravaNumeroPessoas(False, True)
            GravaRecebimentoCaixa(True)
            ConcluiBaixa(0L)
            ' Zeroes every amount and sets numero_pessoas=1 on this order's settled rows for the
            ' same table or card. gw_caixa_detalha gets the same treatment next.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set valor_unitario=0, subtotal=0, total=0, servico=0, total_com_servico=0, numero_pessoas=1 where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=1 and numero_pedido='" & LancamentoDados.NumeroPedido & "' and mesa='" & LancamentoDados.MesaCartao & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set valor=0, valor_bruto=0, subtotal_venda=0, total_venda=0, servico_bruto=0, servico_liquido=0, servico_diferenca=0, total_com_servico=0, numero_pessoas=1 where excluido=0 and baixa=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and mesa='" & LancamentoDados.MesaCartao & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
