' Builds a daily sales summary line, splits one table's bill into several receipts, and imports a
' previous cash closing from a file into the database. Split rows are written by
' DivisaoCupomGravar, read back per cash register by DivisaoCupomListagem, used by
' DivisaoCupomEmissao and cleared by DivisaoCupomDeleta, so Gravar must run once per part before
' Emissao. Emissao moves the table's sale items onto each split order number in turn, issues a
' receipt per row, and finally points the fiscal rows at the last number. The import copies a
' fixed list of tables, converts them, then recomputes the closing totals through
' EditaValoresFechamentoImportacaoCaixa.
Imports System.Windows.Forms
Imports MireVel
Imports MireVel.Configuracao
Imports GwEnum
Imports GwEnum.Enuns
Imports GwEnum.Requisicoes
Imports GwFiscal.Emissor
Imports GwLicenca.Gw
Imports CytaRio

Partial Public Class Vendas

    ''' <summary>
    ''' Returns one tab-separated line that starts with R01. The fields are the date as yyyyMMdd,
    ''' then the row count, people, total value, courtesy, discounts, service and received amounts.
    ''' The line ends with CRLF so several lines can be joined.
    ''' </summary>
    Private Function EverestVendasCabecalho(dataBase As Date) As String
        Try
            Dim dtStart As DataTable
            Dim totalPessoas As Int64 = 0
            Dim totalValor As Decimal = 0
            Dim totalDescontos As Decimal = 0
            Dim totalServico As Decimal = 0
            Dim totalCortesia As Decimal = 0
            Dim totalRecebido As Decimal = 0
            Dim totalMesas As Int32 = 0

            Dim totalizador As String = "R01" & vbTab

            ' Both dates are the same day and the store comes from the first license client, so
            ' the reports below cover only dataBase for that store. These values are set before
            ' the query calls that follow.
            Relatorios.VendasProdutos.DataFinal = dataBase
            Relatorios.VendasProdutos.DataInicial = dataBase
            Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            'Vasas de produtos vendidos
            dtStart = Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, False, False, True, False, "", 0, "")
            ' Each row adds its people, total, discount and service. A DBNull in any of these
            ' columns makes CType throw, and the Catch passes it on.
            For i = 0 To dtStart.Rows.Count - 1
                totalPessoas += CType(dtStart.Rows(i).Item("numero_pessoas"), Integer)
                totalValor += CType(dtStart.Rows(i).Item("total"), Decimal)
                totalDescontos += CType(dtStart.Rows(i).Item("desconto"), Decimal)
                totalServico += CType(dtStart.Rows(i).Item("servico"), Decimal)
            Next
            ' The table count is the number of rows in the non-courtesy result. An empty result
            ' gives 0.
            totalMesas = dtStart.Rows.Count

            'Cortesia
            dtStart = Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, True, False, True, False, "", 0, "")
            For i = 0 To dtStart.Rows.Count - 1
                totalCortesia += CType(dtStart.Rows(i).Item("total"), Decimal)
                totalValor += CType(dtStart.Rows(i).Item("total"), Decimal)
            Next


            ' Received amounts come from a separate report object, so its dates and store are set
            ' on their own, to the same day and store.
            Relatorios.Recebimentos.DataFinal = dataBase
            Relatorios.Recebimentos.DataInicial = dataBase
            Relatorios.Recebimentos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            'Total recebido
            dtStart = Relatorios.Recebimentos.CarregaRecebimentos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO, False, True)
            For i = 0 To dtStart.Rows.Count - 1
                totalRecebido += CType(dtStart.Rows(i).Item("valor"), Decimal)
            Next

            ' Each amount is formatted with two decimals and then every '.' is removed, so a
            ' formatted text such as 1.234,50 would be written as 1234,50. The counts go out as
            ' plain integers.
            totalizador &= dataBase.ToString("yyyyMMdd") & vbTab & totalMesas & vbTab & totalPessoas & vbTab & Replace(utilitarios.FormataMoedaBrasil(totalValor, True, 2), ".", "") & vbTab & Replace(utilitarios.FormataMoedaBrasil(totalCortesia, True, 2), ".", "") & vbTab & Replace(utilitarios.FormataMoedaBrasil(totalDescontos, True, 2), ".", "") & vbTab & Replace(utilitarios.FormataMoedaBrasil(totalServico, True, 2), ".", "") & vbTab & Replace(utilitarios.FormataMoedaBrasil(totalRecebido, True, 2), ".", "")

            Return totalizador & vbCrLf
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Sums one product's related sale rows for the store, choosing the link column by
    ''' setorEspecial. Because the return type is Decimal, each Return Nothing gives 0.
    ''' </summary>
    Public Function MesaObterTotalMontagem(principalId As Integer, setorEspecial As ProdutoEspecial) As Decimal
        Try
            Dim dt As New DataTable

            ' A zero or negative id gives 0 without touching the database.
            If principalId <= 0 Then Return Nothing

            Inicializar()

            Select Case setorEspecial
                Case ProdutoEspecial.IS_MONTAGEM
                    ' Matches rows whose adicionais_id equals the id and sums total.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(total) as total from gw_vendas where excluido=0 and adicionais_id='" & principalId & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                Case ProdutoEspecial.IS_PRINCIPAL
                    ' SQL evaluates AND before OR, so this matches non-deleted store rows where
                    ' montagem_id equals the id, or where principal_id equals it. It sums subtotal
                    ' plus acrescimo rather than total.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(subtotal + acrescimo) as total from gw_vendas where excluido=0 And montagem_id='" & principalId & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' or (excluido=0 and principal_id='" & principalId & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", TipoConexaoBancoDados.MySQL, "", "evrafen")
                Case ProdutoEspecial.IS_OBRIGATORIO
                    ' Matches rows whose obrigatorio_id equals the id and sums total.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(total) as total from gw_vendas where excluido=0 and obrigatorio_id='" & principalId & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            End Select

            ' Any other setorEspecial leaves dt as the new empty table, so it returns 0, as an
            ' empty result does.
            If dt.Rows.Count <= 0 Then Return Nothing

            ' SUM over no matching rows yields NULL, which comes back as 0 here.
            If IsDBNull(dt.Rows(0).Item("total")) Then Return Nothing
            Return CType(dt.Rows(0).Item("total"), Decimal)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Stores one part of a split bill for the current cash register and store, with its CPF,
    ''' value, table or card and discount.
    ''' </summary>
    Public Sub DivisaoCupomGravar(cpf As String, valor As Decimal, mesaCartao As Long, desconto As Decimal)
        Try
            Inicializar()
            ' GeraNumeroPedido runs before the insert, so the row is written with whatever
            ' LancamentoDados.NumeroPedido holds after that call.
            GeraNumeroPedido()

            ' Backslashes in the CPF are doubled before single quotes are, so a trailing backslash
            ' cannot join the closing quote. Amounts go through FormataMoedaMysql with two
            ' decimals.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_divisao_cupom (numero_caixa,cpf,valor,mesa,numero_pedido,idloja,desconto) values " &
                                                     "('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & Replace(Replace(cpf, "\", "\\"), "'", "''") & "','" & utilitarios.FormataMoedaMysql(valor, 2, True) & "','" & mesaCartao & "','" &
                                                     LancamentoDados.NumeroPedido & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & utilitarios.FormataMoedaMysql(desconto, 2, True) & "')", TipoConexaoBancoDados.MySQL, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns the split rows of the current cash register in ascending id order.
    ''' DivisaoCupomEmissao relies on that order to chain each row to the one before it. The filter
    ''' is by register only, not by store.
    ''' </summary>
    Public Function DivisaoCupomListagem() As DataTable
        Try
            Inicializar()

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_divisao_cupom where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' order by id asc", TipoConexaoBancoDados.MySQL, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' A zero or negative id removes every split row of the current cash register. A positive id
    ''' removes that one row, whatever register it belongs to.
    ''' </summary>
    Public Sub DivisaoCupomDeleta(idRegistro As Long)
        Try
            Inicializar()

            If idRegistro <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_divisao_cupom where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_divisao_cupom where id='" & idRegistro & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Issues one receipt per split row. For each row it moves open sale and cash-detail items to
    ''' the row's order number and CPF, emits the fiscal receipt with the row's discount, prints,
    ''' and records the number. It throws when there are no split rows or no order numbers for the
    ''' table.
    ''' </summary>
    Public Sub DivisaoCupomEmissao(numeroPedidoPrincipal As Long, codigoOperador As Long, nomeOperador As String, modulo As GwFiscal.ModuloVenda)
        Try
            Inicializar()

            Dim dt As DataTable
            Dim todosPedidos As String = ""
            Dim separadorPedidos() As String
            Dim listagemPedidos As New List(Of ListagemDiversas)
            Dim pedidoEfetivo As Long = 0
            Dim impressao As OperacaoSolicitadaImpressaoEnum

            dt = DivisaoCupomListagem()
            If dt.Rows.Count = 0 Then Throw New Exception("Nenhum registro de divisão registrado!")

            'Obtem todos os numeros de pedidos envolvidos
            LancamentoDados.MesaCartao = MesaObterNumeroMesaPeloNumeroPedido(numeroPedidoPrincipal, False)
            todosPedidos = MesaObterNumeroPedidoAgrupadoPorVirgula()
            If String.IsNullOrEmpty(todosPedidos) Then Throw New Exception("Não foi possível obter o numero de pedido da mesa\cartão: " & LancamentoDados.MesaCartao)

            For i = 0 To dt.Rows.Count - 1
                ' The same comma list is split again on every row, but only the first row uses its
                ' pieces.
                separadorPedidos = Split(todosPedidos, ",")

                'Relança os pedidos
                For x = 0 To separadorPedidos.Length - 1
                    ' Row 0 takes items from every original order number of the table: with
                    ' "15,16", both 15 and 16 move to row 0's number. Later rows take from the
                    ' previous row's number, so whatever is still baixa=0 there moves to this row,
                    ' and the inner loop repeats that update once per list piece.
                    If i = 0 Then
                        ' The string piece converts implicitly to Long, so a non-numeric piece
                        ' throws.
                        pedidoEfetivo = separadorPedidos(x)
                    Else
                        pedidoEfetivo = CType(dt.Rows(i - 1).Item("numero_pedido"), Long)
                    End If

                    ' Only this store's rows with excluido=0 and baixa=0 move. gw_caixa_detalha
                    ' gets the same change next, so both tables keep the same order number and
                    ' CPF.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pedido='" & dt.Rows(i).Item("numero_pedido") & "',cpf_cnpj='" & Replace(Replace(dt.Rows(i).Item("cpf").ToString(), "\", "\\"), "'", "''") & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_pedido='" & pedidoEfetivo & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set numero_pedido='" & dt.Rows(i).Item("numero_pedido") & "',cpf='" & Replace(Replace(dt.Rows(i).Item("cpf").ToString(), "\", "\\"), "'", "''") & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_pedido='" & pedidoEfetivo & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                Next

                ' The row's discount is passed as the raw object read from the table.
                fiscal.EmitirCupom(licenca.Cliente(0).DadosFiscais.IdLoja, modulo, CType(dt.Rows(i).Item("numero_pedido"), Long), LancamentoDados.MesaCartao, codigoOperador, nomeOperador, dt.Rows(i).Item("desconto"), 0)

                ' Blocks the calling thread two seconds after each emission and one more second
                ' after printing, so n split rows add about 3n seconds.
                Threading.Thread.Sleep(2000)


                ' An ECF emitter selects the NFC-e receipt printing operation; any other emitter
                ' prints the main receipt.
                Select Case configuracao.Caixa.EmissorAtivo
                    Case ModeloEmissor.EMISSOR_CF_ECF
                        impressao = OperacaoSolicitadaImpressaoEnum.IMPRESSAO_CUPOM_CUPOM_NFCE
                    Case Else
                        impressao = OperacaoSolicitadaImpressaoEnum.IMPRESSAO_CUPOM_PRINCIPAL
                End Select


                'Imprime cupom não fiscal
                MesaAcionaImpressor(Nothing, Nothing, impressao, False, CType(dt.Rows(i).Item("numero_pedido"), Integer), Nothing, 0, "", 0)


                ' The collected numbers drive the gw_fiscal update after the loop.
                listagemPedidos.Add(New ListagemDiversas With {.numeroPedido = CType(dt.Rows(i).Item("numero_pedido"), Long)})

                Threading.Thread.Sleep(1000)

            Next

            ' The last split row's number becomes the current order number. The table cannot be
            ' empty here, because that case threw earlier.
            LancamentoDados.NumeroPedido = dt.Rows(dt.Rows.Count - 1).Item("numero_pedido")

            'Remove todos os cupons fiscais que foram gerados e associa apenas ao ultimo numero
            If listagemPedidos.Count > 0 Then
                ' Every gw_fiscal row of the store carrying one of the split numbers moves to the
                ' last number, the last number included, so all receipts end up under one order.
                For i = 0 To listagemPedidos.Count - 1
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set numero_pedido='" & LancamentoDados.NumeroPedido & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & listagemPedidos(i).numeroPedido & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                Next
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns False when the file in the startup path's Fechamento folder is missing or the
    ''' closing already exists in gw_abertura_caixa. Otherwise it clears the closing's movements,
    ''' imports the listed tables, converts them, recomputes totals and returns True. Each message
    ''' is prepended to _ocorrencia, so the log reads newest first.
    ''' </summary>
    Public Function ImportaFechamentoAnterior(nomeArquivo As String, idlojaFechamento As Long, numeroFechamento As Long) As Boolean
        Try
            'Inicializa
            _ocorrencia = "Inicializando variaveis..." & vbCrLf & _ocorrencia
            Inicializar()

            'Confirma arquivo
            _ocorrencia = "Confirmando arquivo..." & Application.StartupPath & "\Fechamento\" & nomeArquivo & vbCrLf & _ocorrencia
            ' A missing file is logged as already imported, and DoEvents lets the interface redraw
            ' before returning False.
            If Not IO.File.Exists(Application.StartupPath & "\Fechamento\" & nomeArquivo) Then
                _ocorrencia = "Fechamento já importado..." & vbCrLf & _ocorrencia
                Application.DoEvents()

                Return False
            End If

            'Verifica se o fechamento já foi importado
            If utilitarios.RealizaConecaoMysqlDataTable("select id from gw_abertura_caixa where idloja='" & idlojaFechamento & "' and numero_fechamento='" & numeroFechamento & "'", TipoConexaoBancoDados.MySQL, "", "evrafen").Rows.Count > 0 Then Return False


            'Limpa todos os movimentos dessa abertura
            LimpaMovimentoBaixaFechamento(idlojaFechamento, numeroFechamento)

            'Importa todas as tabelas
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_abertura_caixa")
            ' Each call passes the same file path with one table name, in this fixed order after
            ' gw_abertura_caixa.
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_recebimento_mov")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_produto_mov")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_produtos_excluidos")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_desconto_produto")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_numeropessoas")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_fechadas_mesas")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_trans_mesas")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_pagamento_caixa")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_mesa_reaberta")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_penduras")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_penduras_credito")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_preconciliacao")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_estoque_perdas")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_caixa_gerentevirtual")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_controle_repique")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_cortesia")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_caixa_detalha")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_teflog")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_penduras_pagas")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_vendas_movimento_pendente")
            ImportacaoTbAnteriorSistema(Application.StartupPath & "\Fechamento\" & nomeArquivo, "gw_cartao_recebido")

            'Modulação dos dados
            _ocorrencia = "Modulando para nova versão" & vbCrLf & _ocorrencia
            ' Conversion starts only after every table is imported: opening records first, then
            ' products sold, excluded products and cash detail.
            AberturaModulacao(idlojaFechamento, numeroFechamento)


            'Produtos Movimento
            _ocorrencia = "Produtos Vendidos" & vbCrLf & _ocorrencia
            ProdutoMovModulacao(idlojaFechamento, numeroFechamento)

            'Produtos Excluidos
            _ocorrencia = "Produtos Excluidos" & vbCrLf & _ocorrencia
            ProdutoExcluidosModulacao(idlojaFechamento, numeroFechamento)

            'Caixa Detalha
            _ocorrencia = "Faturamento..." & vbCrLf & _ocorrencia
            CaixaDetalhaModulacao(idlojaFechamento, numeroFechamento)


            _ocorrencia = "Ajustando tb abertura caixa..." & vbCrLf & _ocorrencia
            ' Totals are recomputed after the conversions, and conciliado is reset to 0 through
            ' the default argument.
            EditaValoresFechamentoImportacaoCaixa(idlojaFechamento, numeroFechamento)

            _ocorrencia = "Baixa de Estoque..." & vbCrLf & _ocorrencia
            ' A failed stock write-off is only logged, and the import still returns True.
            Try
                FechamentoCaixa.BaixaEstoqueVersaoAntiga(idlojaFechamento, numeroFechamento)
            Catch ex As Exception
                _ocorrencia = "Erro na baixa de estoque..." & ex.Message & vbCrLf & _ocorrencia
            End Try

            Return True
        Catch ex As Exception
            ' On any other failure, the same clearing call used at the start runs for this closing
            ' before the exception is rethrown.
            _ocorrencia = "Erro na importação..." & ex.Message & vbCrLf & _ocorrencia
            LimpaMovimentoBaixaFechamento(idlojaFechamento, numeroFechamento)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Recomputes the summary of one store's closing and writes it into that closing's
    ''' gw_abertura_caixa row.
    ''' </summary>
    Private Sub EditaValoresFechamentoImportacaoCaixa(idlojaImportacao As Long, numeroFechamentoImportacao As Long, Optional editarConciliado As Boolean = True)
        Try
            Dim conciliadoString As String

            ' With the default True the SET clause gains conciliado=0,; with False, conciliado
            ' keeps its value. The fragment ends with its own comma, so the next assignment stays
            ' valid either way.
            conciliadoString = IIf(editarConciliado, "conciliado=0,", "") 'O padrão São 1,mas para versão 1.3 é obrigatório 0

            ' Store and closing number are set before ObtemResumoFechamento, and the update then
            ' reads that call's resulting properties.
            FechamentoCaixa.IdLoja = idlojaImportacao
            FechamentoCaixa.NumeroFechamento = numeroFechamentoImportacao
            FechamentoCaixa.ObtemResumoFechamento(GwEnum.Enuns.VersaoSistemaEnum.MODO_1_3_1)

            ' Every amount is formatted with two decimals, and financeiro_fechamentos is set to an
            ' empty string.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set venda_bruta='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.VendaBruta, 2, True) & "',venda_desconto='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.Descontos, 2, True) &
                                                     "',venda_liquida='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.VendaLiquida, 2, True) &
                                                     "',pendura_credito='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.PendurasRecebidas, 2, True) & "',servico='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.Servico, 2, True) &
                                                     "',taxa_entrega='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.TaxaEntrega, 2, True) &
                                                     "',servico_total='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.TotalTaxaServico, 2, True) & "',repique='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.Repique, 2, True) &
                                                     "',repique_manual='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.RepiqueManual, 2, True) & "',repique_total='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.TotalRepique(SetorRepiqueEnum.GESTOR), 2, True) &
                                                     "',vendas_outras_resultado='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.VendasOutras, 2, True) & "',faturamento_bruto='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.FaturamentoBruto, 2, True) &
                                                     "',pagamentos='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.Pagamentos, 2, True) & "',retiradas='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.Retiradas, 2, True) & "',pendura_debito='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.PendurasRealizadas, 2, True) &
                                                     "',cortesia='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.Cortesias, 2, True) & "',faturamento_liquido='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.FaturamentoLiquido, 2, True) & "',bordero='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.TotalBordero, 2, True) &
                                                     "',resultado='" & utilitarios.FormataMoedaMysql(FechamentoCaixa.DiferencaCaixa, 2, True) & "'," & conciliadoString & "financeiro_fechamentos='" & "' where idloja='" & idlojaImportacao & "' and numero_fechamento='" & numeroFechamentoImportacao & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
