' Prices the parts of a sale item before it is recorded and offers synchronous entry points for
' order, delivery and special-item operations. The pricing helpers all share the
' cadastro.Produtos.DadosGerais object: each one sets CodigoProduto, calls
' PesquisaProdutoVendaPeloCodigoProduto, then reads PrecoVenda before the next lookup overwrites
' it. Pizza flavours are split into equal fractions. Mandatory items and add-ons are priced at
' full quantity with no discount, and the main product may get a happy-hour discount passed back
' through LancamentoDados.Desconto. Most public methods call Inicializar first, and several block
' on an asynchronous counterpart. Cancelling a special item marks it and every linked row as
' deleted, then records the event and tells the KDS sale object to remove it.
Imports MireVel
Imports GwCadastro
Imports CytaRio
Imports GwEnum
Imports GwEstoque
Imports GwLicenca
Imports GwLicenca.Gw
Imports System.Data.SqlClient
Imports System.IO
Imports GwFiscal.Fiscal
Imports System.Net
Imports System.Xml.Serialization
Imports DevExpress.XtraEditors
Imports GwTef
Imports Newtonsoft.Json
Imports RestSharp.Extensions.MonoHttp
Imports GwFormControles
Imports GwUtil
Imports GwFiscal
Imports GwValetDLL
Imports GwOffice.Models

