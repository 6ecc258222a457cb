' Prepares a sale order's product lines before they are recorded. Each line is normalized and
' priced, a combo's price and discount are spread over its assembly parts, and plain repeated
' lines of grouping-enabled products are merged per table. After that, each line and its assembly,
' mandatory and add-on children are written one record at a time. TratamentoProdutos drives the
' flow: it calls TratamentoProdutosEspeciais for each line, then AgrupamentoProduto, then
' GravaProdutoVenda for each record. Product lookups load catalog data into
' cadastro.Produtos.DadosGerais, which the following code reads, so a lookup must come before each
' read of a flag or catalog price. LancamentoDados is the shared record that each write takes its
' values from.
Imports GwCadastro
Imports GwEnum
Imports GwValetDLL
Imports GwEstoque
Imports System.Data.OleDb
Imports GwFiscal
Imports MireVel
Imports GwTef
Imports GwUtil
Imports CytaRio
Imports GwKds
Imports Ionic.Zip
Imports GwLicenca
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports GwFormControles
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class Vendas


    ''' <summary>
    ''' Realiza o agrupamento de produto já existente na mesma mesa e/ou pedido
    ''' </summary>
    Public Function AgrupamentoProduto(ByVal pedido As List(Of cls_dados_lancamento)) As List(Of cls_dados_lancamento)
        ' Merges lines of the same product on the same table into one line carrying the summed
        ' quantity, but only for products whose catalog has Agrupamento set. It also refuses
        ' grouping for products sold in fractional units. The result is a new list; the lines kept
        ' in it may have their Quantidade changed.
        Try
            Dim jaAcrescentado As Boolean = False
            Dim jaEncontrado As Boolean = False

            ' An empty order is returned as is, before any initialization or catalog lookup.
            If pedido.Count <= 0 Then
                Return pedido
            End If

            Inicializar()

            ' Product lookups below are scoped to the store of the first license client.
            cadastro.Produtos.IdLoja = CType(licenca.Cliente(0).DadosFiscais.IdLoja, Integer)

            Dim novoPedido As List(Of cls_dados_lancamento) = New List(Of cls_dados_lancamento)

            ' The working list starts with every line. Lines are removed from it, never from
            ' pedido, so the For Each over pedido below never sees its own collection change.
            novoPedido.AddRange(pedido)

            ' Only plain lines take part: no observation, assembly, add-ons or mandatory items.
            ' They are grouped by product code and table, with their quantities summed. The query
            ' is deferred, so each For Each below runs it again against pedido.
            Dim prodDetalhesAgrupadoEncontrado = From c In pedido _
                          Where c.ObservacaoPedido = String.Empty And c.MontagemProduto.Count = 0 And c.AdicionaisProduto.Count = 0 And (c.ObrigatorioProduto Is Nothing OrElse c.ObrigatorioProduto.Count = 0) _
                          Group c By CodigoProduto = c.CodigoProduto, MesaCartao = c.MesaCartao Into group = Group _
                          Select CodigoProduto, MesaCartao, Quantidade = group.Sum(Function(a) a.Quantidade)

            ' First pass only validates, so a missing product or a grouping product with
            ' fractional units throws before any line has been changed.
            For Each dados in prodDetalhesAgrupadoEncontrado

                cadastro.Produtos.DadosGerais.CodigoProduto = dados.CodigoProduto

                If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LocalSqlServer, True, True, False, False, String.Empty, False) Then
                    Throw New Exception("Produto código: " & dados.CodigoProduto & " não encontrado")
                End If

                If cadastro.Produtos.DadosGerais.Agrupamento Then
                    If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
                        Throw New Exception("Produto: " & cadastro.Produtos.DadosGerais.DescricaoProduto & vbCrLf & "Código: " & dados.CodigoProduto & vbCrLf & "Esta habilitado para ser Agrupado mas sua unidade de venda está fracionada,operação cancelada!")
                    End If
                End If

            Next

            ' Second pass does the merge. Example: table 5 has three plain lines of product 10
            ' with quantities 1, 2 and 1, so the group sum is 4. The first matching line is set to
            ' 4 and the other two are dropped from novoPedido, leaving one line of 4.
            For Each dados In prodDetalhesAgrupadoEncontrado

                jaAcrescentado = False
                jaEncontrado = False

                ' The match condition repeats the query's filter so that lines with extras or an
                ' observation on the same table keep their own quantity.
                For Each dado In pedido

                    If dados.MesaCartao = dado.MesaCartao And dados.CodigoProduto = dado.CodigoProduto And dado.MontagemProduto.Count = 0 And dado.AdicionaisProduto.Count = 0 _
                       And dado.ObrigatorioProduto.Count = 0 And String.IsNullOrEmpty(dado.ObservacaoPedido) Then

                        ' The catalog is read once per group, on its first matching line. The
                        ' Agrupamento flag checked below then stays loaded for the rest of that
                        ' group.
                        If Not jaEncontrado Then

                            jaEncontrado = True

                            cadastro.Produtos.DadosGerais.CodigoProduto = dado.CodigoProduto

                            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LocalSqlServer, True, True, False, False, String.Empty, False) Then
                                Throw New Exception("Produto código: " & dados.CodigoProduto & " não encontrado")
                            End If
                        End If

                        If cadastro.Produtos.DadosGerais.Agrupamento Then

                            If Not jaAcrescentado Then

                                ' The first matching line takes the whole group total, replacing
                                ' its own quantity.
                                dado.Quantidade = dados.Quantidade

                                jaAcrescentado = True
                            Else
                                ' Every later matching line is dropped, since its quantity is
                                ' already in the first one.
                                novoPedido.Remove(dado)
                            End If
                        Else
                            ' For a product without grouping, the scan for this group stops and
                            ' all its lines stay unchanged.
                            Exit For
                        End If
                    End If
                Next
            Next

            Return novoPedido

        Catch ex As Exception
            Throw ex
        End Try

    End Function

#Region "Tratamento produtos e combos"

    ''' <summary>
    ''' Validates and prices every line, groups them, and, unless realizarGravacaoPosValidacao is
    ''' False, writes each line and its children through GravaProdutoVenda. Passing False runs only
    ''' the checks and calculations and returns True. Any error is turned into an exception carrying
    ''' only the original message.
    ''' </summary>
    Public Function TratamentoProdutos(ByVal pedido As List(Of cls_dados_lancamento), Optional ByVal realizarGravacaoPosValidacao As Boolean = True, Optional ByVal isFastOFFline As Boolean = False) As Boolean
        Try
            Inicializar()

            Dim numeroIdPrincipal As Long = 0
            Dim quantidade As Long = 0
            Dim isCombo As Boolean = False
            Dim numeroPedido As Long = 0
            Dim numeroSequencia As Long = 0
            Dim numeroControleDelivery As Long = 0

            ' Unlike AgrupamentoProduto, an empty order is an error here.
            If pedido.Count <= 0 Then
                Throw New Exception("Nenhum produto na listagem")
            End If

            ' Every line is normalized and priced first, which also replaces null child lists with
            ' empty ones for the writing loop. Only then are lines grouped; the grouped list
            ' replaces the local pedido, not the caller's variable.
            For i As Long = 0 To pedido.Count - 1
                TratamentoProdutosEspeciais(pedido(i))
            Next
            ' Agrupa os produtos antes de enviar a cozinha
            pedido = AgrupamentoProduto(pedido)

            If realizarGravacaoPosValidacao Then

                For i As Long = 0 To pedido.Count - 1

                    ' The order number, sequence and delivery control number are read from the
                    ' current LancamentoDados before it is replaced by the next line. They are
                    ' then put back, so every record of the order shares them.
                    numeroPedido = LancamentoDados.NumeroPedido
                    numeroSequencia = LancamentoDados.NumeroSequenciaPedido
                    numeroControleDelivery = LancamentoDados.NumeroControleDelivery

                    LancamentoDados = pedido(i)
                    LancamentoDados.NumeroPedido = numeroPedido
                    LancamentoDados.NumeroSequenciaPedido = numeroSequencia
                    LancamentoDados.NumeroControleDelivery = numeroControleDelivery
                    ' Link ids are cleared so that the parent record never carries ids left over
                    ' from the previous line or child.
                    numeroIdPrincipal = 0
                    LancamentoDados.NumeroIdPrincipal = 0
                    LancamentoDados.NumeroIdAdicional = 0
                    LancamentoDados.NumeroIdMontagem = 0
                    LancamentoDados.NumeroIdObrigatorio = 0

                    isCombo = False

                    ' Combos, and pizzas when the delivery setting for pricing pizza by its
                    ' highest price is on, are written with the combo flag. That flag is passed on
                    ' to their assembly parts.
                    If pedido(i).TipoProduto = TipoProdutoVenda.COMBO Then
                        isCombo = True
                    End If

                    If pedido(i).TipoProduto = TipoProdutoVenda.PIZZA And configuracao.Geral.DeliveryPizzaPeloMaiorPreco Then
                        isCombo = True
                    End If

                    ' A parent id is generated only when the line has children. Lines without
                    ' children are written with NumeroIdPrincipal 0.
                    If pedido(i).AdicionaisProduto.Count > 0 Or pedido(i).MontagemProduto.Count > 0 Or pedido(i).ObrigatorioProduto.Count > 0 Then
                        GeraNumeroProdutoEspecial()
                        numeroIdPrincipal = LancamentoDados.NumeroIdPrincipal
                    End If

                    LancamentoDados.NumeroIdPrincipal = numeroIdPrincipal

                    LancamentoDados.HappyTitulo = pedido(i).HappyTitulo

                    ' The parent is written before its children, so numeroIdPrincipal already
                    ' exists when the children point back to it.
                    GravaProdutoVenda(pedido(i).SetorLancamentoPedido, isCombo, isFastOFFline)

                    LancamentoDados.AcrescimoAutomatico = 0

                    ' Each assembly part is written as its own record. It points to the parent
                    ' through NumeroIdMontagem, with the other link ids zeroed and its price and
                    ' discount taken from the part, so combo parts carry the spread values.
                    For c As Long = 0 To pedido(i).MontagemProduto.Count - 1

                        LancamentoDados.AcrescimoAutomatico = 0
                        LancamentoDados.NumeroIdPrincipal = 0
                        LancamentoDados.NumeroIdAdicional = 0
                        LancamentoDados.NumeroIdObrigatorio = 0
                        LancamentoDados.NumeroIdMontagem = numeroIdPrincipal
                        LancamentoDados.PrecoVenda = CType(pedido(i).MontagemProduto(c).PrecoVenda, Decimal)
                        LancamentoDados.Acrescimo = pedido(i).MontagemProduto(c).Acrescimo
                        LancamentoDados.Desconto = pedido(i).MontagemProduto(c).Desconto
                        LancamentoDados.CodigoProduto = pedido(i).MontagemProduto(c).CodigoProduto
                        LancamentoDados.Quantidade = pedido(i).MontagemProduto(c).Quantidade
                        LancamentoDados.QuantidadeTexto = pedido(i).MontagemProduto(c).QtdTexto
                        LancamentoDados.ObservacaoPedido = pedido(i).MontagemProduto(c).Observacao

                        GravaProdutoVenda(pedido(i).SetorLancamentoPedido, isCombo, isFastOFFline)

                    Next

                    ' Mandatory items link through NumeroIdObrigatorio and are always written
                    ' without the combo flag.
                    For d As Long = 0 To pedido(i).ObrigatorioProduto.Count - 1

                        LancamentoDados.AcrescimoAutomatico = 0
                        LancamentoDados.NumeroIdPrincipal = 0
                        LancamentoDados.NumeroIdAdicional = 0
                        LancamentoDados.NumeroIdMontagem = 0
                        LancamentoDados.NumeroIdObrigatorio = numeroIdPrincipal
                        LancamentoDados.PrecoVenda = CType(pedido(i).ObrigatorioProduto(d).PrecoVenda, Decimal)
                        LancamentoDados.Acrescimo = pedido(i).ObrigatorioProduto(d).Acrescimo
                        LancamentoDados.Desconto = pedido(i).ObrigatorioProduto(d).Desconto
                        LancamentoDados.CodigoProduto = pedido(i).ObrigatorioProduto(d).CodigoProduto
                        LancamentoDados.Quantidade = pedido(i).ObrigatorioProduto(d).Quantidade
                        LancamentoDados.QuantidadeTexto = pedido(i).ObrigatorioProduto(d).QtdTexto
                        LancamentoDados.ObservacaoPedido = pedido(i).ObrigatorioProduto(d).Observacao

                        GravaProdutoVenda(pedido(i).SetorLancamentoPedido, False, isFastOFFline)

                    Next

                    ' Add-ons link through NumeroIdAdicional and are also written without the
                    ' combo flag.
                    For u As Long = 0 To pedido(i).AdicionaisProduto.Count - 1

                        LancamentoDados.AcrescimoAutomatico = 0
                        LancamentoDados.NumeroIdPrincipal = 0
                        LancamentoDados.NumeroIdMontagem = 0
                        LancamentoDados.NumeroIdObrigatorio = 0
                        LancamentoDados.NumeroIdAdicional = numeroIdPrincipal
                        LancamentoDados.PrecoVenda = CType(pedido(i).AdicionaisProduto(u).PrecoVenda, Decimal)
                        LancamentoDados.Acrescimo = pedido(i).AdicionaisProduto(u).Acrescimo
                        LancamentoDados.Desconto = pedido(i).AdicionaisProduto(u).Desconto
                        LancamentoDados.CodigoProduto = pedido(i).AdicionaisProduto(u).CodigoProduto
                        LancamentoDados.Quantidade = pedido(i).AdicionaisProduto(u).Quantidade
                        LancamentoDados.QuantidadeTexto = pedido(i).AdicionaisProduto(u).QtdTexto
                        LancamentoDados.ObservacaoPedido = pedido(i).AdicionaisProduto(u).Observacao

                        GravaProdutoVenda(pedido(i).SetorLancamentoPedido, False, isFastOFFline)

                    Next

                    ' The happy-hour title is cleared so it does not carry over to a line that
                    ' does not set it.
                    LancamentoDados.HappyTitulo = ""

                Next
            End If

            Return True

        Catch ex As Exception
            ' Se algum produto do pedido gerar erro, desfaz todo pedido gravado anteriormente
            If LancamentoDados.NumeroSequenciaPedido > 0 And LancamentoDados.MesaCartao > 0 Then
                ' Undo: when a sequence and a table number are set, the order's records for that
                ' sequence are deleted. The asynchronous call is waited on synchronously, so the
                ' exception is thrown only after the delete finishes.
                ExcluiPedidoPelaSequencia(LancamentoDados.MesaCartao, LancamentoDados.NumeroSequenciaPedido, "ERRO NA GRAVAÇÃO DO PEDIDO SISTEMA", False).GetAwaiter().GetResult()
            End If

            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Realiza tratatamento do produto e caso haja montagens ela percorre e calcula
    ''' </summary>
    Private Function TratamentoProdutosEspeciais(ByVal produto As cls_dados_lancamento) As Boolean
        ' Prepares one line before it is written. In delivery the configuration is reloaded with
        ' index 0, and the product lookup store comes from the first license client. Null child
        ' lists are replaced with empty ones. The steps then run in a fixed order: main product,
        ' assembly, mandatory items, add-ons.
        Try
            Inicializar()

            If LancamentoDados.Modulo = ModuloSistema.DELIVERY Then
                configuracao.ObterConfiguracao(0)
            End If

            cadastro.Produtos.IdLoja = CType(licenca.Cliente(0).DadosFiscais.IdLoja, Integer)

            ' Garante que não haja tratamentos nãos esperados com valores nulos
            If IsNothing(produto.AdicionaisProduto) Then produto.AdicionaisProduto = New List(Of cls_lancamento_itens)
            If IsNothing(produto.MontagemProduto) Then produto.MontagemProduto = New List(Of cls_lancamento_itens)
            If IsNothing(produto.ObrigatorioProduto) Then produto.ObrigatorioProduto = New List(Of cls_lancamento_itens)

            ' The assembly step runs after the main product step and before the child lists are
            ' handled.
            TratamentoProdutoPrincipal(produto)
            TratamentoMontagem(produto)
            TratamentoObrigatorio(produto.ObrigatorioProduto)
            TratamentoAdicionais(produto.AdicionaisProduto)

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Splits the price over the assembly parts only for combos and pizzas. Any other product type,
    ''' or a line with no assembly parts, passes through unchanged and returns True.
    ''' </summary>
    Public Function TratamentoMontagem(ByVal produto As cls_dados_lancamento) As Boolean
        Try
            Inicializar()

            If produto.MontagemProduto.Count <= 0 Then
                Return True
            End If

            Select Case produto.TipoProduto

                Case TipoProdutoVenda.COMBO

                    TratamentoCombo(produto)

                Case TipoProdutoVenda.PIZZA

                    TratamentoPizza(produto)

            End Select

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Trata o produto combo, pois tem forma de calculo especial
    ''' </summary>
    ''' <remarks>Realiza o cálculo de combos por valor fixo, a soma dos itens escolhidos terá de ser maior ou igual ao valor pré definido</remarks>
    Private Function TratamentoCombo(ByVal produto As cls_dados_lancamento) As Boolean
        ' Splits the combo's SubTotal over its assembly parts whose catalog price is above zero,
        ' and its Desconto the same way. Rounding leftovers go to a single part, so the parts add
        ' up to the combo values. The main line is then zeroed, leaving the value on the parts.
        ' Example: total 10.00 over three priced parts of quantity 1 gives 3.33 each. The 0.01
        ' short goes to the first part, which becomes 3.34.
        Try
            Inicializar()

            If produto.MontagemProduto.Count <= 0 Then
                Return False
            End If

            ' The combo's SubTotal is the amount the priced parts must add up to.
            Dim valorDeTotalCombo As Double = produto.SubTotal
            Dim qtdItensMolinha As Long = 0 ' Calcula quantidade de itens que tem valores para ratear 
            Dim valorMedioAntes As Double = 0
            Dim valorDiferencaRateio As Double = 0
            Dim valorTotalCalculado As Double = 0
            Dim precoVendaArredondamento As Double = 0
            Dim isCombo1Quantidade As Boolean = False
            Dim isParteCom1Quantidade As Boolean = False
            Dim isMontagemPreenchida As Boolean = False
            Dim hasItenPreco As Boolean = False
            Dim valorDescontoProduto As Double = 0
            Dim descontoItemMedioAntes As Double = 0
            Dim diferencaDescontoTotalCombo As Double = 0
            Dim descontoItemMedio As Double = 0

            If valorDeTotalCombo <= 0 Then
                Throw New Exception("Valor do combo inválido!")
            End If

