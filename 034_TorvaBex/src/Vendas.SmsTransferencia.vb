' Records SMS sends for counter orders and moves table order items from one table to another, all
' through SQL text run by utilitarios against the default connection. SmsEditaEnvio stamps every
' sold item of the current order password with the send operator, a send count and the elapsed
' time since the order. MesaGravaProdutoTbTransferencia writes one gw_trans_mesas row per
' transferred item, logs the move for both tables and then calls TransfereKds.
' MesaEditaMesaDestinoTransferencia repoints one gw_vendas row at the destination table and order.
' Every method calls Inicializar first and reads shared state from LancamentoDados, licenca and
' Abertura.
Imports MireVel
Imports GwEstoqueFuncoes
Imports System.Data.SqlClient
Imports GwEstoque
Imports GwTef
Imports GwFiscal
Imports GwCadastro
Imports CytaRio
Imports GwKdsFuncoes
Imports GwEnum
Imports GwKdsDll.KDS_Class_Lib
Imports RestSharp
Imports Newtonsoft.Json
Imports TorvaBex.Convert
Imports GwFormControles
Imports Ionic.Zip
Imports GwValetDLL
Imports GwValetDLL.CamadaDados.Vendas
Imports DevExpress.XtraCharts

Partial Public Class Vendas

    ''' <summary>
    ''' Only the BALCAO module does any work; for other modules it returns True without touching the
    ''' database. It needs a positive SenhaPedido and loaded license data, otherwise it throws.
    ''' </summary>
    Public Function SmsEditaEnvio() As Boolean
        Try
            Inicializar()
            If LancamentoDados.SenhaPedido <= 0 Then Throw New System.Exception("Numero da senha inválida!")
            If (Not licenca.ObterDadosLicenca()) Then Throw New System.Exception("Não foi possível selecionar os dados da licença!")
            ' The server clock is read once, so every row updated below is measured against the
            ' same current time.
            utilitarios.ObterDataHoraServidor(False)
            Dim dtProdutos As New DataTable
            ' Starts at 1 so the stored count is the row's previous count plus one: a row with
            ' sms_qtd_envio 2 is saved as 3. It is reset to 1 after each row.
            Dim qtdEnvio As Integer = 1
            Dim dataHoraAtual As Date = utilitarios.DataHoraServidor
            Dim dataHoraSacola As Date = utilitarios.DataHoraServidor
            Dim diferenca As TimeSpan
            Dim textoDiferenca As String
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO

                    ' The listing must supply the sms_qtd_envio, datahora_pedido and id columns
                    ' that the loop reads.
                    dtProdutos = CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, True, False, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)
                    If (dtProdutos.Rows.Count > 0) Then
                        For i As Integer = 0 To dtProdutos.Rows.Count - 1
                            qtdEnvio = qtdEnvio + CInt(dtProdutos.Rows(i)("sms_qtd_envio"))
                            dataHoraSacola = dtProdutos.Rows(i)("datahora_pedido")
                            diferenca = dataHoraAtual.Subtract(dataHoraSacola)
                            ' Uses the Days, Hours and Minutes components, not totals: an order
                            ' placed 1 day, 2 hours and 30 minutes ago gives "1 Dia(s) 2 Hora(s)
                            ' 30 Min".
                            textoDiferenca = diferenca.Days & " Dia(s) " & diferenca.Hours & " Hora(s) " & diferenca.Minutes & " Min"
                            ' produto_tempo_realizado stores total whole minutes from DateDiff, so
                            ' the same 1 day 2 h 30 min example stores 1590. The update only hits
                            ' the non-deleted row with this store, order password and row id.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set sms_enviado=1,sms_enviado_data='" & utilitarios.ObterDataHoraPadraoMysql() & "',sms_codigo_operador='" & Abertura.CodigoOperadorAbertura & "',sms_nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "',sms_qtd_envio='" & qtdEnvio & "',produto_tempo_realizado='" & DateDiff(DateInterval.Minute, dataHoraSacola, dataHoraAtual).ToString() & "',produto_tempo_realizado_texto='" & textoDiferenca & "'  where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and senha_pedido='" & LancamentoDados.SenhaPedido & "' and id='" & dtProdutos.Rows(i)("id") & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                            qtdEnvio = 1
                        Next
                    End If
            End Select
            SmsEditaEnvio = True
        Catch ex As System.Exception
            ' Only the message is carried into the new exception, so the caller loses the original
            ' stack trace and exception type.
            Throw New System.Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Throws when dtDados is empty. When produtoInteiro is True, every row uses qtdTransferencia
    ''' as its quantity. When it is False, each row's own quantidade is used.
    ''' </summary>
    Private Function MesaGravaProdutoTbTransferencia(ByVal produtoInteiro As Boolean, ByVal numeroTransferencia As Integer, ByVal dtDados As DataTable, ByVal mesaOrigem As Integer, ByVal mesaDestino As Integer, ByVal qtdTransferencia As Decimal, ByVal codigoGerente As Integer, ByVal nomeGerente As String, ByVal numeroPedidoOrigem As Integer) As Boolean
        Try
            Inicializar()
            If dtDados.Rows.Count <= 0 Then Throw New System.Exception("Nenhum produto para gravação da tb transferência!")
            Dim dtTb As New DataTable
            Dim subTotal As Decimal = 0
            Dim acrescimo As Decimal = 0
            Dim desconto As Decimal = 0
            Dim totalComServico As Decimal = 0
            Dim qtdTransferida As Decimal = 0

            For i As Integer = 0 To dtDados.Rows.Count - 1
                ' The row is inserted with only its key columns. The select below then finds it as
                ' the newest id matching store, till, product code and transfer number, so a
                ' repeated product code resolves to the row just inserted.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_trans_mesas (idloja,numero_caixa,codigo_produto,numero_trans) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & dtDados.Rows(i)("codigo_produto") & "','" & numeroTransferencia & "')", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                dtTb = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_trans_mesas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and codigo_produto='" & dtDados.Rows(i)("codigo_produto") & "' and numero_trans='" & numeroTransferencia & "' order by id desc limit 0,1", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                If dtTb.Rows.Count <= 0 Then Throw New System.Exception("Não foi possível selecinar o id da transferência!")
                If produtoInteiro Then
                    qtdTransferida = qtdTransferencia
                    ' Example: valor_unitario 12.50 with qtdTransferencia 2 gives a subtotal of
                    ' 25.00.
                    subTotal = CDec(dtDados.Rows(i)("valor_unitario")) * qtdTransferencia
                Else
                    qtdTransferida = dtDados.Rows(i)("quantidade")
                    subTotal = CDec(dtDados.Rows(i)("valor_unitario")) * CDec(dtDados.Rows(i)("quantidade"))
                End If
                ' No surcharge or discount is applied, so total and total_com_servico always equal
                ' the subtotal.
                acrescimo = 0
                desconto = 0
                totalComServico = subTotal
                ' Quantity is formatted with three decimals and money with two. The row starts
                ' unfinished (finalizado=0). The gerente columns come from Abertura, while the
                ' codigoGerente and nomeGerente parameters reach only the gerente virtual log
                ' below.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_trans_mesas set descricao_produto='" & dtDados.Rows(i)("descricao_produto") & "',unitario='" & utilitarios.FormataMoedaMysql(CDbl(dtDados.Rows(i)("valor_unitario")), 2, True) & "',qtd='" & utilitarios.FormataMoedaMysql(CDbl(qtdTransferida), 3, True) & "',total='" & utilitarios.FormataMoedaMysql(CDbl(totalComServico), 2, True) & "',numero_pedido='" & dtDados.Rows(i)("numero_pedido") & "',numero_abertura='" & Abertura.NumeroFechamento & "',codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & Abertura.NomeOperadorAbertura & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',periodo='" & Abertura.Periodo.ToString & "',mesa_origem='" & mesaOrigem & "',mesa_destino='" & mesaDestino & "',finalizado=0,cod_gerente='" & Abertura.CodigoGerente & "',nome_gerente='" & Abertura.NomeGerente & "',subtotal='" & utilitarios.FormataMoedaMysql(CDbl(subTotal), 2, True) & "',acrescimo='" & utilitarios.FormataMoedaMysql(CDbl(acrescimo), 2, True) & "',desconto='" & utilitarios.FormataMoedaMysql(CDbl(desconto), 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(CDbl(totalComServico), 2, True) & "',fantasia='" & licenca.Cliente(0).DadosFiscais.Fantasia & "',razao='" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "',principal_id='" & dtDados.Rows(i)("principal_id") & "',montagem_id='" & dtDados.Rows(i)("montagem_id") & "',obrigatorio_id='" & dtDados.Rows(i)("obrigatorio_id") & "',adicionais_id='" & dtDados.Rows(i)("adicionais_id") & "',numero_terminal_lancamento='" & dtDados.Rows(i)("numero_terminal_lancamento") & "',setor_lancamento='" & dtDados.Rows(i)("setor_lancamento") & "',numero_pedido_origem='" & numeroPedidoOrigem & "',local_impressao='" & dtDados.Rows(i)("local_impressao") & "' where id='" & dtTb.Rows(0)("id") & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                ' Errors while logging are swallowed so they cannot stop the transfer. Each item
                ' logs two entries, one for the origin table and one for the destination, both
                ' under the origin order number.
                Try
                    GerenteVirtualGravar(New cls_gerente_virtual With {.CodigoOperador = codigoGerente, .DataBase = Abertura.DataBaseMovimento, .Mesa = mesaOrigem, .Modulo = LancamentoDados.Modulo, .NomeOperador = nomeGerente, .NumeroControle = 0, .NumeroPedido = numeroPedidoOrigem, .Status = StatusGerenteVirtualEnum.TRANSFERENCIA}, False)
                    GerenteVirtualGravar(New cls_gerente_virtual With {.CodigoOperador = codigoGerente, .DataBase = Abertura.DataBaseMovimento, .Mesa = mesaDestino, .Modulo = LancamentoDados.Modulo, .NomeOperador = nomeGerente, .NumeroControle = 0, .NumeroPedido = numeroPedidoOrigem, .Status = StatusGerenteVirtualEnum.TRANSFERENCIA}, False)
                Catch ex As System.Exception
                End Try
            Next
            ' Runs once after all rows are written, passing the origin order and the current
            ' LancamentoDados.NumeroPedido.
            TransfereKds(numeroPedidoOrigem, CLng(LancamentoDados.NumeroPedido))
            MesaGravaProdutoTbTransferencia = True
        Catch ex As System.Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Moves a single gw_vendas row, chosen only by its id, to the destination order and table. It
    ''' flags the row as transferred with the transfer number, origin table, current operator and
    ''' server timestamp. It throws when idProduto is zero or negative.
    ''' </summary>
    Private Function MesaEditaMesaDestinoTransferencia(ByVal mesaOrigem As Integer, ByVal mesaDestino As Integer, ByVal numeroPedido As Integer, ByVal numeroTransferencia As Integer, ByVal idProduto As Integer) As Boolean
        Try
            Inicializar()
            If idProduto <= 0 Then Throw New System.Exception("Id do produto não informado para edição da tb gw_vendas!")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pedido='" & numeroPedido & "',mesa='" & mesaDestino & "',produto_transferido=1,produto_transferido_numero='" & numeroTransferencia & "',produto_transferido_origem='" & mesaOrigem & "',produto_transferido_codigo_operador='" & Abertura.CodigoOperadorAbertura & "',produto_transferido_nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "',produto_transferido_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "' where id='" & idProduto & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
            MesaEditaMesaDestinoTransferencia = True
        Catch ex As System.Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function
End Class
