' These members of the partial Vendas class read and change sale line rows in the gw_vendas table.
' They sum the totals of selected lines for each module, add or clear a line's observation, step a
' quantity up or down, print a production cancellation, ask the EvraFen app provider to exclude a
' product, and look up parking ticket lines. Most methods take their input from the shared
' LancamentoDados object, and some also write results back into it. Store filters read
' Cliente.Item(0) of the licence, so licence data is loaded before any SQL is built. Errors reach
' callers as a new Exception that carries only the original message.
Imports GwFiscal
Imports MireVel.Configuracao
Imports GwEnum
Imports GwCadastro
Imports CytaRio
Imports Ionic.Zip
Imports RestSharp
Imports Newtonsoft.Json

Partial Public Class Vendas
    ''' <summary>
    ''' Sums subtotal, acrescimo, desconto and total of the matching gw_vendas rows into
    ''' LancamentoDados. idProduto is a comma-separated list of row ids; when it is empty, the
    ''' module's own context (register, order or table/card) chooses the rows. Returns True, or
    ''' throws when no row matches.
    ''' </summary>
    Public Function CarregaValoresDesconto(ByVal idProduto As String, ByVal modulo As ModuloSistema, ByVal numeroIdentificacao As String) As Boolean
        Try
            Inicializar()

            Dim pIds As String()
            ' The statement ends in "where ", so every branch must append a condition; an
            ' unhandled module would leave the statement incomplete.
            Dim sSql As String = "select principal_id,(subtotal) as subtotal,(desconto) as desconto,(acrescimo) as acrescimo,(total) as total from gw_vendas where "
            Dim sCondicao As String = ""
            Dim valores As New DataTable
            Dim adicionaisEObrigatorios As New DataTable

            ' The licence must be loaded here because every condition below reads IdLoja or
            ' NumeroCaixa from Cliente.Item(0).
            If Me.licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            ' ZeraDesconto runs with the same arguments before any row is read, so the totals
            ' summed below reflect whatever it writes.
            Me.ZeraDesconto(idProduto, modulo, numeroIdentificacao)

            Select Case modulo
                Case ModuloSistema.BALCAO
                    ' Split of an empty string gives a one-element array holding "", so Length > 0
                    ' is always true and the idProduto <> "" test is what picks the branch.
                    pIds = Split(idProduto, ",")
                    If pIds.Length > 0 And idProduto <> "" Then

                        For iContador1 As Integer = 0 To pIds.Length - 1
                            If sCondicao = "" Then
                                ' The first id gives a bare condition and each later id is OR'd in
                                ' parentheses. For "15,22" the result is "... id='15' or (...
                                ' id='22')". The store, open-line and register filters are
                                ' repeated in every group because OR binds looser than AND.
                                ' Backslashes and quotes in ids are escaped for the MariaDB
                                ' literal.
                                sCondicao = " excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_caixa='" & Me.licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "' and id='" & pIds(iContador1).Replace("\", "\\").Replace("'", "''") & "'"
                            Else
                                sCondicao = sCondicao & " or (excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_caixa='" & Me.licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "' and id='" & pIds(iContador1).Replace("\", "\\").Replace("'", "''") & "')"
                            End If
                        Next

                        valores = Me.utilitarios.RealizaConecaoMysqlDataTable(sSql & sCondicao, CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")

                    Else
                        ' With no ids, every open BALCAO line of this store and register is
                        ' summed.
                        sCondicao = " excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_caixa='" & Me.licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "' and modulo='BALCAO'"
                        valores = Me.utilitarios.RealizaConecaoMysqlDataTable(sSql & sCondicao, CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")
                    End If

                ' Nothing runs for BILHETERIA, so valores stays an empty DataTable and the method
                ' throws "Não foi possível selecionar os valores dos produtos!" after zeroing the
                ' totals.
                Case ModuloSistema.BILHETERIA

                Case ModuloSistema.DELIVERY
                    ' Delivery needs the customer code and order number already set in
                    ' LancamentoDados, even when explicit ids are passed and these values are not
                    ' used in the query.
                    If Me.LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")
                    If Me.LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")

                    pIds = Split(idProduto, ",")
                    If pIds.Length > 0 And idProduto <> "" Then

                        For iContador1 As Integer = 0 To pIds.Length - 1
                            If sCondicao = "" Then
                                ' Unlike BALCAO, delivery filters by store only, not by register
                                ' number.
                                sCondicao = " excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & pIds(iContador1).Replace("\", "\\").Replace("'", "''") & "'"
                            Else
                                sCondicao = sCondicao & " or (excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & pIds(iContador1).Replace("\", "\\").Replace("'", "''") & "')"
                            End If
                        Next

                        valores = Me.utilitarios.RealizaConecaoMysqlDataTable(sSql & sCondicao, CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")

                    Else

                        ' With no ids, every open line of this order number and customer in the
                        ' store is summed.
                        valores = Me.utilitarios.RealizaConecaoMysqlDataTable(sSql & "excluido=0 and baixa=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and numero_pedido='" & Me.LancamentoDados.NumeroPedido & "' and codigo_cliente='" & Me.LancamentoDados.CodigoCliente & "'", CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")

                    End If

                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    ' numeroIdentificacao must be numeric and positive: "12" passes, "abc" fails
                    ' IsNumeric, and "0" passes IsNumeric but fails the <= 0 check.
                    If IsNumeric(numeroIdentificacao) = False Then Throw New Exception("Mesa\Cartão inválido!")
                    ' The table/card number is stored in LancamentoDados, where other members of
                    ' this class can read it.
                    Me.LancamentoDados.MesaCartao = numeroIdentificacao
                    If Me.LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão inválido!")

                    pIds = Split(idProduto, ",")
                    If pIds.Length > 0 And idProduto <> "" Then

                        For iContador1 As Integer = 0 To pIds.Length - 1
                            If sCondicao = "" Then
                                sCondicao = " excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & pIds(iContador1).Replace("\", "\\").Replace("'", "''") & "'"
                            Else
                                sCondicao = sCondicao & " or (excluido=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & pIds(iContador1).Replace("\", "\\").Replace("'", "''") & "')"
                            End If
                        Next

                        valores = Me.utilitarios.RealizaConecaoMysqlDataTable(sSql & sCondicao, CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")

                    Else
                        ' MesaMontaSqlMesaCartao supplies the whole condition, which is appended
                        ' directly after "where ".
                        sCondicao = Me.MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_TODOS_PRODUTOS, False, True, False, "", 0)
                        valores = Me.utilitarios.RealizaConecaoMysqlDataTable(sSql & sCondicao, CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")
                    End If

            End Select


            ' The totals are reset before the row check, so when nothing matches, LancamentoDados
            ' is left with zeros and the method throws.
            Me.LancamentoDados.SubTotal = 0
            Me.LancamentoDados.Acrescimo = 0
            Me.LancamentoDados.Desconto = 0
            Me.LancamentoDados.Total = 0
            If valores.Rows.Count > 0 Then

                For iContador As Integer = 0 To valores.Rows.Count - 1

                    ' Each selected row adds its own values. A NULL column would make CDec throw,
                    ' and that error leaves through the Catch.
                    Me.LancamentoDados.SubTotal += CDec(valores.Rows(iContador).Item("subtotal"))
                    Me.LancamentoDados.Acrescimo += CDec(valores.Rows(iContador).Item("acrescimo"))
                    Me.LancamentoDados.Desconto += CDec(valores.Rows(iContador).Item("desconto"))
                    Me.LancamentoDados.Total += CDec(valores.Rows(iContador).Item("total"))


                    ' Linked rows are added only when explicit ids were given and the row has
                    ' principal_id > 0. For example, a row with subtotal 20 whose linked rows sum
                    ' to 5 gives SubTotal 25. With no ids, no separate linked-row query runs.
                    If CInt(valores.Rows(iContador).Item("principal_id")) > 0 And idProduto <> "" Then

                        ' Rows count as linked when montagem_id, obrigatorio_id or adicionais_id
                        ' equals the principal_id. The store and open-line filters are repeated in
                        ' each OR group, and the SUMs return a single row.
                        adicionaisEObrigatorios = Me.utilitarios.RealizaConecaoMysqlDataTable("select sum(subtotal) as subtotal,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(total) as total from gw_vendas where excluido=0 and baixa=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and montagem_id='" & valores.Rows(iContador).Item("principal_id") & "' or (excluido=0 and baixa=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and obrigatorio_id='" & valores.Rows(iContador).Item("principal_id") & "') or (excluido=0 and baixa=0 and idloja='" & Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and adicionais_id='" & valores.Rows(iContador).Item("principal_id") & "')", CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")

                        If adicionaisEObrigatorios.Rows.Count > 0 Then

                            For iContador1 As Integer = 0 To adicionaisEObrigatorios.Rows.Count - 1

                                Me.LancamentoDados.SubTotal += CDec(adicionaisEObrigatorios.Rows(iContador1).Item("subtotal"))
                                Me.LancamentoDados.Acrescimo += CDec(adicionaisEObrigatorios.Rows(iContador1).Item("acrescimo"))
                                Me.LancamentoDados.Desconto += CDec(adicionaisEObrigatorios.Rows(iContador1).Item("desconto"))
                                Me.LancamentoDados.Total += CDec(adicionaisEObrigatorios.Rows(iContador1).Item("total"))

                            Next

                        End If

                    End If

                Next

            Else

                Throw New Exception("Não foi possível selecionar os valores dos produtos!")

            End If

            Return True

        Catch ex As Exception

            ' Callers receive a plain Exception with only the message, so the original exception
            ' type is not passed on.
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Clears the observation of the line whose id is in LancamentoDados.IdProdutoLancamento, then
    ''' logs the text it removed.
    ''' </summary>
    Public Function ExcluiObservacaoProdutoVendido() As Boolean
        Try
            Me.Inicializar()
            Dim dadosLanc As New DataTable

            ' The old observation and the order number are read before the update so the log can
            ' quote them. A deleted line (excluido=1) is rejected here.
            dadosLanc = utilitarios.RealizaConecaoMysqlDataTable("select codigo_produto,quantidade,numero_pedido,observacao_pedido from gw_vendas where id='" & Me.LancamentoDados.IdProdutoLancamento & "' and excluido=0", CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")
            If dadosLanc.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados do produto!")

            'atualiza o banco de dados
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set observacao_pedido='' where id='" & Me.LancamentoDados.IdProdutoLancamento & "'", CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")

            'cria log de exclusão da observação
            If Me.LancamentoDados.CodigoAtendente = 0 Then
                ' When no attendant is set, the operator who did the opening is credited for the
                ' change.
                Me.LancamentoDados.CodigoAtendente = Me.Abertura.CodigoOperadorAbertura
                Me.LancamentoDados.NomeAtendente = Me.Abertura.NomeCompletoOperadorAbertura
            End If

            If Me.licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            Me.cadastro.Produtos.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja
            ' The product code from the line is used to look up the product description for the
            ' log text.
            Me.cadastro.Produtos.DadosGerais.CodigoProduto = CDbl(dadosLanc.Rows(0).Item("codigo_produto"))

            ' The log is written only when both the product and the operator are found. If either
            ' lookup fails, the observation is still cleared but no log entry is made.
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MARIADB, True, True, False, False, "", False) = True Then


                Me.cadastro.Operadores.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja
                Me.cadastro.Operadores.CodigoOperador = Me.LancamentoDados.CodigoAtendente

                If Me.cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) = True Then
                    Me.cadastro.Operadores.GravaLogSistema("EXCLUSÃO DA OBSERVAÇÃO DO PRODUTO" & " Código: " & Me.cadastro.Produtos.DadosGerais.CodigoProduto & " Descrição: " & Me.cadastro.Produtos.DadosGerais.DescricaoProduto & " Observação Anterior: " & dadosLanc.Rows(0).Item("observacao_pedido") & " Nº Pedido: " & dadosLanc.Rows(0).Item("numero_pedido"), GwCadastro.OperacoesFormularioEnum.ALTERAR, GwCadastro.SetorOperacaoLogEnum.DELIVERY, 0, 0)
                End If

            End If

            ' The line id is reset so a later call does not act on the same line by mistake.
            Me.LancamentoDados.IdProdutoLancamento = 0

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Records the observation held in LancamentoDados.ObservacaoPedido on the line
    ''' LancamentoDados.IdProdutoLancamento, logging the previous and new text first.
    ''' </summary>
    Public Function GravaObservacaoProdutoLancado() As Boolean
        Try

            Me.Inicializar()
            ' The text is normalised once, so the log and the UPDATE store the same string.
            Me.LancamentoDados.ObservacaoPedido = Me.utilitarios.RemoveAcentuacao(Me.LancamentoDados.ObservacaoPedido, False, False, 499, True, True, False, False, False)

            If Me.licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obter dados da licença!")
            Dim dadosLanc As New DataTable

            ' This select does not filter on excluido, so a deleted line can still have its
            ' observation changed.
            dadosLanc = utilitarios.RealizaConecaoMysqlDataTable("select observacao_pedido,codigo_produto,quantidade,descricao_produto,numero_pedido from gw_vendas where id='" & Me.LancamentoDados.IdProdutoLancamento & "'", CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")
            If dadosLanc.Rows.Count > 0 Then

                ' Product code and quantity are copied into LancamentoDados as a side effect, so
                ' callers can read them after the call.
                Me.LancamentoDados.CodigoProduto = dadosLanc.Rows(0).Item("codigo_produto")
                Me.LancamentoDados.Quantidade = dadosLanc.Rows(0).Item("quantidade")

                If Me.LancamentoDados.CodigoAtendente = 0 Then
                    Me.LancamentoDados.CodigoAtendente = Me.Abertura.CodigoOperadorAbertura
                    Me.LancamentoDados.NomeAtendente = Me.Abertura.NomeCompletoOperadorAbertura
                End If

                ' Operator data is loaded so that GravaLogSistema logs under the attendant, or
                ' under the opening operator when none was set.
                Me.cadastro.Operadores.CodigoOperador = Me.LancamentoDados.CodigoAtendente
                Me.cadastro.Operadores.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja

                If Me.cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) = True Then
                    ' The log quotes the stored observation followed by the new one. If the
                    ' operator lookup fails, the log is skipped but the UPDATE still runs.
                    Me.cadastro.Operadores.GravaLogSistema("INCLUINDO OBSERVAÇÃO NO PRODUTO" & " Código: " & dadosLanc.Rows(0).Item("codigo_produto") & " Descrição: " & dadosLanc.Rows(0).Item("descricao_produto") & " Quantidade: " & dadosLanc.Rows(0).Item("quantidade") & " Observação: " & dadosLanc.Rows(0).Item("observacao_pedido") & " " & Me.LancamentoDados.ObservacaoPedido & " Nº Pedido: " & dadosLanc.Rows(0).Item("numero_pedido"), GwCadastro.OperacoesFormularioEnum.ALTERAR, GwCadastro.SetorOperacaoLogEnum.DELIVERY, 0, 0)
                End If

                ' The new text replaces the stored observation rather than being appended to it;
                ' backslashes and quotes are escaped for the SQL literal.
                Me.utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_vendas SET observacao_pedido='" & Me.LancamentoDados.ObservacaoPedido.Replace("\", "\\").Replace("'", "''") & "' WHERE id='" & Me.LancamentoDados.IdProdutoLancamento & "'", CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")
                Return True

            Else

                ' A missing line id ends here, before any log entry or update is made.
                Throw New Exception("Não foi possível selecionar os dados do produto!")

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Raises or lowers the quantity of line LancamentoDados.IdProdutoLancamento by one. The result
    ''' is saved through GravaProdutoVenda, or the line is removed through ExcluiProdutoLancamento
    ''' when the result reaches zero.
    ''' </summary>
    Public Function AlteraQuantidadeProduto(ByVal aumentar As Boolean) As Boolean
        Try

            Me.Inicializar()

            Dim dadosLanc As New DataTable
            Dim logOperador As String = ""

            dadosLanc = utilitarios.RealizaConecaoMysqlDataTable("select quantidade,codigo_produto,observacao_pedido,numero_pedido,tipo_produto from gw_vendas where id='" & Me.LancamentoDados.IdProdutoLancamento & "'", CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")
            If dadosLanc.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados do produto!")


            If aumentar = True Then
                ' The new quantity is built from the stored value, not from LancamentoDados, so
                ' each call steps from what is currently in the database.
                Me.LancamentoDados.Quantidade = CDbl(dadosLanc.Rows(0).Item("quantidade")) + 1
            Else
                Me.LancamentoDados.Quantidade = CDbl(dadosLanc.Rows(0).Item("quantidade")) - 1
            End If

            If Me.LancamentoDados.CodigoAtendente = 0 Then
                Me.LancamentoDados.CodigoAtendente = Me.Abertura.CodigoOperadorAbertura
                Me.LancamentoDados.NomeAtendente = Me.Abertura.NomeCompletoOperadorAbertura
            End If

            ' The store id from the licence scopes both the product and operator lookups used for
            ' the log text.
            If Me.licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            Me.cadastro.Produtos.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja
            Me.cadastro.Produtos.DadosGerais.CodigoProduto = CDbl(dadosLanc.Rows(0).Item("codigo_produto"))

            ' Both log messages need the product description and the operator, so a failed lookup
            ' skips logging without stopping the change.
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MARIADB, True, True, False, False, "", False) = True Then
                Me.cadastro.Operadores.IdLoja = Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja
                Me.cadastro.Operadores.CodigoOperador = Me.LancamentoDados.CodigoAtendente

                If Me.cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) = True Then
                    If aumentar = True Then
                        logOperador = "AUMENTANDO A QUANTIDADE DO PRODUTO" & " Código: " & Me.cadastro.Produtos.DadosGerais.CodigoProduto & " Descrição: " & Me.cadastro.Produtos.DadosGerais.DescricaoProduto & " Quantidade Anterior: " & dadosLanc.Rows(0).Item("quantidade") & " Quantidade Alterada: " & Me.LancamentoDados.Quantidade & " Nº Pedido: " & dadosLanc.Rows(0).Item("numero_pedido")
                    Else
                        logOperador = "DIMINUINDO A QUANTIDADE DO PRODUTO" & " Código: " & Me.cadastro.Produtos.DadosGerais.CodigoProduto & " Descrição: " & Me.cadastro.Produtos.DadosGerais.DescricaoProduto & " Quantidade Anterior: " & dadosLanc.Rows(0).Item("quantidade") & " Quantidade Alterada: " & Me.LancamentoDados.Quantidade & " Nº Pedido: " & dadosLanc.Rows(0).Item("numero_pedido")
                    End If

                    ' The log is written before the quantity is saved or the line removed, so it
                    ' records the new quantity even when the save below fails.
                    Me.cadastro.Operadores.GravaLogSistema(logOperador, GwCadastro.OperacoesFormularioEnum.ALTERAR, GwCadastro.SetorOperacaoLogEnum.DELIVERY, 0, 0)
                End If

            End If

            ' A result of zero or less removes the line. For example, a stored quantity of 1 with
            ' aumentar False gives 0, and ExcluiProdutoLancamento's result is returned.
            If Me.LancamentoDados.Quantidade <= 0 Then Return Me.ExcluiProdutoLancamento()

            Me.LancamentoDados.CodigoProduto = CDbl(dadosLanc.Rows(0).Item("codigo_produto"))
            ' Code, observation and type are refreshed from the row so GravaProdutoVenda saves the
            ' line with its current values.
            Me.LancamentoDados.ObservacaoPedido = dadosLanc.Rows(0).Item("observacao_pedido")
            ' tipo_produto is parsed by member name; a value that is not a TipoProdutoVenda name
            ' makes Enum.Parse throw.
            Me.LancamentoDados.TipoProduto = CType([Enum].Parse(GetType(TipoProdutoVenda), dadosLanc.Rows(0).Item("tipo_produto")), TipoProdutoVenda)
            ' The save is made under SetorLancamento.CAIXA, whichever module the line belongs to.
            Return Me.GravaProdutoVenda(SetorLancamento.CAIXA, False, False)


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints a production cancellation for numeroPedidoProducao when the general configuration
    ''' enables it. Returns True whether or not anything was printed.
    ''' </summary>
    Public Function ImprimirCancelamentoProducao(ByVal numeroPedidoProducao As Integer) As Boolean
        Try
            Me.Inicializar()
            If Me.configuracao.Geral.ImprimirCancelamentoProducao = True Then
                Dim mod_aux As CytaRio.ModuloVendaEnum

                ' Only the four modules below are mapped; any other module, BILHETERIA included,
                ' leaves mod_aux at the enum's default value.
                Select Case Me.LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO
                        mod_aux = CytaRio.ModuloVendaEnum.BALCÃO

                    Case ModuloSistema.CARTAO
                        mod_aux = CytaRio.ModuloVendaEnum.CARTÃO

                    Case ModuloSistema.DELIVERY
                        mod_aux = CytaRio.ModuloVendaEnum.DELIVERY

                    Case ModuloSistema.MESA
                        mod_aux = CytaRio.ModuloVendaEnum.MESA

                End Select
                ' The request is sent from the CAIXA sector as a CANCELAMENTO_PRODUCAO operation,
                ' tagged as coming from AUTO_ATENDIMENTO.
                Me.MesaAcionaImpressor(MireVel.SetorOperacaoImpressaoEnum.CAIXA, mod_aux, MireVel.OperacaoSolicitadaImpressaoEnum.CANCELAMENTO_PRODUCAO, True, numeroPedidoProducao, MireVel.SetorSolicitacaoImpressaoEnum.AUTO_ATENDIMENTO, 0, "", 0D)
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Asks the EvraFen app provider, through its SetExcluiProdutoPdv endpoint, to exclude the line
    ''' idProduto. Returns True only when both the HTTP status and the returned status report
    ''' success.
    ''' </summary>
    Public Function EvraFenAppExcluiProduto(ByVal idProduto As Long) As Boolean
        Try
            Me.Inicializar()
            Dim json As String
            Dim url As New Urls
            ' Ids of zero or less are rejected before any request is built.
            If idProduto <= 0 Then Throw New Exception("Id inválido!")

            ' Attendant code, name and exclusion reason come from LancamentoDados, so callers must
            ' fill them first. The store id is read from the licence without loading it here.
            Dim jsonEnv As New Requisicoes.ExclusaoProduto(idProduto, Me.licenca.Cliente.Item(0).DadosFiscais.IdLoja, Me.LancamentoDados.CodigoAtendente, Me.LancamentoDados.NomeAtendente, Me.LancamentoDados.MotivoExclusao)
            json = JsonConvert.SerializeObject(jsonEnv, Newtonsoft.Json.Formatting.Indented)
            Dim req As New RestSharp.RestRequest(Method:=Method.POST)

            ' The serialized JSON is sent as the raw request body with content type
            ' application/json.
            req.AddParameter("application/json", json, ParameterType.RequestBody)
            Dim res As RestSharp.IRestResponse = Me.utilitarios.WebService(url.UrlProvedorEvraFenApp & "SetExcluiProdutoPdv", req, 0, False)

            ' Only HTTP 200 is read as a response body; the status field of that body then decides
            ' between success and the provider's own message.
            If res.StatusCode = Net.HttpStatusCode.OK Then

                Dim ret As Retorno.Geral
                ret = JsonConvert.DeserializeObject(Of Retorno.Geral)(res.Content)

                If ret.status = Enuns.TipoRetornoApi.Sucesso Then
                    Return True
                Else
                    Throw New Exception(ret.msg)
                End If

            Else
                ' Any other HTTP status throws with the status description appended to the
                ' message.
                Throw New Exception("Erro ao conectar ao provedor para exclusão do produto:" & vbNewLine & res.StatusDescription)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the table/card numbers of other finalized, open lines that carry the same parking
    ''' ticket or plate and product code. Because of "limit 0,1", the list holds at most one number
    ''' and is empty when none is found.
    ''' </summary>
    Public Function ConsultarTicketLancados(ByVal ticket As String, ByVal codigoProduto As Integer, ByVal mesaCartao As Integer) As List(Of Integer)
        Try
            Dim consulta As DataTable
            Dim lst As New List(Of Integer)
            ' The licence is loaded only when no client is cached yet, which keeps repeated
            ' lookups from reloading it.
            If Me.licenca.Cliente.Count <= 0 Then Me.licenca.ObterDadosLicenca()
            ' mesa<>mesaCartao excludes the caller's own table/card, so only a ticket already used
            ' elsewhere is found; "order by id" returns the oldest such line.
            Dim sSql As String = "SELECT id, mesa" & " FROM gw_vendas" & " WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' AND excluido=0 AND baixa=0 AND pedido_finalizado=1 AND estacionamento_ticket_placa='" & Replace(Replace(ticket, "\", "\\"), "'", "''") & "'" & "AND codigo_produto='" & codigoProduto & "' AND mesa<>'" & mesaCartao & "' order by id limit 0,1"
            consulta = Me.utilitarios.RealizaConecaoMysqlDataTable(sSql, CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")
            For ii As Integer = 0 To consulta.Rows.Count - 1
                ' Each mesa value is converted to Integer as it is added to the list.
                lst.Add(consulta.Rows(ii).Item("mesa"))
            Next
            Return lst
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the id of the oldest finalized, open line in this store matching the order number,
    ''' ticket or plate and product code, or 0 when there is none.
    ''' </summary>
    Public Function GetIdProdutoEstacionamentoLancamento(ByVal numeroPedido As Integer, ByVal ticket As String, ByVal codigoProduto As Integer) As Integer
        Try
            Dim consulta As DataTable
            If Me.licenca.Cliente.Count <= 0 Then Me.licenca.ObterDadosLicenca()
            ' The ticket is escaped for backslashes and quotes; the order number and product code
            ' are integers and are inserted directly.
            Dim sSql As String = "SELECT id" & " FROM gw_vendas" & " WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' AND excluido=0 AND baixa=0 AND pedido_finalizado=1 AND numero_pedido='" & numeroPedido & "' AND estacionamento_ticket_placa='" & Replace(Replace(ticket, "\", "\\"), "'", "''") & "' AND codigo_produto='" & codigoProduto & "' order by id limit 0,1"
            consulta = Me.utilitarios.RealizaConecaoMysqlDataTable(sSql, CytaRio.TipoConexaoBancoDados.MARIADB, "", "evrafen")
            If consulta.Rows.Count <= 0 Then
                Return 0
            Else
                ' The id column is converted implicitly to the Integer return type.
                Return consulta.Rows(0).Item("id")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