' Restart point after a part is split. Each pass reloads the catalog for every part.
Recalcula:

            qtdItensMolinha = 0

            For i As Long = 0 To produto.MontagemProduto.Count - 1

                cadastro.Produtos.DadosGerais.CodigoProduto = produto.MontagemProduto(i).CodigoProduto

                If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LocalSqlServer, True, True, False, False, String.Empty, False) Then
                    Throw New Exception("Código: " & produto.MontagemProduto(i).CodigoProduto & " não encontrado!")
                End If

                ' Which parts count as priced comes from the catalog price, not the price already
                ' on the part.
                If cadastro.Produtos.DadosGerais.PrecoVenda > 0 Then
                    hasItenPreco = True
                End If

                ' A priced part with quantity 1 is needed, because only such a part can take a
                ' rounding leftover below.
                If produto.MontagemProduto(i).Quantidade = 1 And cadastro.Produtos.DadosGerais.PrecoVenda > 0 Then
                    isParteCom1Quantidade = True
                    isMontagemPreenchida = True
                End If

            Next

            ' No priced part means there is nothing to spread the combo value over.
            If hasItenPreco = False Then
                Throw New Exception("Nenhum item de montagem contem valor para montagem, operação cancelada!")
            End If

            ' Se não tem item com UMA quantidade exigida, verifico os itens de forma que desdobre a coluna de montagem acrescentando a qtd
            If isMontagemPreenchida = False Then

                ' When no priced part has quantity 1, the first priced part with a larger quantity
                ' is split. It becomes a part of quantity 1 plus a new part of the same code and
                ' observation with the rest, for example quantity 3 becomes 1 and 2. The method
                ' then goes back to Recalcula.
                For a As Long = 0 To produto.MontagemProduto.Count - 1

                    cadastro.Produtos.DadosGerais.CodigoProduto = produto.MontagemProduto(a).CodigoProduto

                    If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LocalSqlServer, True, True, False, False, String.Empty, False) Then
                        Throw New Exception("Código: " & produto.MontagemProduto(a).CodigoProduto & " não encontrado!")
                    End If

                    ' Verifica se o total de qtd de um item é maior que 1, e se tem mais itens para dividir o rateio entre itens com mais quantidade
                    If cadastro.Produtos.DadosGerais.PrecoVenda > 0 And produto.MontagemProduto(a).Quantidade > 1 Then


                        produto.MontagemProduto.Add(New cls_lancamento_itens With
                                                {
                                                    .CodigoProduto = produto.MontagemProduto(a).CodigoProduto,
                                                    .Quantidade = (produto.MontagemProduto(a).Quantidade - 1),
                                                    .Observacao = produto.MontagemProduto(a).Observacao,
                                                    .QtdTexto = ""
                                                })

                        produto.MontagemProduto(a).Quantidade = 1
                        produto.MontagemProduto(a).QtdTexto = ""
                        isMontagemPreenchida = True
                        ' After the split a priced part of quantity 1 exists, so the next pass
                        ' does not split again.
                        GoTo Recalcula
                    End If
                Next
            End If

            ' Counts the priced parts, one per part whatever its quantity. The earlier check that
            ' some part is priced makes this count at least 1, so the divisions below never divide
            ' by zero.
            For i As Long = 0 To produto.MontagemProduto.Count - 1

                cadastro.Produtos.DadosGerais.CodigoProduto = produto.MontagemProduto(i).CodigoProduto

                If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LocalSqlServer, True, True, False, False, String.Empty, False) Then
                    Throw New Exception("Código: " & produto.MontagemProduto(i).CodigoProduto & " não encontrado!")
                End If

                If cadastro.Produtos.DadosGerais.PrecoVenda > 0 Then
                    qtdItensMolinha += 1
                End If


                If produto.MontagemProduto(i).Quantidade = 1 Then
                    isParteCom1Quantidade = True
                End If

            Next

            ' Calcula o valor medio Baseado no TotalDeItens restantes com valor 
            If qtdItensMolinha > 0 Then
                ' Each priced part gets the same share of the total, passed through
                ' FormataMoedaBrasil with 2 decimals.
                valorMedioAntes = utilitarios.FormataMoedaBrasil(valorDeTotalCombo / qtdItensMolinha, True, 2)
            End If

            ' Calcula a diferença que terá de ser rateada no total de itens
            valorDiferencaRateio = utilitarios.FormataMoedaBrasil(valorDeTotalCombo - (valorMedioAntes * qtdItensMolinha), True, 2)

            ' The discount is shared the same way. diferencaDescontoTotalCombo keeps the leftover
            ' between the full discount and the shares times the count, for example 1.00 over 3
            ' parts gives 0.33 each and 0.01 left.
            If produto.Desconto > 0 Then
                descontoItemMedioAntes = utilitarios.FormataMoedaBrasil(produto.Desconto / qtdItensMolinha, True, 2)
                diferencaDescontoTotalCombo = utilitarios.FormataMoedaBrasil(produto.Desconto - (descontoItemMedioAntes * qtdItensMolinha), True, 2)
            End If

            ' Reparte a diferença do rateioEntre todos os itens que têm algum valor
            For i As Long = 0 To produto.MontagemProduto.Count - 1

                cadastro.Produtos.DadosGerais.CodigoProduto = produto.MontagemProduto(i).CodigoProduto

                If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LocalSqlServer, True, True, False, False, String.Empty, False) Then
                    Throw New Exception("Código: " & produto.MontagemProduto(i).CodigoProduto & " não encontrado!")
                End If

                If cadastro.Produtos.DadosGerais.PrecoVenda > 0 Then

                    ' A part's share covers its whole quantity, so the unit price is the share
                    ' divided by quantity. For example, a share of 5.00 with quantity 2 gives 2.50
                    ' each and a subtotal of 5.00.
                    precoVendaArredondamento = utilitarios.FormataMoedaBrasil(valorMedioAntes / produto.MontagemProduto(i).Quantidade, True, 2)

                    produto.MontagemProduto(i).PrecoVenda = precoVendaArredondamento
                    produto.MontagemProduto(i).SubTotal = utilitarios.FormataMoedaBrasil(precoVendaArredondamento * produto.MontagemProduto(i).Quantidade, True, 2)
                    produto.MontagemProduto(i).Acrescimo = 0
                    produto.MontagemProduto(i).Desconto = descontoItemMedioAntes
                    produto.MontagemProduto(i).Total = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).SubTotal - descontoItemMedioAntes, True, 2)

                    ' A discount share larger than the part's subtotal stops the calculation.
                    If produto.MontagemProduto(i).Total < 0 Then
                        Throw New Exception("Valor descontado do item inválido!")
                    End If

                    ' The running sum of part subtotals is checked against the combo total
                    ' afterwards.
                    valorTotalCalculado = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).SubTotal + valorTotalCalculado, True, 2)

                End If

            Next

            ' Verifica se a divisão de quantidade apresentou calculo errado e se acertando o ultimo item do combo,sendo que para somar valor terá de 
            ' ter uma quantidade pois não satisfaz rateio unitario 
            ' Se valorTotalCalculado é igual ao valor de desconto sai da verificação
            If valorTotalCalculado <> valorDeTotalCombo Then

                ' Rounding can overshoot, for example a share of 5.00 over quantity 3 gives 1.67
                ' and a subtotal of 5.01. The excess is then subtracted from one part, reusing the
                ' adjustment loop below.
                If valorTotalCalculado > valorDeTotalCombo Then
                    valorDiferencaRateio = utilitarios.FormataMoedaBrasil(valorTotalCalculado - valorDeTotalCombo, True, 2)
                    isCombo1Quantidade = True
                    GoTo Positivo
                End If

                ' When the sum falls short, the missing amount is added to one part instead.
                If valorTotalCalculado < valorDeTotalCombo Then
                    valorDiferencaRateio = utilitarios.FormataMoedaBrasil(valorDeTotalCombo - valorTotalCalculado, True, 2)
                    isCombo1Quantidade = False
