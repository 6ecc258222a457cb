' Records sales-side changes in MySQL through utilitarios.RealizaConecaoMysqlDataTable: discount
' history, removed payment lines, product losses with stock decrement, held counter orders, guest
' counts, repique entries, customer names, app comanda links and delivery-integration closing.
' Every statement is built by string concatenation, with free text passed through EscapaTextoSql.
' Store id and register number come from licenca.Cliente(0).DadosFiscais, the operator and closing
' from the shared Abertura, and the current order and module from LancamentoDados, so Inicializar
' (and usually licenca.ObterDadosLicenca) runs first. Deletions mostly set excluido=1 rather than
' removing rows. Inserts that need many columns first write a minimal row, read back its id, then
' fill the rest with an update.
Imports CytaRio.Funcoes
Imports CytaRio
Imports GwLicenca.Gw
Imports GwCadastro.PosicaoArvoreEnum
Imports GwEnum.Model
Imports GwCadastro
Imports Newtonsoft
Imports GwEnum
Imports GwEstoque

Partial Public Class Vendas

#If DUPLICADO Then ' one copy is built: EscapaTextoSql(String) in Vendas.ComandasApp.vb
    Private Shared Function EscapaTextoSql(ByVal texto As String) As String
        ' Null or empty input comes back unchanged; otherwise backslashes are doubled, then single
        ' quotes, so "a\b'c" becomes "a\\b''c".
        If String.IsNullOrEmpty(texto) Then Return texto
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function
#End If

    ''' <summary>
    ''' Writes one discount-history row for an order in three steps: insert a stub keyed by store,
    ''' register and order, read back its id, then update every other column. The group id, if it
    ''' loads, is stored with its description; tipo is always 'VALOR FIXO' and desconto_acrescimo
    ''' always 'DESCONTO', and digitado receives the porcentagem argument.
    ''' </summary>
    Private Sub GravaHistoricoDesconto(valorTotalProduto As Double, porcentagem As Double, valorDesconto As Double, idGrupoDesconto As String, numeroPedido As Integer, Optional modulo As ModuloSistema = ModuloSistema.MESA)
        Dim dt As DataTable
        Try
            Dim id As Integer = 0
            dt = New DataTable
            ' A non-numeric group id such as "" or "abc" is turned into "0", so the numeric
            ' comparison on the next line can't fail and goes to the else branch.
            If Not IsNumeric(idGrupoDesconto) Then idGrupoDesconto = "0"
            If idGrupoDesconto > 0 Then
                With cadastro.Produtos.Desconto
                    .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    .IdReferencia = idGrupoDesconto
                    ' When the group doesn't load, the reference and description are cleared so
                    ' the update writes 0 and an empty description instead of stale values.
                    If Not .CarregaVariaveisGrupo() Then
                        .IdReferencia = 0
                        .DescricaoGrupo = ""
                    End If
                End With
            Else
                ' cadastro.Produtos.Desconto is shared state, so it is reset here; otherwise the
                ' update would carry a group left by an earlier call.
                With cadastro.Produtos.Desconto
                    .IdReferencia = 0
                    .DescricaoGrupo = ""
                End With
            End If
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_desconto_produto (idloja,numero_pedido,numero_caixa) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & numeroPedido & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "')",, "", "evrafen")
            ' Ordering by id desc with limit 0,1 picks the highest id, which is the stub just
            ' inserted even when the same order already has older discount rows.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_desconto_produto where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_pedido='" & numeroPedido & "' order by id desc limit 0,1",, "", "evrafen")
            ' If the read-back finds no row, the stub stays with only store, order and register
            ' filled.
            If dt.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("update gw_desconto_produto set tipo='VALOR FIXO',digitado='" & utilitarios.FormataMoedaMysql(porcentagem, 2) & "',valor='" & utilitarios.FormataMoedaMysql(valorDesconto, 2) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & EscapaTextoSql(Abertura.NomeOperadorAbertura) & "',numero_abertura='" & Abertura.NumeroFechamento & "',periodo='" & EscapaTextoSql(Abertura.ObtemPeriodoRetornoTexto) & "',modulo='" & modulo.ToString & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',cod_gerente='" & LancamentoDados.CodigoGerente & "',nome_gerente='" & EscapaTextoSql(LancamentoDados.NomeGerente) & "',iddesconto_cadastro='" & cadastro.Produtos.Desconto.IdReferencia & "',descricaodesconto_cadastro='" & EscapaTextoSql(cadastro.Produtos.Desconto.DescricaoGrupo) & "',desconto_acrescimo='DESCONTO' where id='" & dt.Rows(0).Item("id") & "'",, "", "evrafen")
            End If
        Catch ex As Exception
            ' Rethrows as a plain Exception with only the original message, so callers lose the
            ' original type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Marks one row of gw_caixa_detalha as removed, stamping the operator, register and time. If
    ''' the id isn't found, nothing happens and no error is raised.
    ''' </summary>
    Public Sub ExcluiFormaPagamentoLancada(ByVal idForma As Integer)
        Dim dt As DataTable
        Dim condicaoExtra As String
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados na licença!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_caixa_detalha Where id='" & idForma & "'",, "", "evrafen")
            condicaoExtra = ""
            If dt.Rows.Count > 0 Then
                ' Lines created by a partial payment (id_pagamento_parcial above 0) are refused
                ' before anything is changed.
                If CLng(dt.Rows(0).Item("id_pagamento_parcial")) > 0 Then
                    Throw New Exception("Não é possível excluir forma de recebimento parcial!")
                End If
                ' A line not yet tied to a closing (0 or less) is assigned the current
                ' Abertura.NumeroFechamento, so the removal falls into the open closing; lines
                ' already closed keep their number.
                If dt.Rows(0).Item("numero_fechamento") <= 0 Then
                    condicaoExtra = ", numero_fechamento='" & Abertura.NumeroFechamento & "'"
                End If
                ' The where clause repeats id_pagamento_parcial=0, so the row stays untouched at
                ' database level too if the check above is bypassed.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set excluido=1,codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'" & condicaoExtra & " where id='" & idForma & "' and id_pagamento_parcial=0",, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For each listed item whose status is "PERDA" it looks up the product, writes a
    ''' gw_estoque_perdas row identified by a fresh GUID and subtracts the quantity from stock.
    ''' Items with any other status are skipped. A failure stops the loop; items handled earlier
    ''' keep their loss rows and stock changes.
    ''' </summary>
    Public Sub GravaProdutoPerda(ByVal listagem As List(Of gw_vendasModel), ByVal motivo As String, ByVal codigoOperador As Long, ByVal nomeOperador As String, ByVal numeroPedidoPerda As Integer)
        Dim dt As DataTable
        Dim guidPerda As String = ""
        Dim setorEstoque As String = ""
        Dim precoCompra As Decimal = 0
        Dim estoque As GwEstoque.GwEstoque
        Dim periodo As String = ""

        Dim modulo As String = ""

        Try
            Inicializar()
            utilitarios.ObterDataHoraServidor()
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            For Each item In listagem

                If item.status = "PERDA" Then
                    guidPerda = utilitarios.GetGuid()
                    With cadastro.Produtos
                        .DadosGerais.CodigoProduto = item.codigo_produto
                        ' The lookup fills cadastro.Produtos.DadosGerais, which supplies purchase
                        ' price, factor, group, units and sale price for the rows written below.
                        If Not .PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.deskphoneiSystem, True, True) Then Throw New Exception("Produto não encontrado no cadastro!" & vbNewLine & item.codigo_produto & " " & item.descricao_produto)
                    End With
                    '
                    'EDIANO O SETOR DE ESTOQUE NO PEDIDO DE VENDA
                    EditaSetorEstoqueVenda(0, numeroPedidoPerda)
                    ' Stock sector, period and module are taken from the item's own gw_vendas row;
                    ' if that row is missing, the item is skipped without a loss record.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select setor_estoque,periodo,modulo from gw_vendas where id='" & item.id & "'",, "", "evrafen")
                    If dt.Rows.Count > 0 Then
                        estoque = New GwEstoque.GwEstoque
                        precoCompra = 0
                        ' The purchase price is converted to one sale unit by dividing by the
                        ' product factor: a box bought at 12.00 with Fator 6 gives 2.00. A price
                        ' of 0 or less leaves precoCompra at 0.
                        If cadastro.Produtos.DadosGerais.PrecoCompra > 0 Then precoCompra = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoCompra / cadastro.Produtos.DadosGerais.Fator, True, 2)
                        setorEstoque = dt.Rows(0).Item("setor_estoque")
                        periodo = dt.Rows(0).Item("periodo")
                        modulo = dt.Rows(0).Item("modulo")
                        ' Only the GUID and store go in first; the GUID lets the next query find
                        ' this exact row without relying on insert order.
                        utilitarios.RealizaConecaoMysqlDataTable("insert into gw_estoque_perdas (guid,idloja) values ('" & guidPerda & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "')",, "", "evrafen")

                        dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_estoque_perdas where guid='" & guidPerda & "'",, "", "evrafen")
                        ' A missing row here means the insert didn't land, so the item is aborted
                        ' before any stock change.
                        If dt.Rows.Count = 0 Then Throw New Exception("erro ao grava o registro!")
                        ' Quantities are stored in both units: fator_venda is fixed at 1, and the
                        ' purchase quantity is quantity divided by the factor, so 3 units with
                        ' Fator 6 gives 0.5000. setor_operacao is always 'CAIXA' and
                        ' numero_operacao is the loss order number.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_estoque_perdas set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',codigo_operador='" & codigoOperador & "',nome_operador='" & EscapaTextoSql(nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',data_base='" & utilitarios.ObterDataAtualPadraoMysql & "',setor_operacao='CAIXA',numero_operacao='" & numeroPedidoPerda & "',codigo_produto='" & EscapaTextoSql(item.codigo_produto) & "',descricao='" & EscapaTextoSql(utilitarios.RemoveAcentuacao(item.descricao_produto, , True, 99)) & "',grupo='" & EscapaTextoSql(cadastro.Produtos.DadosGerais.Grupo) & "',subgrupo='" & EscapaTextoSql(cadastro.Produtos.DadosGerais.SubGrupo) & "',preco_compra='" & utilitarios.FormataMoedaMysql(precoCompra, 2) & "',preco_venda='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosGerais.PrecoVenda, 2) & "',und_venda='" & EscapaTextoSql(item.unidade_venda) & "',und_compra='" & EscapaTextoSql(cadastro.Produtos.DadosGerais.UnidadeCompra) & "',fator_venda='1',fator_compra='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosGerais.Fator, 4) & "',qtdinformada_fator_venda='" & utilitarios.FormataMoedaMysql(item.quantidade, 4) & "',qtdinformada_fator_compra='" & utilitarios.FormataMoedaMysql(item.quantidade / cadastro.Produtos.DadosGerais.Fator, 4) & "',setor_estoque='" & EscapaTextoSql(setorEstoque) & "',motivo='" & EscapaTextoSql(utilitarios.RemoveAcentuacao(motivo, , True, 499)) & "',periodo='" & EscapaTextoSql(periodo) & "',numero_fechamento='" & Abertura.NumeroFechamento & "' where id='" & dt.Rows(0).Item("id") & "'",, "", "evrafen")

                        'REALIZA A BAIXA NO ESTOQUE
                        Try
                            With estoque
                                ' Subtracts the lost quantity as a BAIXA from the item's stock
                                ' sector, with the server date as stock date and a description
                                ' recording order number, operator and time.
                                .RealizaOperacaoEstoque(New cls_estoque_config() With {.Id = 0, .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja, .CodigoAtendente = codigoOperador, .CodigoOperador = codigoOperador, .CodigoProduto = item.codigo_produto, .CodigoProdutoPrincipal = item.codigo_produto, .DataEstoque = utilitarios.DataHoraServidor.Date, .DescricaoOperacao = "BAIXA PERDA Nº PEDIDO: " & numeroPedidoPerda & " Código Operador: " & codigoOperador & " Nome Operador: " & nomeOperador & " Data Operação: " & utilitarios.DataHoraServidor, .Modulo = modulo, .NomeAtendente = nomeOperador, .NomeOperadorCompleto = nomeOperador, .NumeroOperacao = numeroPedidoPerda, .NumeroPedido = numeroPedidoPerda, .OperacaoEstoque = OperacaoEstoqueEnum.BAIXA, .OperadorEstoque = OperadorEstoqueEnum.SUBTRACAO, .Periodo = periodo, .QtdProdutoPrincipal = item.quantidade, .QuantidadeVenda = item.quantidade, .SetorEstoque = setorEstoque, .TotalProdutoPrincipal = 0})
                            End With
                        Catch ex As Exception
                            ' On a stock failure the error is logged, the loss row is removed by
                            ' its GUID, and the same exception is rethrown, so no loss row remains
                            ' without its stock change.
                            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO)
                            utilitarios.ExecutaConsulta("delete from gw_estoque_perdas where guid=@guid", {New MySql.Data.MySqlClient.MySqlParameter("@guid", guidPerda)}, "", "evrafen")
                            Throw
                        End Try

                    End If
                End If
            Next
        Catch ex As Exception
            ' Throw ex rethrows the same exception object, but its stack trace restarts at this
            ' line.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Puts the current counter order on hold: it checks that the order has items, flags its
    ''' gw_vendas rows as held with a title, operator and time, then logs the event to the virtual
    ''' manager.
    ''' </summary>
    Public Sub GravaBalcaoEspera(ByVal tituloEspera As String)
        Dim dadosConsumo As DataTable
        Dim gerenteVirtual As cls_gerente_virtual
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            dadosConsumo = New DataTable
            ' Loads the items of the current order; an empty result throws before any row is
            ' flagged.
            dadosConsumo = CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
            If dadosConsumo.Rows.Count <= 0 Then Throw New Exception("Nenhum produto foi encontrado!")

            ' Only active, unsettled, not-yet-held rows of this store, module and order are
            ' touched; excluido=1 hides them from the open order and espera=1 marks them as held,
            ' which is exactly what VoltaBalcaoEspera looks for.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set excluido=1,espera=1,espera_identificacao='" & EscapaTextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(tituloEspera, 99)) & "',espera_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',espera_codigo_operador='" & Abertura.CodigoOperadorAbertura & "',espera_nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "' where excluido=0 and baixa=0 and espera=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='" & LancamentoDados.Modulo.ToString & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'",, "", "evrafen")

            'INSERE PEDIDO NO GERENTE VIRTUAL  PARA MOSTRAR QUE FOI EXCLUIDO
            Try
                gerenteVirtual = New cls_gerente_virtual
                With gerenteVirtual
                    .CodigoOperador = Abertura.CodigoOperadorAbertura
                    .DataBase = Abertura.DataBaseMovimento
                    .Mesa = LancamentoDados.MesaCartao
                    .Modulo = LancamentoDados.Modulo
                    .NomeOperador = Abertura.NomeCompletoOperadorAbertura
                    .NumeroControle = 0
                    .NumeroPedido = LancamentoDados.NumeroPedido
                    .Status = StatusGerenteVirtualEnum.ESPERA_PEDIDO_BALCAO
                End With
                ' The empty catch below means a failure to write the virtual-manager entry does
                ' not undo the hold or reach the caller.
                GerenteVirtualGravar(gerenteVirtual)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reverses GravaBalcaoEspera: rows that are held, hidden and unsettled for this store, module
    ''' and order become active again. numero_caixa is overwritten with this register, so a held
    ''' order can be resumed at another register. The hold title and operator fields are left as
    ''' they were.
    ''' </summary>
    Public Sub VoltaBalcaoEspera(ByVal numeroPedido As Integer)
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            ' The module comes from LancamentoDados.Modulo, so it must match the module used when
            ' the order was held or no row is updated.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',excluido=0,espera=0 where excluido=1 and baixa=0 and espera=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='" & LancamentoDados.Modulo.ToString & "' and numero_pedido='" & numeroPedido & "'",, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hard-deletes guest-count rows for one or more comma-separated order numbers. Entries are not
    ''' trimmed, so "12, 15" searches for " 15".
    ''' </summary>
    Public Sub ExcluiNumeroPessoas(ByVal numeroPedidoAgrupados As String)
        Try
            Dim stringCondicao As String = ""
            Dim dadosNumeroPedido() As String
            Inicializar()
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            dadosNumeroPedido = Split(numeroPedidoAgrupados, ",")
            If dadosNumeroPedido.Length <= 0 Then Throw New Exception("Não foi possível obter o numero de pedido!")
            For n As Integer = 0 To dadosNumeroPedido.Length - 1
                If stringCondicao = "" Then
                    ' The first order forms a bare condition and each later one adds an OR group:
                    ' "12,15" yields idloja='X' and numero_pedido='12' or (idloja='X' and
                    ' numero_pedido='15').
                    stringCondicao = "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(dadosNumeroPedido(n)) & "'"
                Else
                    stringCondicao = stringCondicao & " or (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(dadosNumeroPedido(n)) & "')"
                End If
            Next
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_numeropessoas where " & stringCondicao,, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes repique rows either for a comma-separated list of orders or, when
    ''' peloIdRegistro is True, for the single row idRegistro; in that mode numeroPedidoAgrupados is
    ''' not read. Both modes stamp the current operator and time and skip rows already excluded.
    ''' </summary>
    Public Sub ExcluiRepique(ByVal numeroPedidoAgrupados As String, Optional ByVal peloIdRegistro As Boolean = False, Optional ByVal idRegistro As Integer = 0)
        Try
            Dim stringCondicao As String = ""
            Dim dadosNumeroPedido() As String
            Inicializar()
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not peloIdRegistro Then
                dadosNumeroPedido = Split(numeroPedidoAgrupados, ",")
                If dadosNumeroPedido.Length <= 0 Then Throw New Exception("Numero do pedido não informado!")
                For n As Integer = 0 To dadosNumeroPedido.Length - 1
                    If stringCondicao = "" Then
                        ' Each order repeats excluido=0 and the store inside its own OR group so
                        ' every alternative keeps both filters.
                        stringCondicao = "excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(dadosNumeroPedido(n)) & "'"
                    Else
                        stringCondicao = stringCondicao & " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & EscapaTextoSql(dadosNumeroPedido(n)) & "')"
                    End If
                Next
                utilitarios.RealizaConecaoMysqlDataTable("update gw_controle_repique set excluido=1,codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where " & stringCondicao,, "", "evrafen")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("update gw_controle_repique set excluido=1,codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and id='" & idRegistro & "'",, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Splits the customer name at spaces into first name and surname and writes all three forms
    ''' onto every active row of the current order in this store, in any module. Empty input or no
    ''' current order exits without error.
    ''' </summary>
    Public Sub GravaNomeClienteIdentificacao(ByVal nomeCompletoCliente As String)
        Try
            Inicializar()
            Dim nomeString As String() = Nothing
            Dim nome As String = ""
            Dim sobreNome As String = ""
            If nomeCompletoCliente = "" Then Exit Sub
            If LancamentoDados.NumeroPedido <= 0 Then Exit Sub
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            ' "Ana Maria Souza" gives nome "Ana" and sobreNome "Maria Souza"; double spaces create
            ' empty pieces, which add nothing while sobreNome is still empty.
            nomeString = Split(nomeCompletoCliente, " ")
            If nomeString.Length <= 0 Then Exit Sub
            For x As Integer = 0 To nomeString.Length - 1
                If x = 0 Then
                    nome = nomeString(x)
                Else
                    If sobreNome = "" Then
                        sobreNome = nomeString(x)
                    Else
                        sobreNome = sobreNome & " " & nomeString(x)
                    End If
                End If
            Next
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set nome_cliente='" & EscapaTextoSql(nome) & "',sobrenome_cliente='" & EscapaTextoSql(sobreNome) & "',nome_completo_cliente='" & EscapaTextoSql(nomeCompletoCliente) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'",, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Removes app authorization rows matching either the comanda number or the device identifier.
    ''' </summary>
    Private Sub AppDeletaRegistros(ByVal numeroComanda As Integer, ByVal macComanda As String, ByVal codigoOperadorApp As Integer, ByVal nomeOperadorApp As String)
        Try
            Inicializar()
            ' AND binds tighter than OR, so this deletes store rows with pc equal to the comanda,
            ' plus store rows whose identificacao equals macComanda.
            utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_android_aut WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' " & "AND pc='" & numeroComanda & "' OR (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND identificacao='" & EscapaTextoSql(macComanda) & "')",, "", "evrafen")
            cadastro.Operadores.GravaLogSistema("Deleta concatenar ", GwCadastro.OperacoesFormularioEnum.CONCATENAR, GwCadastro.SetorOperacaoLogEnum.CONCATENAR, numeroComanda)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one app authorization row linking the comanda to a device identifier, with operator
    ''' stored as "code - name" and cardapio fixed to 'GW COMANDA', then writes a system log entry.
    ''' </summary>
    Private Sub AppInsereRegistro(ByVal numeroComanda As Integer, ByVal macComanda As String, ByVal codigoOperadorApp As Integer, ByVal nomeOperadorApp As String, ByVal tipo As String)
        Try
            Inicializar()
            utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_android_aut (idloja,numero_caixa,pc,identificacao,datahora,tipo,operador,cardapio) values('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "', '" & numeroComanda & "', '" & EscapaTextoSql(macComanda) & "', '" & utilitarios.ObterDataHoraPadraoMysql & "', '" & EscapaTextoSql(tipo) & "', '" & codigoOperadorApp & " - " & EscapaTextoSql(nomeOperadorApp) & "','GW COMANDA')",, "", "evrafen")

            cadastro.Operadores.GravaLogSistema("Inserindo comanda concatenar ", GwCadastro.OperacoesFormularioEnum.CONCATENAR, GwCadastro.SetorOperacaoLogEnum.CONCATENAR, numeroComanda)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For each settled, active gw_vendas row of the order, marks the matching gw_vendas_ifood
    ''' order as finished and stores the closing number. An order with several rows repeats the same
    ''' update; an order with no settled rows changes nothing.
    ''' </summary>
    Public Sub FinalizarIfood(numeroPedido As Integer, numeroFechamento As Integer)
        Try
            Inicializar()
            Dim dtNumeroIfood As DataTable = New DataTable
            dtNumeroIfood = utilitarios.RealizaConecaoMysqlDataTable("SELECT integracao_numero_pedido FROM gw_vendas WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND numero_pedido='" & numeroPedido & "' AND baixa=1 AND excluido=0",, "", "evrafen")

            For i As Integer = 0 To dtNumeroIfood.Rows.Count - 1
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set finalizado=1, numero_fechamento='" & numeroFechamento & "' where numero_pedido_ifood='" & EscapaTextoSql(dtNumeroIfood.Rows(i).Item("integracao_numero_pedido").ToString) & "'",, "", "evrafen")
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
