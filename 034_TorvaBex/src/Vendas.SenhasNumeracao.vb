' Groups sales operations that run against the store's MySQL data: switching the active store,
' listing and summarizing sold items, and resetting or issuing order numbers and passwords. Most
' methods call Inicializar and then check licenca.ObterDadosLicenca before querying. Every query
' is scoped by licenca.Cliente(0).DadosFiscais.IdLoja and runs through
' utilitarios.RealizaConecaoMysqlDataTable. State is shared through class fields:
' CarregaItensMontagem adds into the textoProdutoEspecial and *Soma fields and into
' LancamentoDados, and CarregaVendaRealizadaAgrupadaResumo resets those same fields. Other methods
' read LancamentoDados.Modulo and MesaCartao, or write SenhaPedido.
Imports CytaRio
Imports GwUtil
Imports GwEnum
Imports GwFiscal
Imports GwCadastro
Imports System.Data
Imports GwLicenca
Imports GwFormControles
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports GwEstoque

Partial Public Class Vendas

    ''' <summary>
    ''' Creates licenca on first use, because this method does not call Inicializar. It then loads
    ''' the license data before switching the company to idLoja.
    ''' </summary>
    Public Sub AlterDadosLoja(ByVal idLoja As Long)
        Try
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            licenca.ObterDadosLicenca()
            licenca.AlteraDadosEmpresa(idLoja)
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original type and stack trace. The
            ' other methods instead wrap only the message in a new Exception.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Initializes and then forwards every argument, in the same order, to
    ''' CarregaVendaRealizadaListagemAsyncrona. Because the defaults are declared here, callers can
    ''' name only the options they change.
    ''' </summary>
    Public Function CarregaVendaRealizadaListagem(Optional ByVal baixaRealizada As Boolean = False, Optional ByVal comItensExcluidos As Boolean = False, Optional ByVal ordenacao As OrdenacaoProdutosVendidos = OrdenacaoProdutosVendidos.ID_DESC, Optional ByVal totalizadorProduto As Boolean = False, Optional eParaCarregarProdutosEspecias As Boolean = False, Optional somenteProdutosTotalMaiorZero As Boolean = True, Optional naoRealizarCalculoProdutoEspecial As Boolean = False, Optional comNumeroPedido As Boolean = False, Optional somenteItemExcluidoManualmente As Boolean = False, Optional ByVal agrupamento As opcaoAgrupamentoProdutosVendidos = opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, Optional somenteComClienteVinculado As Boolean = False, Optional pelaSenhaPedido As Boolean = False, Optional somenteDesteCaixa As Boolean = True, Optional opcaoSms As OpcaoSmsProdutoVendidos = OpcaoSmsProdutoVendidos.TODOS, Optional numeroPedidosAgrupados As String = "", Optional ByVal ignorarRetiradaBalcao As Boolean = False, Optional ByVal opcaoTabela As OpcaoTabelaProdutosVendidosEnum = OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, Optional ByVal condicaoSQLExtra As String = "", Optional selecionarPeloModulo As Boolean = True, Optional ByVal somentePedidoNaoFinalizado As Boolean = False, Optional ByVal numeroCaixa As Long = 0, Optional ByVal obterNumeroPedido As Boolean = True, Optional ByVal porCodigoCliente As Boolean = True) As DataTable
        Try
            Inicializar()
            Return CarregaVendaRealizadaListagemAsyncrona(baixaRealizada, comItensExcluidos, ordenacao, totalizadorProduto, eParaCarregarProdutosEspecias, somenteProdutosTotalMaiorZero, naoRealizarCalculoProdutoEspecial, comNumeroPedido, somenteItemExcluidoManualmente, agrupamento, somenteComClienteVinculado, pelaSenhaPedido, somenteDesteCaixa, opcaoSms, numeroPedidosAgrupados, ignorarRetiradaBalcao,
                opcaoTabela, condicaoSQLExtra, selecionarPeloModulo, somentePedidoNaoFinalizado, numeroCaixa, obterNumeroPedido, porCodigoCliente)
        Catch ex As Exception
            ' Only ex.Message survives here, since the new Exception drops the original type,
            ' stack trace and inner exception. Every method below except AlterDadosLoja follows
            ' the same pattern.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the non-excluded child rows linked to a parent item and accumulates their values. The
    ''' table name comes from opcaoTabela.ToString(), so the default GW_VENDAS queries table
    ''' GW_VENDAS. The sums are never reset in this method, so a caller that wants per-item totals
    ''' must zero the fields first.
    ''' </summary>
    Public Function CarregaItensMontagem(ByVal numeroId As Double, ByVal setor As SetorProdutoEspecial, Optional ByVal opcaoTabela As OpcaoTabelaProdutosVendidosEnum = OpcaoTabelaProdutosVendidosEnum.GW_VENDAS) As DataTable
        Try
            Inicializar()
            Dim dt As New DataTable
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Dados da licença não encontrado!")
            End If
            ' setor picks the link column compared with numeroId: adicionais_id, montagem_id,
            ' obrigatorio_id or principal_id. Any other value throws before a query runs.
            Select Case setor
                Case SetorProdutoEspecial.ADICIONAL
                    dt = utilitarios.RealizaConecaoMysqlDataTable("Select * from " & opcaoTabela.ToString & " where excluido= 0 And idloja ='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and adicionais_id='" & numeroId & "' order by id asc", , , "evrafen")
                Case SetorProdutoEspecial.MONTAGEM
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from " & opcaoTabela.ToString & " where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and montagem_id='" & numeroId & "' order by id asc", , , "evrafen")
                Case SetorProdutoEspecial.OBRIGATORIO
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from " & opcaoTabela.ToString & " where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and obrigatorio_id='" & numeroId & "' order by id asc", , , "evrafen")
                Case SetorProdutoEspecial.PRINCIPAL
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from " & opcaoTabela.ToString & " where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and principal_id='" & numeroId & "' order by id asc", , , "evrafen")
                Case Else
                    Throw New Exception("Setor do produto não homologado!")
            End Select
            ' When the query returns no rows, the loop never runs, so the text, the sums and
            ' LancamentoDados stay unchanged and an empty table is returned.
            For i As Integer = 0 To dt.Rows.Count - 1
                ' The first line is added without a leading newline and later ones are joined with
                ' vbNewLine. For example, rows ("1","A") and ("2","B") give "1 A", a newline, then
                ' "2 B", appended to any text already present.
                If textoProdutoEspecial = "" Then
                    textoProdutoEspecial = dt.Rows(i).Item("quantidade_texto") & " " & dt.Rows(i).Item("descricao_produto")
                Else
                    textoProdutoEspecial += vbNewLine & dt.Rows(i).Item("quantidade_texto") & " " & dt.Rows(i).Item("descricao_produto")
                End If

                'Soma valores 
                subTotalSoma += CDbl(dt.Rows(i)("subtotal"))
                ' CDbl throws on a DBNull column value. One null money column therefore aborts the
                ' whole load, and the error resurfaces through the message-only wrapper.
                acrescimoSoma += CDbl(dt.Rows(i)("acrescimo"))
                acrescimoSomaAutomatico += CDbl(dt.Rows(i)("acrescimo_automatico"))
                descontoSoma += CDbl(dt.Rows(i)("desconto"))
                descontoAutomaticoSoma += CDbl(dt.Rows(i)("desconto_automatico"))
                totalSoma += CDbl(dt.Rows(i)("total"))
                servicoSoma += CDbl(dt.Rows(i)("servico"))
                totalComServicoSoma += CDbl(dt.Rows(i)("total_com_servico"))

                Select Case setor
                    Case SetorProdutoEspecial.ADICIONAL
                    Case SetorProdutoEspecial.MONTAGEM
                    Case SetorProdutoEspecial.OBRIGATORIO
                    Case SetorProdutoEspecial.PRINCIPAL
                End Select

                ' The same row values also go into LancamentoDados, the shared entry totals.
                ' servico_esperado is accumulated only there, because it has no class-level sum
                ' field.
                LancamentoDados.SubTotal += CDbl(dt.Rows(i)("subtotal"))
                LancamentoDados.Desconto += CDbl(dt.Rows(i)("desconto"))
                LancamentoDados.DescontoAutiomatico += CDbl(dt.Rows(i)("desconto_automatico"))
                LancamentoDados.Acrescimo += CDbl(dt.Rows(i)("acrescimo"))
                LancamentoDados.AcrescimoAutomatico += CDbl(dt.Rows(i)("acrescimo_automatico"))
                LancamentoDados.Total += CDbl(dt.Rows(i)("total"))
                LancamentoDados.TotalComServico += CDbl(dt.Rows(i)("total_com_servico"))
                LancamentoDados.Servico += CDbl(dt.Rows(i)("servico"))
                LancamentoDados.ServicoEsperado += CDbl(dt.Rows(i)("servico_esperado"))
            Next
            Return dt

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Restarts terminal numbering by emptying gw_terminal_numero. The check query only tests
    ''' existence with limit 0,1: any finalized, non-excluded MESA sale of this store with baixa=0
    ''' blocks the reset.
    ''' </summary>
    Public Function TerminalZeraNumero() As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where baixa=0 and pedido_finalizado=1 and excluido=0 and  modulo='MESA' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' limit 0,1", , , "evrafen")
            If dt.Rows.Count > 0 Then
                Throw New Exception("Já existe venda realizada,operação cancelada!")
            End If
            ' The delete has no idloja filter, so it removes the rows of every store in the table,
            ' not only the current one.
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_terminal_numero", , , "evrafen")
            ' MySQL will not set AUTO_INCREMENT below the current highest id plus one, so the
            ' delete must come first. Once the table is empty, the next insert receives id 1.
            utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_terminal_numero AUTO_INCREMENT = 1", , , "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets counter (balcão) passwords in the same way. Here the reset is blocked by any BALCAO
    ''' row in gw_caixa_detalha with baixa=1 and fechado=0 for this store.
    ''' </summary>
    Public Function BalcaoZeraSenha() As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where modulo='BALCAO' and baixa=1 and fechado=0 and excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", , , "evrafen")
            If dt.Rows.Count > 0 Then
                Throw New Exception("Já existe venda realizada,operação cancelada!")
            End If
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_balcao_senha", , , "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_balcao_senha AUTO_INCREMENT = 1", , , "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets delivery control numbers in the same way. Here the reset is blocked by any DELIVERY
    ''' row with baixa=0 and fechado=0, a different baixa condition from the balcão check.
    ''' </summary>
    Public Function DeliveryZeraNumeroControle() As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter dados da licença!")
            End If
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caixa_detalha WHERE modulo='DELIVERY' AND baixa=0 AND fechado=0 AND excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", , , "evrafen")
            If dt.Rows.Count > 0 Then
                Throw New Exception("Já existe venda realizada, operadção cancelada!")
            End If
            utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_numero_controle", , , "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_numero_controle AUTO_INCREMENT = 1", , , "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Issues a counter password by inserting a row for this caixa and store, then reading back the
    ''' highest id for that pair. Because the AUTO_INCREMENT is shared by all caixas, their numbers
    ''' interleave: caixa 1 may get 8, then caixa 2 gets 9. After BalcaoZeraSenha, numbering starts
    ''' again at 1.
    ''' </summary>
    Public Function GeraSenhaBalcao() As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            Dim dt As New DataTable
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_balcao_senha (numero_caixa,idloja) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", , , "evrafen")
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_balcao_senha where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc limit 0,1", , , "evrafen")
            If dt.Rows.Count > 0 Then
                ' The new id becomes the order password that the rest of the sale reads from
                ' LancamentoDados.
                LancamentoDados.SenhaPedido = dt.Rows(0)("id")
                ' Removes this caixa's older rows so the table keeps only the latest password per
                ' caixa and store. For example, if ids 7 and 8 exist for caixa 1, id 7 is deleted.
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_balcao_senha where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and id<'" & dt.Rows(0)("id") & "'", , , "evrafen")
            Else
                ' If the read-back finds no row, SenhaPedido is left untouched and the method
                ' fails.
                Throw New Exception("Não foi possível selecionar o numero da senha!")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the grouped item summary in _dtVendaRealizadaAgrupada. A WHERE fragment is built per
    ''' mesa value, finalized top-level items only, with all three child ids at 0. Balcão replaces
    ''' that fragment with its own open-order condition, while comanda runs a separate wider query.
    ''' Quantities and money columns are summed per group.
    ''' </summary>
    Public Function CarregaVendaRealizadaAgrupadaResumo() As DataTable
        Try
            Inicializar()
            _dtVendaRealizadaAgrupada.Clear()
            Dim dt As New DataTable
            Dim arraySqlComando As String()
            Dim sqlIDPedido As String = ""
            Dim mesaSqlComandaCartao As String = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", 0)
            ' The result is split on commas and each piece is treated as one mesa value. An empty
            ' string still yields one empty item, which produces a single condition mesa=''.
            arraySqlComando = mesaSqlComandaCartao.Split(","c)
            For Each item As String In arraySqlComando
                If sqlIDPedido = "" Then
                    ' The first condition is left bare and later ones are parenthesized and joined
                    ' with OR. Because AND binds tighter than OR, items "5","6" give idloja='L'
                    ' AND mesa='5' AND … OR (idloja='L' AND mesa='6' AND …), which is the intended
                    ' grouping.
                    sqlIDPedido = " idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND mesa='" & item & "' AND excluido=0 AND pedido_finalizado=1 AND montagem_id=0 AND obrigatorio_id=0 AND adicionais_id=0 "
                Else
                    sqlIDPedido += " OR (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND mesa='" & item & "' AND excluido=0 AND pedido_finalizado=1 AND montagem_id=0 AND obrigatorio_id=0 AND adicionais_id=0) "
                End If
            Next

            'Se for balcao realizo busco nas finalizações
            Select Case LancamentoDados.Modulo
                ' For balcão, the mesa list is discarded. Only LancamentoDados.MesaCartao is used,
                ' with pedido_finalizado=0, meaning items not yet finalized.
                Case ModuloSistema.BALCAO
                    sqlIDPedido = " idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND mesa='" & LancamentoDados.MesaCartao & "' AND excluido=0 AND pedido_finalizado=0 AND modulo='BALCAO' AND montagem_id=0 AND obrigatorio_id=0 AND adicionais_id=0 "
            End Select

            ' Columns outside SUM and GROUP BY, such as id and descricao_produto, are not
            ' aggregated, so MySQL returns a value taken from one row of each group.
            Dim campos As String = "id,principal_id,montagem_id,obrigatorio_id,adicionais_id,mesa,numero_mesa,posicao,tipo_produto,codigo_produto,quantidade_texto,descricao_produto,SUM(quantidade)As quantidade,unidade_venda,valor_unitario,observacao_pedido,setor_impressao,modulo,codigo_operador,nome_operador,numero_caixa,SUM(subtotal) As subtotal,SUM(desconto) As desconto,SUM(acrescimo) As acrescimo,SUM(total) As total,SUM(desconto_automatico) As desconto_automatico,SUM(acrescimo_automatico) As acrescimo_automatico,SUM(servico) As servico,SUM(total_com_servico) As total_com_servico"
            Dim sql As String = "Select " & campos & " FROM gw_vendas WHERE" & sqlIDPedido & "GROUP BY codigo_produto,principal_id,mesa,posicao ORDER BY datahora_pedido ASC"
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.COMANDA
                    ' Comanda ignores sqlIDPedido and filters only on MesaCartao. It also groups
                    ' by the three child link columns, so components stay on separate rows.
                    ' tipo_pizza is 'fracao' for a PIZZA row with quantity below 1 (for example
                    ' 0.5) and 'inteira' otherwise. Rows are returned newest first.
                    _dtVendaRealizadaAgrupada = utilitarios.RealizaConecaoMysqlDataTable("Select id as ID, idloja,codigo_operador,nome_operador,codigo_atendente,nome_atendente,setor_lancamento,modulo,numero_item,numero_terminal_lancamento,excluido,numero_mesa,senha_pedido,datahora_pedido,codigo_produto,descricao_produto,observacao_pedido,grupo,subgrupo,unidade_venda,local_impressao,valor_unitario,sum(quantidade) as quantidade,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(desconto_automatico) as desconto_automatico,sum(acrescimo_automatico) as acrescimo_automatico,sum(servico) as servico,sum(total_com_servico) as total_com_servico,obrigatorio_id,adicionais_id,quantidade_texto,montagem_id,tipo_produto,principal_id,titulo_especial,sum(numero_pessoas) as numero_pessoas,espera,espera_identificacao,espera_datahora,espera_codigo_operador,espera_nome_operador,codigo_cliente,nome_cliente,sobrenome_cliente,nome_completo_cliente,endereco,endereco_numero,bairro,cidade,obs_endereco,ddd,telefone,cpf_cnpj,mesa,posicao,custo,lucro_prejuizo,setor_impressao,impressao,impressao_log,sum(servico_percentual) as servico_percentual,sum(impressao_qtd) as impressao_qtd,produto_fracionado,sum(desconto_manual) as desconto_manual,desconto_tipo,sum(desconto_valor_digitado) as desconto_valor_digitado,desconto_codigo_operador,desconto_nome_operador,desconto_codigo_gerente,desconto_id_cadastro,desconto_acrescimo,desconto_nome_gerente,desconto_grupo,desconto_motivo,desconto_data_base,desconto_datahora,fechada,fechada_datahora,fechada_operador,sms_enviado,sms_enviado_data,sms_codigo_operador,sms_nome_operador,sum(sms_qtd_envio) as sms_qtd_envio,sum(produto_tempo_preparo) as produto_tempo_preparo,sum(produto_tempo_realizado) as produto_tempo_realizado,CAST(concat(produto_tempo_preparo,' min') as char) as produto_tempo_preparo_texto,produto_tempo_realizado_texto,sum(servico_esperado) as servico_esperado,bloqueio,If(tipo_produto = 'PIZZA' AND quantidade < 1, 'fracao', 'inteira') As tipo_pizza FROM gw_vendas WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND mesa='" & LancamentoDados.MesaCartao & "'  AND excluido=0 AND pedido_finalizado=1  GROUP BY codigo_produto,principal_id,montagem_id,obrigatorio_id,adicionais_id,mesa,posicao ORDER BY datahora_pedido DESC", , , "evrafen")
                Case Else
                    ' The WHERE clause relies on the leading and trailing spaces inside
                    ' sqlIDPedido, which separate it from "WHERE" and "GROUP BY". This query
                    ' groups without mesa, unlike the sql string built above.
                    _dtVendaRealizadaAgrupada = utilitarios.RealizaConecaoMysqlDataTable("Select " & campos & " FROM gw_vendas WHERE" & sqlIDPedido & "GROUP BY codigo_produto,principal_id,posicao ORDER BY datahora_pedido DESC", , , "evrafen")
            End Select
            For i As Integer = 0 To _dtVendaRealizadaAgrupada.Rows.Count - 1
                ' Rows that belong to a principal item reset the shared text and sum fields that
                ' CarregaItensMontagem accumulates into.
                If _dtVendaRealizadaAgrupada.Rows(i)("principal_id") > 0 Then
                    textoProdutoEspecial = ""
                    subTotalSoma = 0
                    acrescimoSoma = 0
                    acrescimoSomaAutomatico = 0
                    descontoSoma = 0
                    descontoAutomaticoSoma = 0
                    totalSoma = 0
                    servicoSoma = 0
                    totalComServicoSoma = 0
                    Dim adicionouValores As Boolean = False

                    'Soma valores 
                    _dtVendaRealizadaAgrupada.Rows(i)("subtotal") += subTotalSoma
                    _dtVendaRealizadaAgrupada.Rows(i)("acrescimo") += acrescimoSoma
                    _dtVendaRealizadaAgrupada.Rows(i)("acrescimo_automatico") += acrescimoSomaAutomatico
                    _dtVendaRealizadaAgrupada.Rows(i)("desconto") += descontoSoma
                    _dtVendaRealizadaAgrupada.Rows(i)("desconto_automatico") += descontoAutomaticoSoma
                    _dtVendaRealizadaAgrupada.Rows(i)("total") += totalSoma
                    _dtVendaRealizadaAgrupada.Rows(i)("servico") += servicoSoma
                    _dtVendaRealizadaAgrupada.Rows(i)("total_com_servico") += totalComServicoSoma
                End If
            Next
            Return _dtVendaRealizadaAgrupada
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the newest non-empty cliente_foto for the given mesa in this store, or "" when none
    ''' exists. licenca.Cliente(0) is read without calling ObterDadosLicenca here.
    ''' </summary>
    Public Function ObterUrlFotoCliente(ByVal numeroComandaFoto As Long) As String
        Try
            Inicializar()
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("select cliente_foto from gw_vendas where excluido=0 and mesa='" & numeroComandaFoto & "' and cliente_foto<>'' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc limit 0,1", , , "evrafen")
            If dt.Rows.Count > 0 Then
                ' The filter cliente_foto<>'' also excludes NULL, because in SQL the test NULL<>''
                ' is not true. The value returned here is therefore never DBNull.
                Return dt.Rows(0)("cliente_foto")
            End If
            Return ""
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints the self-service authentication code. Returns True after printing, or False when no
    ''' password row is found.
    ''' </summary>
    Public Function SenhaMesaAutoAtendimentoImprimir(Optional ByVal idRegistro As Integer = 0) As Boolean
        Try
            Inicializar()
            Dim dt As New DataTable
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            dt = utilitarios.RealizaConecaoMysqlDataTable("select senha from gw_auto_atendimento_senha where id='" & idRegistro & "'", , , "evrafen")
            ' With an idRegistro of 0 or less, the by-id result is replaced by this store's
            ' active, non-excluded row. Only the first returned row is printed.
            If Not idRegistro > 0 Then
                dt = utilitarios.RealizaConecaoMysqlDataTable("select senha from gw_auto_atendimento_senha where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0 and ativo=1", , , "evrafen")
            End If
            If dt.Rows.Count > 0 Then
                ' The shared print buffer is cleared first so that earlier content is not printed
                ' together with the code. The angle-bracket tags are markup that cls_impressao
                ' interprets.
                Impressao.Conteudo.Clear()
                Impressao.Conteudo.Add(New cls_impressao("<e>Código de Autenticação:</e>"))
                Impressao.Conteudo.Add(New cls_impressao(""))
                Impressao.Conteudo.Add(New cls_impressao("<ce><e>" & dt.Rows(0)("senha") & "</e></ce>"))
                Impressao.Conteudo.Add(New cls_impressao(""))
                Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
