' Prints sale documents, queues production print requests and answers lookups about grouped cards
' and partial payments, all through string-built MySQL queries on the WEB connection. The print
' routines share one buffer, Impressao.Conteudo. Each routine clears it, fills it with tagged
' lines (<ce>, <e>, <n>, <ean13>) and hands it to ImprimeDocumentoNaoFiscal, so one document is
' finished before the next is built. Store, till, order and operator values come from shared state
' (licenca.Cliente(0), LancamentoDados, Abertura, configuracao), which the entry points load
' through Inicializar and, in some, ObterDadosLicenca and ObterConfiguracao. GravaTicketCheckOut
' reads whatever product is already loaded in cadastro.Produtos, so ImprimeTicket1A1Balcao loads
' each product before asking for its barcode.
Imports GwCadastro
Imports MireVel
Imports MireVel.Configuracao
Imports GwEnum
Imports GwEnum.Requisicoes.ProgramacaoDelivery
Imports GwFiscal.Emissor
Imports GwKdsDll.Classes
Imports GwLicenca.Gw
Imports CytaRio.Funcoes

Partial Public Class Vendas



#If DUPLICADO Then ' one copy is built: EscapaTextoSql(String) in Vendas.ComandasApp.vb
    ''' <summary>
    ''' Makes free text safe to place inside a single-quoted MySQL literal by doubling backslashes
    ''' and single quotes, so O'Neil becomes O''Neil. A Nothing input gives an empty string, so
    ''' callers can concatenate the result without checking it.
    ''' </summary>
    Private Function EscapaTextoSql(texto As String) As String
        If texto Is Nothing Then Return ""
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function
#End If

    ''' <summary>
    ''' Creates one checkout coupon row for the product currently loaded in cadastro.Produtos and
    ''' returns its barcode text. The row is inserted with its key fields first, read back to get
    ''' its id, and then completed by an update keyed on that id. itemInicial and itemFinal record
    ''' which unit of a pack this is, so 2 and 3 store pacote_completo as "2 de 3".
    ''' </summary>
    Private Function GravaTicketCheckOut(itemInicial As Integer, itemFinal As Integer) As String
        'cupom de checkout
        Try
            Dim dt As New DataTable
            Dim dt2 As New DataTable
            Dim idTicket As Integer = 0
            Dim codigoBarrasTicket As String = ""

            ' Reloads the product by the code the caller already placed in
            ' DadosGerais.CodigoProduto. The description, unit, group and subgroup written in the
            ' later update come from this lookup.
            Dim Resposta = cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.WEB, True, True, False, False, "", False)
            If Resposta = False Then
                Throw New Exception("Não foi possível selecionar o produto no cadastro segue o código" & cadastro.Produtos.DadosGerais.CodigoProduto)
            End If

            ' Only identifying columns go in here. The remaining fields are filled by the update
            ' below once the generated id is known.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_checkout_cupom (idloja,numero_caixa,codigo_operador,numero_pedido,codigo_produto,fantasia,razao) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & Abertura.CodigoOperadorAbertura & "','" & LancamentoDados.NumeroPedido & "','" & EscapaTextoSql(cadastro.Produtos.DadosGerais.CodigoProduto) & "','" & EscapaTextoSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "','" & EscapaTextoSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "')", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
            ' Reads back the newest non-deleted row for this store, till, order and product, which
            ' is taken as the row just inserted. Ordering by id descending matters because the
            ' same product can get several coupons in one order, one per unit.
            dt2 = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_checkout_cupom where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_produto='" & EscapaTextoSql(cadastro.Produtos.DadosGerais.CodigoProduto) & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
            If dt2.Rows.Count > 0 Then
                idTicket = dt2.Rows(0)("id")
                ' The barcode is derived from the id: the id is padded with "0" to 12 characters
                ' and then passed to CalculaDigitoVerificador. The result is what the caller
                ' prints inside an <ean13> tag.
                codigoBarrasTicket = utilitarios.CalculaDigitoVerificador(utilitarios.PreencheValorComCaracter(idTicket, "0", 12, CytaRio.PosicaoConteudo.DEPOIS))
                utilitarios.RealizaConecaoMysqlDataTable("update gw_checkout_cupom set nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "',datahora_venda='" & utilitarios.ObterDataHoraPadraoMysql() & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',codigo_barras='" & codigoBarrasTicket & "',numero_abertura='" & Abertura.NumeroFechamento & "',descricao='" & EscapaTextoSql(cadastro.Produtos.DadosGerais.DescricaoProduto) & "',qtd='1',und='" & EscapaTextoSql(cadastro.Produtos.DadosGerais.UnidadeVenda) & "',grupo='" & EscapaTextoSql(cadastro.Produtos.DadosGerais.Grupo) & "',subgrupo='" & EscapaTextoSql(cadastro.Produtos.DadosGerais.SubGrupo) & "',pacote_inicial='" & itemInicial & "',pacote_final='" & itemFinal & "',pacote_completo='" & itemInicial & " de " & itemFinal & "' where id='" & idTicket & "'", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
                Return codigoBarrasTicket
            Else
                ' Reached when the read-back finds no row. Printing stops here instead of
                ' producing a ticket without a barcode.
                Throw New Exception("Id do ticket não encontrado!")
            End If
        Catch ex As Exception
            ' Rewraps the error so callers receive only its message text.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints a proof-of-delivery slip for the courier of a delivery order, using the first
    ''' gw_controle_repique row for that order in this store. The method returns silently when the
    ''' feature is off, the order number is zero or negative, the current module is not DELIVERY, or
    ''' no row exists.
    ''' </summary>
    Public Sub DeliveryImprimeComprovanteEntregador(numeroPedido As Integer)
        Try
            ' Used only for the width of the dashed separator line.
            Dim quantColunas As Integer = 48
            Inicializar()
            If configuracao.Geral.DeliveryImprimirComprovanteMotoboy = False Then
                Exit Sub
            End If
            If numeroPedido <= 0 Then
                Exit Sub
            End If
            If LancamentoDados.Modulo <> ModuloSistema.DELIVERY Then
                Exit Sub
            End If
            ' Runs before the slip is built so that VersaoSistemaCompleto, printed in the footer,
            ' has a value.
            utilitarios.ObterVersaoSistema()
            'obs: preview mostra 63 colunas entao caso nao funcione bem ajustar ou forçar a 48
            Dim dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_controle_repique where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedido & "'", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
            ' Only row 0 is printed. Any further rows for the same order are ignored.
            If dt.Rows.Count > 0 Then
                ' Clears the shared print buffer so lines from an earlier document are not printed
                ' again.
                Impressao.Conteudo.Clear()
                Impressao.Conteudo.Add(New cls_impressao("<ce><e>" & licenca.Cliente(0).DadosFiscais.Fantasia & "</e></ce>"))
                Impressao.Conteudo.Add(New cls_impressao("<ce><e>" & "COMPROVANTE" & "</e></ce>"))

                Impressao.Conteudo.Add(New cls_impressao("Nº Pedido: <e>" & numeroPedido & "</e>"))
                Impressao.Conteudo.Add(New cls_impressao("Data: <e>" & dt.Rows(0)("datahora") & "</e>"))
                Impressao.Conteudo.Add(New cls_impressao("Nº Cx: <e>" & dt.Rows(0)("numero_caixa") & "</e>"))
                Impressao.Conteudo.Add(New cls_impressao("Operador: " & dt.Rows(0)("nome_operador")))
                Impressao.Conteudo.Add(New cls_impressao("Entregador: <e>" & dt.Rows(0)("nome_atendente") & "</e>"))
                ' Converts the stored value to Decimal and formats it as Brazilian currency with 2
                ' decimal places.
                Impressao.Conteudo.Add(New cls_impressao("Valor: <e>" & utilitarios.FormataMoedaBrasil(CDec(dt.Rows(0)("valor")), True, 2) & "</e>"))
                Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "-", quantColunas, CytaRio.PosicaoConteudo.DEPOIS)))
                Impressao.Conteudo.Add(New cls_impressao("<n>" & utilitarios.VersaoSistemaCompleto & "</n>"))
                Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Prints one "1 to 1" ticket per unit sold in a counter (BALCAO) sale, for example 3 tickets
    ''' for a product with quantity 3. It returns True without printing when the feature is disabled
    ''' or the module is not BALCAO. It returns False only when the sale has no items. qtdColunas
    ''' sets the ruler width, and any value of zero or less falls back to 48.
    ''' </summary>
    Public Function ImprimeTicket1A1Balcao(numeroPedido As Integer, Optional reimpressao As Boolean = False, Optional qtdColunas As Integer = 48, Optional qtdColunasFonteAlta As Integer = 24) As Boolean
        Try
            Inicializar()
            Dim dtConsumo As New DataTable
            Dim dtAdicionaisObrigatorios As New DataTable
            Dim cbTicket1a1 = "" 'codigo de barras
            Dim totalColunas = qtdColunas
            If totalColunas <= 0 Then
                totalColunas = 48
            End If
            ' Licence and configuration are loaded before the feature flag is read, and a failure
            ' in either one is raised instead of silently skipping the tickets.
            Dim resposta As Boolean = licenca.ObterDadosLicenca()
            If resposta = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            resposta = configuracao.ObterConfiguracao(0)
            If resposta = False Then
                Throw New Exception("Não foi possível selecionar os dados da configuração!")
            End If
            If configuracao.Geral.BalcaoImprimirTick1a1 = False Then
                Return True
            End If
            If LancamentoDados.Modulo <> ModuloSistema.BALCAO Then
                Return True
            End If
            ' Loads the sold items grouped by product code. Each row carries quantidade,
            ' principal_id and header fields, and these drive one batch of tickets per row.
            dtConsumo = Me.CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.ID_ASC, False, False, True, False, True, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
            If dtConsumo.Rows.Count > 0 Then
                For i As Integer = 0 To dtConsumo.Rows.Count - 1
                    'separar os ticket por quantidade
                    cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    ' Loading the product here also prepares cadastro.Produtos for
                    ' GravaTicketCheckOut, which uses the same loaded product.
                    cadastro.Produtos.DadosGerais.CodigoProduto = dtConsumo.Rows(i)("codigo_produto")
                    resposta = cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.WEB, True, True, False, False, "", False)
                    If resposta = False Then
                        Throw New Exception("Não foi possível selecionar o produto no cadastro segue o código" & cadastro.Produtos.DadosGerais.CodigoProduto)
                    End If
                    dtAdicionaisObrigatorios = New DataTable
                    ' Only items with a principal_id greater than 0 have linked items to look up.
                    ' Otherwise the table stays empty and no ">>" lines are printed.
                    If CInt(dtConsumo.Rows(i)("principal_id")) > 0 Then
                        ' Collects the descriptions of items linked to this one as assembly,
                        ' mandatory or add-on items. Each OR branch repeats excluido=0 so deleted
                        ' rows are left out of all three matches. The query runs once per product
                        ' row, and its result is reused on every unit ticket.
                        dtAdicionaisObrigatorios = utilitarios.RealizaConecaoMysqlDataTable("select descricao_produto from gw_vendas where excluido=0 and montagem_id='" & dtConsumo.Rows(i)("principal_id") & "' or ( excluido=0 and obrigatorio_id='" & dtConsumo.Rows(i)("principal_id") & "') or ( excluido=0 and adicionais_id='" & dtConsumo.Rows(i)("principal_id") & "')", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
                    End If
                    ' Each pass prints one ticket. A quantity of 0 or less prints none, and a
                    ' quantity of 2 prints "Item: 1 de 2" and then "Item: 2 de 2".
                    For b As Integer = 1 To dtConsumo.Rows(i)("quantidade")
                        ' The buffer is cleared for every unit because each ticket is printed as
                        ' its own document.
                        Impressao.Conteudo.Clear()
                        Impressao.Conteudo.Add(New cls_impressao("</zera><ce><e>" & licenca.Cliente(0).DadosFiscais.Fantasia & "</e></ce>"))
                        Impressao.Conteudo.Add(New cls_impressao("<ce>" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "</ce>"))
                        Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "=", totalColunas, CytaRio.PosicaoConteudo.DEPOIS)))
                        Impressao.Conteudo.Add(New cls_impressao("<e>Venda Balcao</e>"))
                        Impressao.Conteudo.Add(New cls_impressao("Nº Cx: " & dtConsumo.Rows(i)("numero_caixa")))
                        Impressao.Conteudo.Add(New cls_impressao("Nº Ctrl: " & numeroPedido))
                        Impressao.Conteudo.Add(New cls_impressao("Data Op: " & dtConsumo.Rows(i)("datahora_pedido")))
                        Impressao.Conteudo.Add(New cls_impressao("Operador : " & dtConsumo.Rows(i)("codigo_operador")))
                        Impressao.Conteudo.Add(New cls_impressao("Item: " & b & " de " & CInt(dtConsumo.Rows(i)("quantidade"))))
                        If configuracao.Geral.BalcaoPalavraChaveTicket1a1 <> "" Then
                            Impressao.Conteudo.Add(New cls_impressao("<e>" & configuracao.Geral.BalcaoPalavraChaveTicket1a1 & "</e>"))
                        End If
                        ' "Produto:" takes 8 columns, so the dashes fill the rest of the line.
                        ' With the default width of 48 this gives 40 dashes.
                        Impressao.Conteudo.Add(New cls_impressao("Produto:" & utilitarios.PreencheValorComCaracter("", "-", totalColunas - 8, CytaRio.PosicaoConteudo.DEPOIS)))
                        Impressao.Conteudo.Add(New cls_impressao("<e>" & cadastro.Produtos.DadosGerais.DescricaoProduto & "</e>"))
                        If dtAdicionaisObrigatorios.Rows.Count > 0 Then
                            For x As Long = 0 To dtAdicionaisObrigatorios.Rows.Count - 1
                                Impressao.Conteudo.Add(New cls_impressao("<e> >>" & dtAdicionaisObrigatorios.Rows(x)("descricao_produto") & "</e>"))
                            Next
                        End If
                        ' When barcodes are enabled, every unit gets its own checkout coupon row
                        ' and barcode. The values b and quantidade are stored as that unit's
                        ' position within the pack.
                        If configuracao.Geral.BalcaoTicketComCodigoBarras = True Then
                            'Gera codigo de barras que dá dar consumo direto no aparelho colector
                            cbTicket1a1 = GravaTicketCheckOut(b, dtConsumo.Rows(i)("quantidade"))
                            Impressao.Conteudo.Add(New cls_impressao("<ce><ean13>" & cbTicket1a1 & "</ean13></ce>"))
                        End If
                        Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "-", totalColunas, CytaRio.PosicaoConteudo.DEPOIS)))
                        ' Sends this unit's ticket before the loop clears the buffer for the next
                        ' one.
                        Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                    Next
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Rewraps the error so callers receive only its message text.
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Requests a production print of the current order by inserting a row into gw_impressor and,
    ''' when acionarImpressor is True, switching the printer service on. It returns True without
    ''' writing anything when production printing is disabled. Errors from licence or configuration
    ''' loading are raised.
    ''' </summary>
    Public Function ImprimePedido(acionarImpressor As Boolean) As Boolean
        Try
            Dim Resposta As Boolean
            Inicializar()
            Resposta = licenca.ObterDadosLicenca()
            If Resposta = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            Resposta = configuracao.ObterConfiguracao(0)
            If Resposta = False Then
                Throw New Exception("Não foi possível obter as configurações do sistema!")
            End If
            If configuracao.Geral.TrabalharImpressoraProducao = False Then
                Return True
            End If
            Dim dadosImpressor As New cls_dados_consulta_impressora
            With dadosImpressor
                .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                .LocalTrabalho = ""
                .MasterCopiaOuContingencia = MasterCopiaContingenciaEnum.MASTER
                .NumeroControle = LancamentoDados.NumeroPedido
                ' Every request made through this method is recorded as VENDA_ENTRADA_MESA_CARTAO,
                ' comes from the CAIXA sector and is marked MASTER.
                .OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.VENDA_ENTRADA_MESA_CARTAO
                .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.CAIXA
                .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.BELNONEX

                ' BILHETERIA and CARTAO both map to CARTAO_MESA. Any other module leaves
                ' ModuloVenda at its default value.
                Select Case LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO
                        .ModuloVenda = ModuloVendaEnum.BALCAO
                    Case ModuloSistema.BILHETERIA
                        .ModuloVenda = ModuloVendaEnum.CARTAO_MESA
                    Case ModuloSistema.CARTAO
                        .ModuloVenda = ModuloVendaEnum.CARTAO_MESA
                    Case ModuloSistema.DELIVERY
                        .ModuloVenda = ModuloVendaEnum.DELIVERY
                    Case ModuloSistema.MESA
                        .ModuloVenda = ModuloVendaEnum.MESA
                End Select
            End With
            ' Guarantees a non-null value before LocalTrabalho.ToString is called in the insert
            ' below.
            If IsNothing(dadosImpressor.LocalTrabalho) Then
                dadosImpressor.LocalTrabalho = ""
            End If

            ' Enum values are stored by name through ToString. The cupom, codigo_operador and
            ' servico columns are written as '0', and nome_operador is written empty.
            ' LocalTrabalho fills setor_comanda and SetorSolicitacao fills periferico.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor " &
                                                     "(numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao," &
                                                     "servico,numero_pedido,setor_comanda,periferico,numero_terminal) " &
                                                     "values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" &
                                                     licenca.Cliente(0).DadosFiscais.IdLoja & "','" & dadosImpressor.SetorOperacaoImpressao.ToString &
                                                     "','" & dadosImpressor.ModuloVenda.ToString & "','0','" &
                                                     utilitarios.ObterDataHoraPadraoMysql() & "','0','" & "','" &
                                                     dadosImpressor.OperacaoSolicitada.ToString & "','0','" &
                                                     dadosImpressor.NumeroControle & "','" & dadosImpressor.LocalTrabalho.ToString & "','" &
                                                     dadosImpressor.SetorSolicitacao.ToString & "','" & dadosImpressor.NumeroTerminal & "')",
                                                     CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
            If acionarImpressor = True Then
                utilitarios.AtivarDesativaImpressor(True)
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns every order and card that share a card-grouping number with the given order. Each
    ''' entry is a Mesa object, with mesa set from cartao and numeroPedido set from numero_pedido.
    ''' If order 500 belongs to group 12 together with order 501, the result holds two entries. A
    ''' non-positive order or an order with no group gives an empty list.
    ''' </summary>
    Public Function GetNumeroPedidoAgrupadoDepoisDaBaixa(numeroPedidoRef As Long) As List(Of GwEnum.Requisicoes.Mesa)
        Try
            Dim listaNumeroMesaNumeroPedido As New List(Of GwEnum.Requisicoes.Mesa)
            Dim dt As DataTable
            Dim numeroAgrupamento As Long = 0
            Inicializar()
            If numeroPedidoRef <= 0 Then
                Return listaNumeroMesaNumeroPedido
            End If
            ' The history table, which holds groupings already settled, is checked first. The live
            ' gw_cartaoagrupado table is used only when the history has no row for the order.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select numero from gw_cartaoagrupado_historico where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedidoRef & "' limit 0,1", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
            If dt.Rows.Count = 0 Then
                'se não existe baixa busca na tabela principal
                dt = utilitarios.RealizaConecaoMysqlDataTable("select numero from gw_cartaoagrupado where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedidoRef & "' limit 0,1", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
            End If
            If dt.Rows.Count > 0 Then
                ' The group number is kept in a variable because dt is replaced by the next query.
                ' The fallback query then reads the number from this variable instead of from the
                ' new, empty table.
                numeroAgrupamento = dt.Rows(0)("numero")
                'dentro de um numero de agrupamento pode ter varios numeros de pedido essa função retorna todos que foram agrupados ao pedido principal
                dt = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido,cartao from gw_cartaoagrupado_historico where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero='" & dt.Rows(0)("numero") & "'", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
                ' The same history-then-live fallback applies to the member list.
                If dt.Rows.Count = 0 Then
                    'se não existe baixa busca na tabela principal
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido,cartao from gw_cartaoagrupado where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero='" & numeroAgrupamento & "'", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
                End If
                For i As Long = 0 To dt.Rows.Count - 1
                    listaNumeroMesaNumeroPedido.Add(New GwEnum.Requisicoes.Mesa With {.mesa = dt.Rows(i)("cartao"), .numeroPedido = dt.Rows(i)("numero_pedido")})
                Next
            End If
            Return listaNumeroMesaNumeroPedido
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' True when the order has at least one non-deleted partial-payment row. Errors are rethrown
    ''' with their original stack.
    ''' </summary>
    Public Function ExistePagamentoParcial(numeroPedido As Long) As Boolean
        Try
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_vendas_parcial_pagamento WHERE numero_pedido=" & numeroPedido & " AND excluido=0 Limit 0,1;", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
            Return dt.Rows.Count > 0
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Resolves the order currently open on a table or card and checks it for partial payments. The
    ''' answer is returned as Object holding a Boolean. When there is no open order (a value of 0 or
    ''' less) or any step fails, the result is False.
    ''' </summary>
    Public Function ExistePagamentoParcialMesaCartao(numeroMesa As Long) As Object
        Try
            Dim numeroPedido As Integer = MesaVerificaMesaComItemLancado(numeroMesa)
            If numeroPedido > 0 Then
                Return ExistePagamentoParcial(numeroPedido)
            End If
        Catch ex As Exception

        End Try
        Return False
    End Function

    ''' <summary>
    ''' Prints a receipt of partial payments for the current order made by the named payer. The
    ''' header comes from the first matching row, followed by one line per payment with its
    ''' description and its amount formatted as currency. The method returns True after printing.
    ''' </summary>
    Public Function ImprimeComprovantePagamentoParcial(nomePagante As String) As Boolean
        Try
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_vendas_parcial_pagamento WHERE numero_pedido=" & LancamentoDados.NumeroPedido & " AND excluido=0 And nome='" & EscapaTextoSql(nomePagante) & "'", CytaRio.TipoConexaoBancoDados.WEB, "", "SENHA_AQUI")
            Dim linha As String = ""

            If dt.Rows.Count > 0 Then
                Impressao.Conteudo.Clear()
                Impressao.Conteudo.Add(New cls_impressao("<e>Comprovante de Pagamento</e>" & vbNewLine))
                Impressao.Conteudo.Add(New cls_impressao("</zera>Mesa/Cartao:<e> " & dt.Rows(0)("mesa") & "</e>"))
                Impressao.Conteudo.Add(New cls_impressao("Ctrl: " & LancamentoDados.NumeroPedido))
                Impressao.Conteudo.Add(New cls_impressao("Operador: " & dt.Rows(0)("nome_operador")))
                Impressao.Conteudo.Add(New cls_impressao("Data Operação: " & dt.Rows(0)("datahora")))
                Impressao.Conteudo.Add(New cls_impressao("Data Base: " & dt.Rows(0)("data_base")))
                Impressao.Conteudo.Add(New cls_impressao("Data Impressão: " & DateTime.Now))
                Impressao.Conteudo.Add(New cls_impressao("<e>" & dt.Rows(0)("nome") & "</e>"))
                ' Builds the body as a single string at a width of 42 columns. Each payment adds
                ' its description and its amount to that string, and the whole string is added to
                ' the buffer as one entry.
                linha = utilitarios.AdicionarTextoEmLinha(vbNewLine & "----------", "", " ", 42, 0, True, False, 1)
                For Each dr As DataRow In dt.Rows
                    linha = utilitarios.AdicionarTextoEmLinha(linha, dr("descricao"), " ", 42, 0, True, False, 1)
                    ' The "C2" format uses the current culture's currency symbol with 2 decimal
                    ' places.
                    linha = utilitarios.AdicionarTextoEmLinha(linha, CDbl(dr("valor")).ToString("C2"), " ", 42, 0, False, True, 1)
                Next

                Impressao.Conteudo.Add(New cls_impressao(linha & vbNewLine))
                Impressao.Conteudo.Add(New cls_impressao("----------" & vbNewLine))

                Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                Return True
            End If

        Catch ex As Exception

        End Try
    End Function

End Class