Partial Public Class Vendas

    ''' <summary>
    ''' Splits one pizza among the main product and its MontagemProduto flavours, so each part gets
    ''' 1/n of the unit and its own price. A running sum of the fraction totals lets the main item
    ''' carry a surcharge when the store prices pizzas by their dearest flavour.
    ''' </summary>
    Private Function TratamentoPizza(produto As cls_dados_lancamento) As Boolean
        Try
            Dim proporcao, quantidade, resto, total, preco, Codigo_preco_alto As Double

            proporcao = 0
            quantidade = 0
            resto = 0
            total = 0
            preco = 0
            Codigo_preco_alto = 0
            Dim quantidade_Item As Integer = 0
            Dim quantidade_resto As Double = 0
            Dim maior_preco As Double = 0
            Dim acrescimo_automatico As Double = 0

            ' With no extra flavours there is nothing to split, so the item is left untouched and
            ' the method returns False.
            If produto.MontagemProduto.Count <= 0 Then Return False

            ' n counts the main product plus each flavour. With one extra flavour n is 2, so each
            ' half is 0.5 and the halves add up to exactly 1.
            proporcao = produto.MontagemProduto.Count + 1
            quantidade = utilitarios.FormataMoedaBrasil(1 / proporcao, True, 3)
            total = utilitarios.FormataMoedaBrasil(quantidade * proporcao, True, 3)
            ' Three-decimal fractions may not add back to 1. For n = 3, if the helper yields
            ' 0.333, the total is 0.999 and resto is 0.001, so the last flavour gets 0.334.
            ' quantidade_resto stays 0 when the split is exact.
            If total <> 1 Then
                resto = utilitarios.FormataMoedaBrasil(1 - total, True, 3)
                quantidade_resto = utilitarios.FormataMoedaBrasil(quantidade + resto, True, 3)
            End If

            cadastro.Produtos.DadosGerais.CodigoProduto = produto.CodigoProduto
            ' The lookup fills DadosGerais for this code. The PrecoVenda read below is only valid
            ' until the next lookup replaces it.
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MYSQL, True, True, False, False, "", False) = False Then
                Throw New Exception("Produto código: " & produto.CodigoProduto & " não encontrado!")
            End If


            quantidade_Item += 1

            With produto
                .Quantidade = quantidade
                .PrecoVenda = cadastro.Produtos.DadosGerais.PrecoVenda
                .SubTotal = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * quantidade, True, 2)
                .Desconto = 0
                .Acrescimo = 0
                .Total = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * quantidade, True, 2)
                ' The text is always "1/n", even for the last flavour, which may carry the
                ' rounded-up remainder.
                .QuantidadeTexto = "1" & "/" & proporcao
            End With

            ' acrescimo_automatico starts as the sum of the fraction totals and maior_preco as the
            ' highest unit price seen. Both are compared after the loop.
            acrescimo_automatico = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * quantidade, True, 2)
            maior_preco = cadastro.Produtos.DadosGerais.PrecoVenda
            Codigo_preco_alto = produto.CodigoProduto

            For indice As Long = 0 To produto.MontagemProduto.Count - 1

                quantidade_Item += 1

                ' Only the last flavour gets the remainder, and only when the split was inexact.
                If indice + 1 = produto.MontagemProduto.Count And quantidade_resto > 0 Then
                    quantidade = quantidade_resto
                Else
                    quantidade = quantidade
                End If

                cadastro.Produtos.DadosGerais.CodigoProduto = produto.MontagemProduto(indice).CodigoProduto
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MYSQL, True, True, False, False, "", False) = False Then
                    Throw New Exception("Produto código: " & produto.MontagemProduto(indice).CodigoProduto & " não encontrado!")

                End If
                ' A strictly higher price replaces the maximum, so on a tie the earlier item is
                ' kept.
                If cadastro.Produtos.DadosGerais.PrecoVenda > maior_preco Then
                    maior_preco = cadastro.Produtos.DadosGerais.PrecoVenda
                    Codigo_preco_alto = cadastro.Produtos.DadosGerais.CodigoProduto
                End If

                With produto.MontagemProduto(indice)
                    .Quantidade = quantidade
                    .PrecoVenda = cadastro.Produtos.DadosGerais.PrecoVenda
                    .SubTotal = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * quantidade, True, 2)
                    .Desconto = 0
                    .Acrescimo = 0
                    .Total = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * quantidade, True, 2)
                    .QtdTexto = "1" & "/" & proporcao
                End With

                ' Adds this flavour's rounded total to the running sum of what the fractions
                ' charge.
                acrescimo_automatico += utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * quantidade, True, 2)

            Next


            ' The surcharge is the dearest unit price minus the sum of the fractions, and it is
            ' placed on the main product only. For example, with halves priced 40 and 60, the
            ' halves charge 20 + 30 = 50, the dearest is 60, and the surcharge is 10. proporcao is
            ' at least 2 once the method gets here.
            If configuracao.Geral.DeliveryPizzaPeloMaiorPreco = True And proporcao > 1 Then
                acrescimo_automatico = utilitarios.FormataMoedaBrasil(maior_preco - acrescimo_automatico, True, 2)
                produto.Acrescimo = acrescimo_automatico
                produto.AcrescimoAutomatico = acrescimo_automatico
                Return True
            End If


            Return True
        Catch ex As Exception
            ' A failure is rethrown as a new exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reprices each mandatory item from the default price table: quantity times the unit price,
    ''' with no discount or surcharge. An empty list succeeds at once.
    ''' </summary>
    Private Function TratamentoObrigatorio(obrigatorio As List(Of cls_lancamento_itens)) As Boolean
        Try

            If obrigatorio.Count <= 0 Then Return True

            For indice As Long = 0 To obrigatorio.Count - 1

                ' A code of zero or less stops the whole list at the first bad item. Items before
                ' it have already been repriced in place.
                If obrigatorio(indice).CodigoProduto <= 0 Then Throw New Exception("Código do produto inválido!")

                cadastro.Produtos.DadosGerais.CodigoProduto = obrigatorio(indice).CodigoProduto
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MYSQL, True, True, False, False, "", False) = False Then Throw New Exception("Código: " & obrigatorio(indice).CodigoProduto & " não encontrado!")

                obrigatorio(indice).SubTotal = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * obrigatorio(indice).Quantidade, True, 2)
                obrigatorio(indice).Acrescimo = 0
                obrigatorio(indice).Desconto = 0
                obrigatorio(indice).Total = obrigatorio(indice).SubTotal

            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the main product's price and applies any happy-hour discount. In the delivery
    ''' module the price comes from the configured delivery price table, and in any other module
    ''' from the default table.
    ''' </summary>
    Private Function TratamentoProdutoPrincipal(produto As cls_dados_lancamento) As Boolean
        Try
            Dim tabelaPrecoAtual As String = IIf(LancamentoDados.Modulo = ModuloSistema.DELIVERY, configuracao.Geral.DeliveryTabelaPreco, "")

            If produto.CodigoProduto <= 0 Then Throw New Exception("Código do produto inválido!")
            If produto.NumeroTerminalLancamento <= 0 Then Throw New Exception("Numero do terminal de lançamento inválido!")

            cadastro.Produtos.DadosGerais.CodigoProduto = produto.CodigoProduto

            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MYSQL, True, True, False, False, tabelaPrecoAtual, False) = False Then Throw New Exception("Código: " & produto.CodigoProduto & " não encontrado!")

            ' HappyObterValorDesconto returns its result through LancamentoDados.Desconto, already
            ' multiplied by the quantity. The value must be copied here, before another call
            ' overwrites it.
            If HappyObterValorDesconto(cadastro.Produtos.DadosGerais.PrecoVenda, produto.Quantidade, cadastro.Produtos.DadosGerais.HappyTitulo, LancamentoDados.Modulo) = True Then
                produto.Desconto = LancamentoDados.Desconto
                produto.HappyTitulo = cadastro.Produtos.DadosGerais.HappyTitulo.ToString
            Else
                produto.Desconto = 0
            End If

            produto.SubTotal = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * produto.Quantidade, True, 2)
            produto.Acrescimo = 0
            ' The discount is taken off the rounded subtotal. If the result is below zero, the
            ' item is rejected rather than saved with a negative total.
            produto.Total = utilitarios.FormataMoedaBrasil(produto.SubTotal - produto.Desconto, True, 2)
            If produto.Total < 0 Then Throw New Exception("Valor final do produto invalido!")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Prices add-ons the same way as mandatory items: full quantity at the default table price, no
    ''' discount or surcharge, and Total equal to SubTotal.
    ''' </summary>
    Private Function TratamentoAdicionais(adicionais As List(Of cls_lancamento_itens)) As Boolean
        Try

            If adicionais.Count <= 0 Then Return True

            For indice As Long = 0 To adicionais.Count - 1

                If adicionais(indice).CodigoProduto <= 0 Then Throw New Exception("Código do produto inválido!")

                cadastro.Produtos.DadosGerais.CodigoProduto = adicionais(indice).CodigoProduto

                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MYSQL, True, True, False, False, "", False) = False Then Throw New Exception("Código: " & adicionais(indice).CodigoProduto & " não encontrado!")

                adicionais(indice).SubTotal = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * adicionais(indice).Quantidade, True, 2)
                adicionais(indice).Acrescimo = 0
                adicionais(indice).Desconto = 0
                adicionais(indice).Total = adicionais(indice).SubTotal

            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function


    ''' <summary>
    ''' Returns the delivery areas only when the fee is set per neighbourhood and the area table has
    ''' rows. Otherwise, or on any error, it returns an empty list. Errors are logged, not thrown.
    ''' </summary>
    Public Function CarregaNomeZonas() As List(Of gw_config_delivery_area)
        Try

            If configuracao.Geral.DeliveryOpcaoTaxaConfig = (DeliveryOpcaoTaxaConfig.Bairro) Then
                If Not IsNothing(configuracao.Geral.DeliveryPontosAreaAtendimento) Then
                    If configuracao.Geral.DeliveryPontosAreaAtendimento.Rows.Count > 0 Then
                        ' As a side effect, loads the current sale's customer into
                        ' cadastro.Cliente before the areas are returned.
                        cadastro.Cliente.CodigoCliente = LancamentoDados.CodigoCliente
                        cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO)
                        Dim lista As List(Of gw_config_delivery_area) = utilitarios.ConvertDataTableToListObject(Of gw_config_delivery_area)(configuracao.Geral.DeliveryPontosAreaAtendimento)
                        Return lista
                    End If
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, False)
        End Try

        Return New List(Of gw_config_delivery_area)
    End Function

    ''' <summary>
    ''' Runs the asynchronous recording routine to completion on the calling thread.
    ''' GetAwaiter().GetResult() rethrows the task's own exception, which is then wrapped again with
    ''' its message only.
    ''' </summary>
    Public Function GravaProdutoVenda(Optional setorLancamentoExterno As SetorLancamento = SetorLancamento.CAIXA, Optional valorUnitarioManual As Boolean = False, Optional isFastOFFline As Boolean = False) As Boolean
        Try
            Inicializar()
            Return GravaProdutoVendaAsyncrona(setorLancamentoExterno, valorUnitarioManual, isFastOFFline).GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Decides whether the named happy-hour promotion applies to this module. If it does, it stores
    ''' the discount for the whole quantity in LancamentoDados.Desconto and returns True. A blank
    ''' title, a promotion that is not found or is inactive, or a module it is not enabled for all
    ''' return False.
    ''' </summary>
    Public Function HappyObterValorDesconto(precoVendaUnitario As Double, quantidade As Double, tituloCalculo As String, modulo As ModuloSistema) As Boolean
        Dim possuiHappy As Boolean
        Try
            Inicializar()

            If String.IsNullOrEmpty(tituloCalculo) Then Return False

            If cadastro.Produtos.HappyHour.Consulta(tituloCalculo) = False Then Return False
            If cadastro.Produtos.HappyHour.Ativo <> True Then Return False


            ' possuiHappy stays False for any module not listed, so those modules never get the
            ' promotion.
            Select Case modulo
                Case ModuloSistema.BALCAO
                    possuiHappy = cadastro.Produtos.HappyHour.Balcao
                Case ModuloSistema.MESA
                    possuiHappy = cadastro.Produtos.HappyHour.Mesa
                Case ModuloSistema.CARTAO
                    possuiHappy = cadastro.Produtos.HappyHour.Cartao
                Case ModuloSistema.DELIVERY
                    possuiHappy = cadastro.Produtos.HappyHour.Delivery
            End Select

            If possuiHappy = False Then Return False

            Select Case cadastro.Produtos.HappyHour.Tipo_desconto
                ' For a fixed-amount promotion, one whose HappyHour.Desconto exceeds the unit
                ' price is rejected. The per-unit amount is taken from the product's
                ' HappyDesconto.
                Case "R$"

                    If precoVendaUnitario < cadastro.Produtos.HappyHour.Desconto Then Throw New Exception("Desconto da promoção superior ao preço unitário")
                    LancamentoDados.Desconto = cadastro.Produtos.DadosGerais.HappyDesconto
                Case "%"
                    LancamentoDados.Desconto = utilitarios.CalculaPorcentagem(precoVendaUnitario, cadastro.Produtos.HappyHour.Desconto)
            End Select

            ' Turns the per-unit discount into a line discount. For example, 5 per unit with
            ' quantity 2 gives 10.00.
            LancamentoDados.Desconto = utilitarios.FormataMoedaBrasil(LancamentoDados.Desconto * quantidade, True, 2)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function GeraNumeroSequenciaPedido() As Boolean
        Try
            Inicializar()
            Return GeraNumeroSequenciaPedidoAsyncronina(SetorLancamento.CAIXA).GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function MesaValidaModuloLancamento() As Boolean
        Try
            Inicializar()
            Return MesaValidaModuloLancamentoAsyncronoma().GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds the customer code saved on the current order. It returns 0 when no matching sale
    ''' exists that has not been deleted.
    ''' </summary>
    Public Function DeliveryRetornaCodigoCliente(Optional isMesa As Boolean = False) As Integer

        Try
            Inicializar()

            Dim retorno_consulta As New DataTable

            If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            If configuracao.ObterConfiguracao(0) = False Then Throw New Exception("Não foi possível obter os dados da configuração!")

            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")

            ' Outside table service, the delivery control number must also match, so it is
            ' required first.
            If isMesa = False Then
                If LancamentoDados.NumeroControleDelivery <= 0 Then Throw New Exception("Numero do ctrl não foi informado!")
                retorno_consulta = utilitarios.RealizaConecaoMysqlDataTable("select codigo_cliente from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and numero_controle_delivery='" & LancamentoDados.NumeroControleDelivery & "' limit 0,1", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                retorno_consulta = utilitarios.RealizaConecaoMysqlDataTable("select codigo_cliente from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' limit 0,1", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If

            If retorno_consulta.Rows.Count > 0 Then
                ' Only the first matching row is used, because the query limits the result to one.
                Return retorno_consulta.Rows(0).Item("codigo_cliente")
            End If

            Return 0

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    Public Function DeliveryAlteraTaxaEntregaFixa(valorTaxa As Decimal, Optional tipoApp As String = "", Optional alteraTaxaEndereco As Boolean = True) As Boolean
        Try
            Inicializar()
            Return DeliveryAlteraTaxaEntregaFixaAsync(valorTaxa, tipoApp, alteraTaxaEndereco).GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up club members for the given identification through the local server's PHP endpoint
    ''' and returns them as rows of nome, titulo, foto and codigo. With club integration off, or in
    ''' any module other than counter (BALCAO), it returns an empty table with no columns.
    ''' </summary>
    Public Function ClubeConsultaCliente(identificacaoCliente As String) As DataTable
        Dim resultadoConsulta As DataTable
        Dim objResponse As WebResponse
        Dim objRequest As HttpWebRequest = Nothing

        Try
            Inicializar()
            resultadoConsulta = New DataTable
            Dim reader As Stream
            Dim respostaHttp As String = ""

            If configuracao.ObterConfiguracao(0) = False Then Throw New Exception("Não foi possível obter os dados da configuração!")

            utilitarios.ObterConfigServidor()

            If Not configuracao.Geral.clubeIntegracao Then Return resultadoConsulta

            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                Case Else
                    Return resultadoConsulta
            End Select

            resultadoConsulta.Columns.Add("nome", GetType(String))
            resultadoConsulta.Columns.Add("titulo", GetType(String))
            resultadoConsulta.Columns.Add("foto", GetType(String))
            resultadoConsulta.Columns.Add("codigo", GetType(String))

            Dim resposta_sistema As Object

            Select Case configuracao.Geral.ClubeEmpresa
                Case ClubeEmpresasEnum.Nenhum
                    objRequest = System.Net.HttpWebRequest.Create((utilitarios.CaminhoCompletoServidorWamp & "/GwFuncoes/Gw/gw.php?acao=PROCURA CLIENTES CLUBE&identificacaoCliente=" & identificacaoCliente))
                    objRequest.ContentType = "application/json; charset=utf-8"
                    objRequest.Accept = "application/json, text/javascript, */*"
                    objRequest.Method = "POST"
                    objRequest.Proxy = Nothing

                Case Else

            End Select


            objResponse = objRequest.GetResponse
            reader = objResponse.GetResponseStream

            ' Lines are joined without separators. The JSON still parses, because line breaks
            ' carry no meaning in it.
            Using leitor As New StreamReader(reader)
                While leitor.EndOfStream = False
                    respostaHttp += leitor.ReadLine()
                End While
            End Using


            resposta_sistema = JsonConvert.DeserializeObject(respostaHttp)

            ' The reply is read as an array whose first element carries the status. On success
            ' every element becomes a row. Otherwise its msgerror is kept in _ocorrencia and the
            ' table is returned with columns but no rows.
            If resposta_sistema.item(0).item("retorno") = "success" Then

                For contador As Integer = 0 To (resposta_sistema.Count - 1)


                    Select Case configuracao.Geral.ClubeEmpresa

                        Case ClubeEmpresasEnum.Nenhum
                            resultadoConsulta.Rows.Add(resposta_sistema.item(contador).item("nome"), resposta_sistema.item(contador).item("titulo"),
                                                                 resposta_sistema.item(contador).item("foto"),
                                                           resposta_sistema.item(contador).item("codigo"))


                    End Select


                Next

                Return resultadoConsulta
            Else
                _ocorrencia = resposta_sistema.item(0).item("msgerror")
            End If


            Return resultadoConsulta

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    Public Function CatracaAcionar() As Boolean
        Try
            Inicializar()
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO

                Case Else
                    Return True
            End Select

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    Public Function GeraNumeroPedido() As Boolean
        Try
            Inicializar()
            Return GeraNumeroPedidoAsyncrona().GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function GeraNumeroProdutoEspecial() As Boolean
        Try
            Inicializar()
            Return GeraNumeroProdutoEspecialAsyncronica().GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Cancels a special item by its id. It marks the item and its linked rows as deleted, removes
    ''' the order's payments, records the event for the virtual manager and removes the item through
    ''' the KDS sale object.
    ''' </summary>
    Public Function CancelaLancamentoProdutoEspecial(numeroEspecial As Double, Optional motivoCancelamento As String = "ERROR NO LANÇAMENTO DOS ITENS") As Boolean
        Try
            Inicializar()

            Dim Retorno_consulta As New DataTable
            Dim pedidoFinalizado As Boolean = True

            If numeroEspecial <= 0 Then Throw New Exception("Principal id inválido!")

            ' The licence is loaded only if it has not been loaded already, because its store id
            ' and cash-register number are used in both queries.
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()

            Retorno_consulta = utilitarios.RealizaConecaoMysqlDataTable("select pedido_finalizado,numero_pedido from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and principal_id='" & numeroEspecial & "' limit 0,1", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

            ' If no row is found, pedidoFinalizado keeps its default of True, so the event is
            ' later logged as a deletion.
            If Retorno_consulta.Rows.Count > 0 Then
                pedidoFinalizado = Retorno_consulta.Rows(0).Item("pedido_finalizado")
            End If

            ' Each OR group repeats excluido=0 and the store id, so rows are deleted where the id
            ' matches principal_id, montagem_id, obrigatorio_id or adicionais_id in this store.
            ' Text values have their single quotes doubled before they are placed in the SQL.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_abertura_caixa='" & Abertura.NumeroFechamento & "',excluido=1,datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql() & "',motivo_exclusao='" & Replace(motivoCancelamento, "'", "''") & "',imprimir_cancelamento=1,codigo_operador_exclusao='" & Abertura.CodigoOperadorAbertura & "',nome_operador_exclusao='" & Replace(Abertura.NomeCompletoOperadorAbertura, "'", "''") & "',codigo_gerente_exclusao='" & Abertura.CodigoGerente & "',nome_gerente_exclusao='" & Replace(Abertura.NomeCompletoGerente, "'", "''") & "',numero_terminal_exclusao='CAIXA(" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ")',codigo_gerente='" & LancamentoDados.CodigoGerente & "',nome_gerente='" & Replace(LancamentoDados.NomeGerente, "'", "''") & "' where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and principal_id='" & numeroEspecial & "' or (excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and montagem_id='" & numeroEspecial & "') or (excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and obrigatorio_id='" & numeroEspecial & "') or (excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and adicionais_id='" & numeroEspecial & "')", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ' Any failure here is ignored, including the case where no row was found and Rows(0)
            ' does not exist.
            Try
                ExcluiFormaPagamentoSemFinalizarBaixa(Retorno_consulta.Rows(0).Item("numero_pedido"), 0)
            Catch ex As Exception
            End Try


            Dim gerenteVirtual As New cls_gerente_virtual
            gerenteVirtual.CodigoOperador = Abertura.CodigoOperadorAbertura
            gerenteVirtual.DataBase = Abertura.DataBaseMovimento
            gerenteVirtual.Mesa = LancamentoDados.MesaCartao
            gerenteVirtual.Modulo = LancamentoDados.Modulo
            gerenteVirtual.NomeOperador = Abertura.NomeCompletoOperadorAbertura
            gerenteVirtual.NumeroControle = LancamentoDados.NumeroControleDelivery
            gerenteVirtual.NumeroPedido = LancamentoDados.NumeroPedido
            ' A finalised order is logged as a deletion; one still being entered is logged as a
            ' cancellation during entry.
            gerenteVirtual.Status = CType(IIf(pedidoFinalizado = True, StatusGerenteVirtualEnum.EXCLUSAO, StatusGerenteVirtualEnum.CANCELAMENTO_NO_LANCAMENTO), StatusGerenteVirtualEnum)
            GerenteVirtualGravar(gerenteVirtual, False)

            Dim kds = New GwKdsDll.cls_venda
            kds.ExcluirItemPedido(numeroEspecial, Abertura.CodigoOperadorAbertura, Abertura.NomeOperadorAbertura)

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