Positivo:
                    For i As Long = 0 To produto.MontagemProduto.Count - 1
                        cadastro.Produtos.DadosGerais.CodigoProduto = produto.MontagemProduto(i).CodigoProduto

                        If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LocalSqlServer, True, True, False, False, String.Empty, False) Then
                            Throw New Exception("Código: " & produto.MontagemProduto(i).CodigoProduto & " não encontrado!")
                        End If

                        ' Only the first priced part with quantity 1 is adjusted. With quantity 1
                        ' the unit price change equals the subtotal change exactly.
                        If produto.MontagemProduto(i).Quantidade = 1 And produto.MontagemProduto(i).PrecoVenda > 0 Then

                            If isCombo1Quantidade Then
                                produto.MontagemProduto(i).PrecoVenda = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).PrecoVenda - valorDiferencaRateio, True, 2)
                                produto.MontagemProduto(i).SubTotal = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).PrecoVenda * produto.MontagemProduto(i).Quantidade, True, 2)
                                produto.MontagemProduto(i).Total = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).SubTotal - produto.MontagemProduto(i).Desconto, True, 2)

                                ' Subtracting the excess must not make the part's subtotal
                                ' negative.
                                If produto.MontagemProduto(i).SubTotal < 0 Then
                                    Throw New Exception("Calculo do combo inválido!")
                                End If
                            Else
                                produto.MontagemProduto(i).PrecoVenda = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).PrecoVenda + valorDiferencaRateio, True, 2)
                                produto.MontagemProduto(i).SubTotal = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).PrecoVenda * produto.MontagemProduto(i).Quantidade, True, 2)
                                produto.MontagemProduto(i).Total = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).SubTotal - produto.MontagemProduto(i).Desconto, True, 2)
                            End If

                            Exit For

                        End If

                    Next

                End If

            End If

            ' Reparte a diferença Desconto entre um item, pois a soma final tem de ser igual a soma do valor para desconto
            If diferencaDescontoTotalCombo <> 0 Then

                ' The discount leftover is applied to a single part so that the part discounts add
                ' up to the combo's Desconto.
                isCombo1Quantidade = False

                ' Valor de desconto Positivo
                If diferencaDescontoTotalCombo > 0 Then
                    isCombo1Quantidade = True
                Else ' Valor de desconto Negativo
                    ' A negative leftover has its minus sign removed through a string conversion,
                    ' so the value becomes its absolute value and is subtracted instead of added.
                    diferencaDescontoTotalCombo = Replace(diferencaDescontoTotalCombo, "-", "")
                    isCombo1Quantidade = False
                End If
                For i As Long = 0 To produto.MontagemProduto.Count - 1

                    cadastro.Produtos.DadosGerais.CodigoProduto = produto.MontagemProduto(i).CodigoProduto

                    If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LocalSqlServer, True, True, False, False, String.Empty, False) Then
                        Throw New Exception("Código: " & produto.MontagemProduto(i).CodigoProduto & " não encontrado!")
                    End If

                    ' Only the first part that already has a discount takes the leftover, and its
                    ' Total is recalculated.
                    If produto.MontagemProduto(i).Desconto > 0 Then

                        If isCombo1Quantidade Then
                            produto.MontagemProduto(i).Desconto = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).Desconto + diferencaDescontoTotalCombo, True, 2)
                            produto.MontagemProduto(i).Total = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).SubTotal - produto.MontagemProduto(i).Desconto, True, 2)
                        Else
                            produto.MontagemProduto(i).Desconto = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).Desconto - diferencaDescontoTotalCombo, True, 2)
                            produto.MontagemProduto(i).Total = utilitarios.FormataMoedaBrasil(produto.MontagemProduto(i).SubTotal - produto.MontagemProduto(i).Desconto, True, 2)
                        End If

                        If produto.MontagemProduto(i).Total < 0 Then
                            Throw New Exception("Erro ao aplicar a diferença do desconto!")
                        End If
                        Exit For

                    End If
                Next
            End If

            ' Zera todo o item Principal
            produto.PrecoVenda = 0
            ' The main line is zeroed so its value is not counted on top of the parts, which now
            ' hold the combo's price and discount.
            produto.SubTotal = 0
            produto.Acrescimo = 0
            produto.Desconto = 0
            produto.Total = 0

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
#End Region

End Class
