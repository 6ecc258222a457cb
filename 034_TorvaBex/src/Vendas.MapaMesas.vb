' Manages a store's table-number map, a grouped-card history report, self-service order
' adjustments, moving a table position's items to another table or position, and recording a
' table's partial payments in the cash register, all inside the Vendas class. Every query goes
' through utilitarios.RealizaConecaoMysqlDataTable and is scoped to
' licenca.Cliente(0).DadosFiscais.IdLoja. Several methods talk to each other through shared state
' rather than parameters: LancamentoDados (MesaCartao, NumeroPedido, Modulo), Abertura (operator
' and manager) and Recebimento. New rows are written by inserting, reading back the newest
' matching id, then updating that id with the remaining columns.
Imports System.Data
Imports DevExpress.Utils
Imports Ionic.Zip
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports RestSharp
Imports Newtonsoft.Json
Imports GwFormControles

Partial Public Class Vendas

#Region "VARIAVEIS"
#End Region

#Region "METODOS"


#Region "MAPA"
    ''' <summary>
    ''' Saves a new table range for the current LancamentoDados.Modulo after checking that both ends
    ''' are positive, ordered and not already covered; a range may be a single table (inicio equal
    ''' to final).
    ''' </summary>
    Public Function MesaMapaGravar(inicioMesa As Integer, finalMesa As Integer) As Boolean
        Try

            Inicializar()

            Dim dt As New DataTable()
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")

            If Not inicioMesa > 0 Then Throw New Exception("Inicio inválido!")
            If Not finalMesa > 0 Then Throw New Exception("Final inválido!")
            If inicioMesa > finalMesa Then Throw New Exception("Inicio superior ao final!")

            ' Both ends go through the same coverage rule, so with an existing range 1–20, a new
            ' range 15–30 fails on its start because 20 >= 15.
            If MesaMapaVerificaMesaCadastrada(inicioMesa, LancamentoDados.Modulo) Then Throw New Exception("Já existe um sequencia gravada com esta numeração!")
            If MesaMapaVerificaMesaCadastrada(finalMesa, LancamentoDados.Modulo) Then Throw New Exception("Já existe um sequencia gravada com esta numeração!")

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_mapa (idloja,inicio,final,modulo) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & inicioMesa & "','" & finalMesa & "','" & LancamentoDados.Modulo.ToString & "')")
            ' The read-back filters by store, inicio and final but not by module, and takes the
            ' highest id so the row just inserted is the one updated.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_mapa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and inicio='" & inicioMesa & "' and final='" & finalMesa & "' order by id desc limit 0,1")
            If Not dt.Rows.Count > 0 Then Throw New Exception("Não foi possível obter os dados gravados do mapa!")
            ' Operator, timestamp and base date are written in a second step against the id found
            ' above.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_mapa set codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',data_base='" & utilitarios.ObterDataAtualPadraoMysql & "' where id='" & dt.Rows(0).Item("id") & "'")
            Return True

        Catch ex As Exception
            ' Only the message is kept when rethrowing, so callers see the text of the first
            ' failed check or query.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns every non-deleted map range of the store, oldest id first, across all modules.
    ''' </summary>
    Public Function MesaMapaCarregaListagem() As DataTable
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_mapa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' True as soon as one non-deleted range exists for the store and the given module; limit 0,1
    ''' stops after the first match.
    ''' </summary>
    Public Function MesaMapaVerificaSeTemCadastroDeMapa(modulo As ModuloSistema) As Boolean
        Try
            Inicializar()
            Dim dt As New DataTable
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_mapa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='" & modulo.ToString & "' limit 0,1")
            If dt.Rows.Count > 0 Then Return True
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reports a table number as taken when any stored range of this module ends at or above it.
    ''' With ranges 1–20 and 30–40, checking 25 returns True because 40 &gt;= 25, while checking 41
    ''' returns False, so new ranges can only be added above the highest stored end.
    ''' </summary>
    Public Function MesaMapaVerificaMesaCadastrada(mesaProcura As Integer, modulo As ModuloSistema) As Boolean
        Try
            Inicializar()
            Dim dt As New DataTable
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")

            ' Matches ranges that start at or above the number.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_mapa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and inicio>='" & mesaProcura & "' and modulo='" & modulo.ToString & "'")
            If dt.Rows.Count > 0 Then Return True


            ' Matches ranges that end at or above the number; since MesaMapaGravar keeps inicio <=
            ' final, this also covers every row the first query finds.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_mapa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and final>='" & mesaProcura & "' and modulo='" & modulo.ToString & "'")
            If dt.Rows.Count > 0 Then Return True

            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Builds the grouped-card history report for several stores in a date window; an empty store
    ''' list or a null or empty date is rejected before any query runs.
    ''' </summary>
    Public Function GetAgrupados(IdLojas As List(Of Integer), dtInicial As String, dtFinal As String) As DataTable
        Try

            Inicializar()

            Dim dt As New DataTable
            Dim Lojas As String = ""

            If Not IdLojas.Count > 0 Then Throw New Exception("Idlojas não informado para gerar relátorio de Agrupamento!")
            If String.IsNullOrEmpty(dtInicial) Then Throw New Exception("Data inicial não informada para gerar relátorio de Agrupamento!")
            If String.IsNullOrEmpty(dtFinal) Then Throw New Exception("Data final não informada para gerar relátorio de Agrupamento!")

            ' Produces a quoted, comma-separated list for the IN clause; stores 3 and 7 give "'3',
            ' '7'".
            For Each idLoja In IdLojas
                Lojas += IIf(String.IsNullOrEmpty(Lojas), "'" & idLoja & "'", ", '" & idLoja & "'")
            Next

            ' A row counts only when grouped on or after the start and ungrouped on or before the
            ' end. Rows are grouped per store and group number, with the card numbers joined in
            ' ascending order into cartoes and each flag turned into RECEBIMENTO when it is 1,
            ' otherwise MANUAL.
            dt = utilitarios.RealizaConecaoMysqlDataTable($"SELECT *, GROUP_CONCAT(CONVERT(cartao, CHAR) ORDER BY cartao SEPARATOR ', ') AS cartoes, CONVERT(idloja, CHAR), 
                                                                IF(agrupado_recebimento=1, 'RECEBIMENTO','MANUAL') AS agrupado, IF(desagrupado_recebimento=1, 'RECEBIMENTO','MANUAL') AS desagrupado
                                                                  FROM gw_cartaoagrupado_historico WHERE datahora>='{utilitarios.FormataDataHoraMysql(dtInicial)}' AND datahora_desagrupado<= '{utilitarios.FormataDataHoraMysql(dtFinal)}' AND idloja IN ({Lojas}) GROUP BY idloja, numero ORDER BY numero")

            'Retorna tabela com dados de agrupados
            Return dt

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Moves a self-service order into the given module, the default register number and the given
    ''' closing, in both the sales and register-detail tables.
    ''' </summary>
    Public Sub AjustesAutoAtendimento(numeroPedido As Long, modulo As CytaRio.ModuloVendaEnum, numeroFechamento As Long)

        Try

            ' A zero or negative order number makes this a silent no-op rather than an error.
            If Not numeroPedido > 0 Then Exit Sub

            Inicializar()

            ' GeraSenhaBalcao runs before the sales update, which reads
            ' LancamentoDados.SenhaPedido into senha_pedido. Neither update calls
            ' ObterDadosLicenca, so licence data must already be loaded for licenca.Cliente(0) to
            ' hold the store id.
            GeraSenhaBalcao()

            'Update na tabela de vendas
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set modulo='" & modulo.ToString & "',numero_caixa=" & CytaRio.NumeroCaixaPadrao & ",numero_abertura_caixa='" & numeroFechamento & "',senha_pedido='" & LancamentoDados.SenhaPedido & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' And numero_pedido='" & numeroPedido & "'")

            'Update na tabela de caixa detalha 
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set modulo='" & modulo.ToString & "',numero_caixa=" & CytaRio.NumeroCaixaPadrao & ",numero_fechamento='" & numeroFechamento & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedido & "'")

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Moves the open, non-deleted items of one position either to another table (destino is a
    ''' table) or to another position on the same table (destino is a position), then logs and
    ''' prints the move.
    ''' </summary>
    Public Function MesaTransferenciaPosicao(mesaTransferencia As Integer, posicaoTransferencia As Integer, destino As Integer, setor As SetorTransferenciaPosicaoEnum) As Boolean
        Try
            Inicializar()
            Dim ControleNumeroPedidoMesaDestino As Integer = 0
            Dim dt As New DataTable
            If Not mesaTransferencia > 0 Then Throw New Exception("Mesa inválida!")
            If Not posicaoTransferencia > 0 Then Throw New Exception("Posição da mesa inválida!")
            If Not destino > 0 Then Throw New Exception("Destino inválido!")
            ' The closed-table checks take no argument and are called right after MesaCartao is
            ' set, so it is set to the origin first. It is left holding the origin table when the
            ' method returns.
            LancamentoDados.MesaCartao = mesaTransferencia
            If MesaVerificaMesaCartaoFechada() Then Throw New Exception("Mesa de origem dos dados fechada!")
            ' A setor outside the two handled values leaves the order number at 0 and ends in the
            ' error below.
            Select Case setor
                Case SetorTransferenciaPosicaoEnum.PARA_OUTRA_MESA
                    ' Temporarily points MesaCartao at the destination for its closed check, then
                    ' back to the origin before the position check.
                    LancamentoDados.MesaCartao = destino
                    If MesaVerificaMesaCartaoFechada() Then Throw New Exception("Mesa de destino fechada!")

                    LancamentoDados.MesaCartao = mesaTransferencia
                    If Not MesaVerificaPosicaoExistente(posicaoTransferencia) Then Throw New Exception("Não existe movimento nesta posição!")
                    ' An open destination table reuses its order number; otherwise a new number is
                    ' generated, copied out, and LancamentoDados.NumeroPedido is reset to 0 so the
                    ' generated value does not stay in the shared state.
                    ControleNumeroPedidoMesaDestino = MesaObterNumeroPedidoPelaMesa(destino)
                    If Not ControleNumeroPedidoMesaDestino > 0 Then
                        GeraNumeroPedido()
                        ControleNumeroPedidoMesaDestino = LancamentoDados.NumeroPedido
                        LancamentoDados.NumeroPedido = 0
                    End If
                ' For a same-table move only the origin is checked, and the destination position
                ' is not validated beyond being positive.
                Case SetorTransferenciaPosicaoEnum.PARA_MESMA_MESA
                    LancamentoDados.MesaCartao = mesaTransferencia
                    If Not MesaVerificaPosicaoExistente(posicaoTransferencia) Then Throw New Exception("Não existe movimento nesta posição!")
                    ControleNumeroPedidoMesaDestino = MesaObterNumeroPedidoPelaMesa(mesaTransferencia)
            End Select
            If Not ControleNumeroPedidoMesaDestino > 0 Then Throw New Exception("Não foi possível gerar o numero do pedido!")

            Select Case setor
                Case SetorTransferenciaPosicaoEnum.PARA_OUTRA_MESA
                    ' The rows are read before the update, so dt keeps the original order number,
                    ' table and position used in the log.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and mesa='" & mesaTransferencia & "' and posicao='" & posicaoTransferencia & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'")
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pedido='" & ControleNumeroPedidoMesaDestino & "',mesa='" & destino & "',codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "' where excluido=0 and baixa=0 and mesa='" & mesaTransferencia & "' and posicao='" & posicaoTransferencia & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'")

                Case SetorTransferenciaPosicaoEnum.PARA_MESMA_MESA
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and mesa='" & mesaTransferencia & "' and posicao='" & posicaoTransferencia & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'")
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set posicao='" & destino & "',codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "' where excluido=0 and baixa=0 and mesa='" & mesaTransferencia & "' and posicao='" & posicaoTransferencia & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'")

            End Select

            If dt.Rows.Count > 0 Then
                ' The variable is reused, so the printer receives the log control number returned
                ' here rather than the order number.
                ControleNumeroPedidoMesaDestino = MesaGravaTrasferenciaPosicaoMesa(dt, mesaTransferencia, posicaoTransferencia, destino, setor)
                MesaAcionaImpressor(MireVel.SetorOperacaoImpressaoEnum.CAIXA, CytaRio.ModuloVendaEnum.VENDAS_CAIXA, MireVel.OperacaoSolicitadaImpressaoEnum.TRANSFERENCIA_POSICAO, False, ControleNumeroPedidoMesaDestino, MireVel.SetorSolicitacaoImpressaoEnum.CAIXA, 0)
            End If


            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one gw_vendas_posicao log row per moved item, all sharing one control number, and
    ''' returns that number, or 0 when there are no rows.
    ''' </summary>
    Private Function MesaGravaTrasferenciaPosicaoMesa(dtDados As DataTable, mesaTransferencia As Integer, posicaoTransferencia As Integer, destino As Integer, setor As SetorTransferenciaPosicaoEnum) As Integer
        Try
            Inicializar()
            Dim ControleNumeroProdutoPedido As Integer = 0
            Dim dt As New DataTable
            If Not dtDados.Rows.Count > 0 Then Return 0

            ' GeraNumeroProdutoEspecial is called once so every row of this transfer shares the
            ' NumeroIdPrincipal it leaves behind.
            GeraNumeroProdutoEspecial()
            ControleNumeroProdutoPedido = LancamentoDados.NumeroIdPrincipal

            For r As Integer = 0 To dtDados.Rows.Count - 1
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_posicao (controle,numero_pedido,idloja,fantasia,razao_social,numero_caixa) values ('" & ControleNumeroProdutoPedido & "','" & dtDados.Rows(r).Item("numero_pedido") & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.Fantasia & "','" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "')")
                ' The newest id for this control, order, store and register identifies the row
                ' just inserted; a missing row aborts the loop with an error.
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_posicao where controle='" & ControleNumeroProdutoPedido & "' and numero_pedido='" & dtDados.Rows(r).Item("numero_pedido") & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' order by id desc limit 0,1")
                If Not dt.Rows.Count > 0 Then Throw New Exception("Não foi possível gravar o log da operação!")
                ' Quantity, total and unit price are formatted to 2 decimals for MySQL.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_posicao set datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & Abertura.NomeCompletoOperadorAbertura & "',codigo_gerente='" & Abertura.CodigoGerente & "',nome_gerente='" & Abertura.NomeCompletoGerente & "',mesa='" & mesaTransferencia & "',posicao='" & posicaoTransferencia & "',destino='" & destino & "',setor='" & setor.ToString & "',codigo='" & dtDados.Rows(r).Item("codigo_produto") & "',descricao='" & dtDados.Rows(r).Item("descricao_produto") & "',qtd='" & utilitarios.FormataMoedaMysql(dtDados.Rows(r).Item("quantidade"), 2, True) & "',und='" & dtDados.Rows(r).Item("unidade_venda") & "',total='" & utilitarios.FormataMoedaMysql(dtDados.Rows(r).Item("total"), 2, True) & "',unitario='" & utilitarios.FormataMoedaMysql(dtDados.Rows(r).Item("valor_unitario"), 2, True) & "' where id='" & dt.Rows(0).Item("id") & "'")
            Next
            Return ControleNumeroProdutoPedido
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records each partial payment of the current table and order in the cash register, skipping
    ''' any already recorded. It requires MesaCartao &gt; 0 and returns True when there is nothing
    ''' to record.
    ''' </summary>
    Public Function MesaPagamentoParcialGravaCaixaDetalha() As Boolean
        Try

            Inicializar()

            Dim dt As New DataTable

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If Not LancamentoDados.MesaCartao > 0 Then Throw New Exception("Mesa não informada!")

            dt = MesaPagamentoParcialListegamPagamento(OpcaoAgrupamentoPagamentoParceladoEnum.PAGAMENTO_LISTAGEM)
            ' Loaded once before the loop and used only to detect payments recorded earlier.
            Dim dtLancamento As DataTable = CarregaPagamentosLancados(LancamentoDados.Modulo)

            If Not dt.Rows.Count > 0 Then Return True


            For r As Integer = 0 To dt.Rows.Count - 1

                ' GravaRecebimentoCaixa takes only a flag, so the payment is handed over through
                ' the shared Recebimento fields and cadastro.Cliente.Nome.
                Recebimento.IdPagamentoParcial = dt.Rows(r).Item("id")
                Recebimento.Valor = dt.Rows(r).Item("valor")
                Recebimento.IdCadastro = dt.Rows(r).Item("id_forma_pagamento")
                Recebimento.Descricao = dt.Rows(r).Item("descricao")
                Recebimento.Tipo = dt.Rows(r).Item("tipo")
                cadastro.Cliente.Nome = dt.Rows(r).Item("nome")

                ' With partial payment ids 5 and 8 and an existing entry whose
                ' id_pagamento_parcial is 5, only payment 8 is recorded.
                Dim existeLancamento As Boolean = dtLancamento.Select().Any(Function(p) CLng(p.Item("id_pagamento_parcial")) = Recebimento.IdPagamentoParcial)

                If Not existeLancamento Then GravaRecebimentoCaixa(False)

                ' Clears the customer name so it does not carry over to the next payment or later
                ' operations.
                cadastro.Cliente.Nome = ""

            Next

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the non-deleted partial payments of LancamentoDados.MesaCartao and
    ''' LancamentoDados.NumeroPedido for the store, sorted by payer name.
    ''' </summary>
    Public Function MesaPagamentoParcialListegamPagamento(opcao As OpcaoAgrupamentoPagamentoParceladoEnum) As DataTable
        Try
            Inicializar()
            Dim DadosSelect As String = " * "
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If Not LancamentoDados.MesaCartao > 0 Then Throw New Exception("Mesa não informada!")
            Select Case opcao
                Case OpcaoAgrupamentoPagamentoParceladoEnum.PAGAMENTO_LISTAGEM
                    Return utilitarios.RealizaConecaoMysqlDataTable("select " & DadosSelect & " from gw_vendas_parcial_pagamento where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' order by nome asc")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
