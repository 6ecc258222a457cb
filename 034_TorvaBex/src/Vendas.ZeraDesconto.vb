' Resets and reapplies discounts on open sale rows in the gw_vendas table. FinalizaDescontoPOS
' hands off to FinalizaDesconto, which collects the item ids of a table, card or order and, for a
' non-manual discount, resolves the discount group's percentage. It then calls ZeraDesconto to
' return every selected row to its automatic discount and surcharge, and passes the same id list
' to the eight-argument FinalizaDesconto overload. Both paths read the shared configuracao,
' licenca, LancamentoDados and Abertura objects and write results back through
' utilitarios.RealizaConecaoMysqlDataTable.
Imports GwEnum
Imports MireVel.Configuracao
Imports GwCadastro
Imports CytaRio
Imports GwLicenca

Partial Public Class Vendas
    ''' <summary>
    ''' Escapes a value so it can sit inside a single-quoted SQL literal. Each backslash and each
    ''' single quote is doubled, so O'Brien becomes O''Brien and cannot close the literal early.
    ''' Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function TextoSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Rebuilds the stored totals of the selected rows from their automatic discount and surcharge,
    ''' clears the manual-discount flag and soft-deletes the order's discount records. When
    ''' idProduto lists ids, only those rows and their linked child rows are reset. Otherwise the
    ''' whole counter register, delivery order or table/card is reset.
    ''' </summary>
    Public Sub ZeraDesconto(idProduto As String, modulo As ModuloSistema, numeroIdentificacao As String)
        Try
            Inicializar()
            Dim arrayID() As String
            Dim sql As String = "select * from gw_vendas where "
            Dim where As String = ""
            Dim p As New DataTable
            Dim obrigatorios As New DataTable
            ' Working values for one row at a time; every loop pass below overwrites them.
            Dim valortotal As Double = 0
            Dim desconto As Double = 0
            Dim acrescimo As Double = 0
            Dim totalParcial As Double = 0
            Dim desconto_automatico As Double = 0
            Dim acrescimo_automatico As Double = 0
            Dim servico As Double = 0
            Dim TotalComServico As Double = 0

            If Not configuracao.ObterConfiguracao(0) Then Throw New Exception("Não foi possível obter os dados das configurações")
            ' License data is loaded only when the Cliente list is empty, because Cliente(0)
            ' supplies the store and register used in every filter below.
            If licenca.Cliente.Count = 0 Then
                If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            Select Case modulo
                Case ModuloSistema.BALCAO
                    ' Split of an empty string still returns a one-element array, so the idProduto
                    ' <> "" test is what actually chooses the branch.
                    arrayID = Split(idProduto, ",")
                    If arrayID.Length > 0 And idProduto <> "" Then
                        For x As Integer = 0 To arrayID.Length - 1
                            ' The first id gives the bare condition and each later id adds a
                            ' parenthesised OR group that repeats the store, not-deleted and
                            ' not-settled checks. For example, ids "5,8" give "... id='5' or (...
                            ' id='8')".
                            If where = "" Then
                                where = " excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & TextoSql(arrayID(x)) & "'"
                            Else
                                where = where & " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & TextoSql(arrayID(x)) & "')"
                            End If
                        Next
                        p = utilitarios.RealizaConecaoMysqlDataTable(sql & where, TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                    Else
                        ' With no ids, every open BALCAO row of this store and cash register is
                        ' selected.
                        where = " excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and modulo='BALCAO'"
                        p = utilitarios.RealizaConecaoMysqlDataTable(sql & where, TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                    End If

                ' BILHETERIA selects nothing, so p stays empty and the method ends in the "Não foi
                ' possível selecionar" exception below.
                Case ModuloSistema.BILHETERIA
                Case ModuloSistema.DELIVERY
                    ' A delivery reset needs the client code and order number in LancamentoDados
                    ' even when explicit ids are given, because the event log and fee step read
                    ' them.
                    If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não informado!")
                    If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não informado!")
                    arrayID = Split(idProduto, ",")
                    If arrayID.Length > 0 And idProduto <> "" Then
                        For x As Integer = 0 To arrayID.Length - 1
                            If where = "" Then
                                where = " excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & TextoSql(arrayID(x)) & "'"
                            Else
                                where = where & " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & TextoSql(arrayID(x)) & "')"
                            End If
                        Next
                        p = utilitarios.RealizaConecaoMysqlDataTable(sql & where, TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                    Else
                        ' With no ids, the whole delivery order matched by client code and order
                        ' number is reset.
                        p = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                    End If
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    ' The identification must be numeric before it is stored in MesaCartao, and a
                    ' zero or negative number is then rejected.
                    If Not IsNumeric(numeroIdentificacao) Then Throw New Exception("Mesa\Cartão inválido!")
                    LancamentoDados.MesaCartao = numeroIdentificacao
                    If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão inválido!")
                    arrayID = Split(idProduto, ",")
                    If arrayID.Length > 0 And idProduto <> "" Then
                        For x As Integer = 0 To arrayID.Length - 1
                            If where = "" Then
                                where = " excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & TextoSql(arrayID(x)) & "'"
                            Else
                                where = where & " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & TextoSql(arrayID(x)) & "')"
                            End If
                        Next
                        p = utilitarios.RealizaConecaoMysqlDataTable(sql & where, TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                    Else
                        ' The shared builder produces the filter for all items of the current
                        ' table or card, which is why MesaCartao is assigned first.
                        where = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_TODOS_PRODUTOS, False, True, False, "", 0)
                        p = utilitarios.RealizaConecaoMysqlDataTable(sql & where, TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                    End If
            End Select

            ' Child rows are pulled in only when explicit ids were passed. For each row with
            ' principal_id > 0, rows whose montagem_id, obrigatorio_id or adicionais_id equal it
            ' are merged into p, so the components of a selected item are reset with it.
            If idProduto <> "" Then
                For x As Integer = 0 To p.Rows.Count - 1
                    If p.Rows(x).Item("principal_id") > 0 Then
                        obrigatorios.Merge(utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and montagem_id='" & p.Rows(x).Item("principal_id") & "' or (excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and obrigatorio_id='" & p.Rows(x).Item("principal_id") & "') or (excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and adicionais_id='" & p.Rows(x).Item("principal_id") & "')", TipoConexaoBancoDados.EVRAFEN, "", "evrafen"))
                    End If
                Next

                If obrigatorios.Rows.Count > 0 Then
                    p.Merge(obrigatorios)
                End If

            End If

            ' An empty selection, including the BILHETERIA case, raises an exception instead of
            ' silently doing nothing.
            If p.Rows.Count > 0 Then
                For x As Integer = 0 To p.Rows.Count - 1
                    ' Any manual discount is dropped: the row's discount and surcharge go back to
                    ' the automatic amounts stored on the row.
                    desconto_automatico = p.Rows(x).Item("desconto_automatico")
                    acrescimo_automatico = p.Rows(x).Item("acrescimo_automatico")

                    valortotal = p.Rows(x).Item("valor_unitario") * p.Rows(x).Item("quantidade")
                    acrescimo = acrescimo_automatico
                    desconto = desconto_automatico
                    ' The total is subtotal plus surcharge minus discount. For example,
                    ' valor_unitario 10, quantidade 3, acrescimo_automatico 2 and
                    ' desconto_automatico 5 give subtotal 30 and total 27.
                    totalParcial = (p.Rows(x).Item("valor_unitario") * p.Rows(x).Item("quantidade")) + acrescimo
                    totalParcial = totalParcial - desconto
                    ' The stored service value is the default. BALCAO keeps it, and the other
                    ' cases may replace it from the new total.
                    servico = p.Rows(x).Item("servico")


                    Select Case modulo
                        Case ModuloSistema.BALCAO

                        Case ModuloSistema.CARTAO, ModuloSistema.MESA
                            ' The table/card service is recalculated only when service is on,
                            ' recalculation after discount is on, and ServicoValor is above zero.
                            ' It uses CalculaPorcentagem on the new totalParcial.
                            If configuracao.Geral.Servico Then
                                If configuracao.Geral.Servico And configuracao.Geral.RecalcularServicoDesconto Then
                                    If configuracao.Geral.ServicoValor > 0 Then servico = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(totalParcial, configuracao.Geral.ServicoValor), True, 2)
                                End If
                            End If
                        Case ModuloSistema.DELIVERY
                            ' Only the PORCENTAGEM_MODULO fee mode is recalculated per row. Other
                            ' delivery fee modes keep the stored service here and are handled
                            ' after the loop.
                            Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig
                                Case MireVel.DeliveryOpcaoTaxaConfig.PORCENTAGEM_MODULO
                                    servico = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(totalParcial, configuracao.Geral.DeliveryValorTaxa), True, 2)

                            End Select
                    End Select
                    TotalComServico = utilitarios.FormataMoedaBrasil(totalParcial + servico, True, 2)


                    ' The row is updated by its id with the rebuilt values, and desconto_manual is
                    ' set to 0.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set subtotal='" & utilitarios.FormataMoedaMysql(valortotal, 2, True) & "',desconto='" & utilitarios.FormataMoedaMysql(desconto, 2, True) & "',acrescimo='" & utilitarios.FormataMoedaMysql(acrescimo, 2, True) & "',total='" & utilitarios.FormataMoedaMysql(totalParcial, 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(TotalComServico, 2, True) & "',desconto_manual=0,servico='" & utilitarios.FormataMoedaMysql(servico, 2, True) & "' where id='" & p.Rows(x).Item("id") & "'", TipoConexaoBancoDados.EVRAFEN, "", "evrafen")

                    ' Soft-deletes the active discount records of the row's order and stamps the
                    ' current operator, register and opening. Later rows of the same order match
                    ' nothing new because of the excluido=0 filter.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_desconto_produto set excluido=1,codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',numero_abertura='" & Abertura.NumeroFechamento & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & p.Rows(x).Item("numero_pedido") & "'", TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                Next

                Select Case modulo
                    Case ModuloSistema.DELIVERY
                        ' For fixed delivery fees, the client is reloaded by code and its own
                        ' delivery fee is applied again to the order.
                        If configuracao.Geral.DeliveryOpcaoTaxaConfig <> MireVel.DeliveryOpcaoTaxaConfig.PORCENTAGEM_MODULO Then
                            cadastro.Cliente.CodigoCliente = LancamentoDados.CodigoCliente
                            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO)
                            DeliveryAlteraTaxaEntregaFixa(cadastro.Cliente.ValorTaxaEntrega, "", True)
                        End If

                End Select
                'Gerador de Evento
                Try
                    ' Records a DESCONTO_ZERADO event. Any failure here is swallowed, so the reset
                    ' already written to the database stands.
                    Dim RG As New cls_gerente_virtual
                    RG.CodigoOperador = Abertura.CodigoOperadorAbertura
                    RG.DataBase = Abertura.DataBaseMovimento
                    RG.Mesa = LancamentoDados.MesaCartao
                    RG.Modulo = LancamentoDados.Modulo
                    RG.NomeOperador = Abertura.NomeCompletoOperadorAbertura
                    RG.NumeroControle = LancamentoDados.NumeroControleDelivery
                    RG.NumeroPedido = LancamentoDados.NumeroPedido
                    RG.Status = StatusGerenteVirtualEnum.DESCONTO_ZERADO
                    GerenteVirtualGravar(RG, False)
                Catch ex As Exception

                End Try

            Else
                Throw New Exception("Não foi possível selecionar os valores dos produtos!")
            End If
        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Point-of-sale entry that runs Inicializar and then delegates to FinalizaDesconto with the
    ''' same discount arguments.
    ''' </summary>
    Public Sub FinalizaDescontoPOS(modulo As ModuloSistema, numeroIdentificacao As Long, isManual As Boolean, descricaoGrupoDesconto As String, motivoDesconto As String, valorFinalDesconto As Decimal, porcentagem As Decimal, numeroTerminal As Integer)
        Try
            Inicializar()
            FinalizaDesconto(modulo, numeroIdentificacao, isManual, descricaoGrupoDesconto, motivoDesconto, valorFinalDesconto, porcentagem)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Selects the items of a table, card or order, resets their discounts and applies a new one. A
    ''' non-manual discount takes its percentage from a named discount group.
    ''' </summary>
    Public Sub FinalizaDesconto(modulo As ModuloSistema, numeroIdentificacao As Long, isManual As Boolean, descricaoGrupoDesconto As String, motivoDesconto As String, valorFinalDesconto As Decimal, porcentagem As Decimal)
        Try
            Dim p As DataTable
            Dim idString As String = ""
            Dim idReferenciaGrupoDesconto As String = ""
            Dim subGrupoUtilizadoParaCalcularDesconto As String = ""
            Inicializar()
            Select Case modulo
                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    LancamentoDados.MesaCartao = numeroIdentificacao
                    ' MesaCartao is set first because MesaMontaSqlMesaCartao builds the filter for
                    ' the current table or card.
                    p = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0), TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                Case Else
                    ' Only top-level items of the order are taken (no montagem, obrigatorio or
                    ' adicionais link), because ZeraDesconto pulls in their child rows itself.
                    p = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where excluido=0 and montagem_id=0 and obrigatorio_id=0 and adicionais_id=0 and numero_pedido='" & numeroIdentificacao & "'", TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
            End Select

            ' An empty selection stops here before any discount is touched.
            If p.Rows.Count <= 0 Then Throw New Exception("Nenhum produto selecionado!")
            For x As Long = 0 To p.Rows.Count - 1
                ' Builds a comma-separated id list; ids 7 and 9 give "7,9", the same format
                ' ZeraDesconto splits.
                idString = idString & IIf(String.IsNullOrEmpty(idString), p.Rows(x).Item("id"), "," & p.Rows(x).Item("id"))
            Next
            ' For a non-manual discount, the group is loaded by description within this store, and
            ' loading fails with an exception if the group is not found.
            If Not isManual Then
                cadastro.Produtos.Desconto.IdReferencia = 0
                cadastro.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.Desconto.DescricaoGrupo = descricaoGrupoDesconto
                If Not cadastro.Produtos.Desconto.CarregaVariaveisGrupo() Then Throw New Exception("Grupo de desconto não foi encontrado!")
                If cadastro.Produtos.Desconto.SubGrupo = "TODOS" Then
                    idReferenciaGrupoDesconto = cadastro.Produtos.Desconto.IdReferencia
                    porcentagem = cadastro.Produtos.Desconto.Porcentagem
                ElseIf cadastro.Produtos.Desconto.SubGrupo = "SELECAO" Then
                    idReferenciaGrupoDesconto = cadastro.Produtos.Desconto.IdReferencia
                    porcentagem = cadastro.Produtos.Desconto.Porcentagem
                End If
                subGrupoUtilizadoParaCalcularDesconto = cadastro.Produtos.Desconto.SubGrupo
            End If
            ' The reset must run first, so the new discount is computed from the automatic values
            ' rather than stacked on an earlier manual discount.
            ZeraDesconto(idString, modulo, numeroIdentificacao)
            FinalizaDesconto(idString, modulo, numeroIdentificacao, idReferenciaGrupoDesconto, porcentagem, subGrupoUtilizadoParaCalcularDesconto, motivoDesconto, valorFinalDesconto)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
