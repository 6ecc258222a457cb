' Reads and updates the MySQL sales tables for the table or card held in
' LancamentoDados.MesaCartao. It counts seat positions, checks closure, locks and pending items,
' finds the client and delivery table, totals the card, and blocks or unblocks it. Most methods
' call Inicializar, reload the license with licenca.ObterDadosLicenca, validate MesaCartao, build
' SQL scoped to the store's IdLoja, and run it through utilitarios.RealizaConecaoMysqlDataTable on
' the Venda connection. Several WHERE clauses come from MesaMontaSqlMesaCartao. Every failure is
' rethrown as a plain Exception carrying only the message text, so callers see neither the
' original type nor its stack.
Imports Newtonsoft.Json
Imports GwTef
Imports System.Drawing.Printing
Imports GwValetDLL
Imports GwEnum
Imports RestSharp

Partial Public Class Vendas

    ''' <summary>
    ''' Counts distinct seat positions on the current table or card. Grouping by posicao leaves one
    ''' row per position, so the row count is the answer: items at positions 1, 1 and 2 form two
    ''' groups and return 2.
    ''' </summary>
    Public Function MesaObtemQuantidadePosicaoMesa() As Integer
        Try

            Inicializar()
            Dim data As New DataTable
            Dim sql As String
            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Mesa\Cartão inválido!")
            ' The flags follow MesaMontaSqlMesaCartao's parameter order: VENDAS option, not only
            ' excluded items, only items pending settlement, no closed-table check, no extra
            ' condition, comanda 0.
            sql = "select id from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0)
            sql &= " group by posicao"
            If sql = "" Then Throw New Exception("Erro ao gerar o sql da montagem!")
            data = utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            Return data.Rows.Count
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Tells whether any pending row already uses the given position. The position is passed as the
    ''' builder's extra-condition text, so it is joined inside the generated clause, and "limit 0,1"
    ''' stops at the first match.
    ''' </summary>
    Public Function MesaVerificaPosicaoExistente(posicao As Decimal) As Boolean
        Try

            Inicializar()
            Dim data As New DataTable
            Dim sql As String
            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Mesa\Cartão inválido!")
            sql = "select id from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, " and posicao='" & posicao & "'", 0) & " limit 0,1"
            If sql = "" Then Throw New Exception("Erro ao gerar o sql da montagem!")
            data = utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            If data.Rows.Count > 0 Then Return True Else Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True as soon as any row matches. The fechada columns are selected but never read, so
    ''' what counts as closed is decided by the builder when its fourth flag, verificarMesaFechada,
    ''' is True.
    ''' </summary>
    Public Function MesaVerificaMesaCartaoFechada() As Boolean
        Try

            Inicializar()
            Dim data As New DataTable
            Dim sql As String
            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Mesa\Cartão inválido!")
            sql = "select fechada,fechada_datahora,fechada_operador from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, True, "", 0)
            If sql = "" Then Throw New Exception("Erro ao gerar o sql da montagem!")
            data = utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            If data.Rows.Count > 0 Then Return True Else Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks gw_mesa_bloqueio for a lock on this table or card. A lock found is reported by
    ''' throwing a message with the sector, terminal, operator and time. Every return path yields
    ''' False, including the early one when status control is disabled in the general configuration.
    ''' </summary>
    Public Function MesaVerificaMesaCartaoEmUso(mesaCartaoUnico As Boolean) As Boolean
        Try
            Inicializar()
            If (configuracao.Geral.ControleStatusMesaDesabilitado) Then Return False
            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Mesa\Cartão inválido!")
            ' The terminal number must be known because the single-table query below excludes
            ' locks held by this same terminal.
            If (LancamentoDados.NumeroTerminalLancamento <= 0) Then Throw New Exception("Numero do terminal de lançamento não foi informado!")
            Dim sql As String = ""
            Dim data As New DataTable

            ' Only the MESA and CARTAO modules are checked; any other module falls through to the
            ' final False.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    If (mesaCartaoUnico = True) Then
                        ' In single-table mode the query is built directly from store and mesa,
                        ' and numero_caixa <> this terminal keeps a terminal from being blocked by
                        ' its own lock.
                        sql = "select * from gw_mesa_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "' and numero_caixa <> '" & LancamentoDados.NumeroTerminalLancamento & "'"
                    Else
                        ' Otherwise the builder produces the clause with the BLOQUEIO option,
                        ' pending-only and no closed-table check.
                        sql = "select * from gw_mesa_bloqueio where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.BLOQUEIO, False, True, False, "", 0)
                    End If
                    data = utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
                    If data.Rows.Count > 0 Then
                        ' Only the first lock row is described, even if several terminals hold
                        ' one.
                        Throw New Exception("Mesa\Cartão em uso por: " & data.Rows(0)("setor_bloqueio") & "(" & data.Rows(0)("numero_caixa") & ")" & vbNewLine & "Operador: " & data.Rows(0)("nome_operador") & vbNewLine & "Data: " & data.Rows(0)("datahora"))
                    End If
                    Return False
            End Select

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Synchronous entry point for the WHERE-clause builder. GetAwaiter().GetResult() blocks on the
    ''' async version and rethrows its exception directly rather than wrapped in an
    ''' AggregateException. The catch then reduces it to its message. Defaults mean "pending only"
    ''' unless the caller says otherwise.
    ''' </summary>
    Public Function MesaMontaSqlMesaCartao(opcaoSetor As opcaoMontagemSqlEnum, Optional somenteItemExcluido As Boolean = False,
                                           Optional somenteBaixaPendente As Boolean = True,
                                           Optional verificarMesaFechada As Boolean = False,
                                           Optional camposConsultaAdicional As String = "",
                                           Optional numeroComanda As Long = 0) As String
        Try
            Inicializar()
            Return MesaMontaSqlMesaCartaoAsync(opcaoSetor, somenteItemExcluido, somenteBaixaPendente, verificarMesaFechada, camposConsultaAdicional, numeroComanda).GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when no non-deleted, unfinalized row has the given principal_id. That covers
    ''' both "every item under this principal is finalized" and "no items exist". For example,
    ''' principal 10 with one row where pedido_finalizado=0 returns False.
    ''' </summary>
    Public Function VerificaSeProdutoLancadoJaFoiFinalizado(principalId As Double) As Boolean
        Try
            Inicializar()
            Dim dataVendaCodigosBarras As New DataTable

            If (licenca.ObterDadosLicenca = False) Then Throw New Exception("Não foi possível obter dados da licença!")
            If (principalId <= 0) Then Throw New Exception("Id do lançamento não informado!")

            ' "LIMIT 0,01" is read by MySQL as offset 0, count 1, so one hit is enough.
            dataVendaCodigosBarras = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_vendas WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND pedido_finalizado=0 AND principal_id='" & principalId & "' AND excluido=0 LIMIT 0,01", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            If (dataVendaCodigosBarras.Rows.Count > 0) Then Return False

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the row with this exact id exists, is not deleted and is not yet
    ''' finalized. This is the opposite sense from the principal-based check above.
    ''' </summary>
    Public Function VerificaSeEstaPendenteDeFinalizacao(idProduto As Double) As Boolean
        Try
            Inicializar()
            Dim dataVendaCodigosBarras As New DataTable

            ' Unlike the other methods, license data is loaded only when no client is cached yet.
            If (licenca.Cliente.Count <= 0) Then
                If (licenca.ObterDadosLicenca = False) Then Throw New Exception("Não foi possível obter dados da licença!")
            End If
            If (idProduto <= 0) Then Throw New Exception("Id do lançamento não informado!")

            dataVendaCodigosBarras = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_vendas WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND pedido_finalizado=0 AND id='" & idProduto & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            If (dataVendaCodigosBarras.Rows.Count <= 0) Then Return False
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Searches unsettled, non-deleted sales for the term as a substring of name, phone, CPF/CNPJ
    ''' or either client identification field. Grouping by mesa with sum(total_com_servico) gives
    ''' one row per table or card with its balance, ordered by table number.
    ''' </summary>
    Public Function PesquisaConsumoCartao(criterio As String) As DataTable
        Try
            Inicializar()
            Dim data As New DataTable
            If (Trim(criterio) = "") Then Throw New Exception("Necessário informar o critério da pesquisa!")
            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")

            ' Accents are removed, then backslashes and quotes are escaped so the term stays
            ' inside the quoted literal. '%' and '_' are not escaped, so they still act as LIKE
            ' wildcards.
            criterio = Trim(utilitarios.RemoveAcentuacao(criterio, False, True, 0, False, False, False, False, False))
            criterio = criterio.Replace("\", "\\").Replace("'", "''")
            ' Each OR branch repeats the store and status conditions because AND binds tighter
            ' than OR. The leading conditions apply only to the name branch.
            data = utilitarios.RealizaConecaoMysqlDataTable("select mesa,numero_pedido,sum(total_com_servico) as total_com_servico,nome_completo_cliente,telefone,cpf_cnpj,cliente_identificacao,cliente_identificacao_dependente from gw_vendas where excluido=0 And baixa=0 And " &
                                                            "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and nome_completo_cliente like '%" & criterio & "%' " &
                                                            "or ( excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and telefone like '%" & criterio & "%') " &
                                                            "or ( excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cpf_cnpj like '%" & criterio & "%') " &
                                                            "or ( excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cliente_identificacao like '%" & criterio & "%') " &
                                                            "or ( excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cliente_identificacao_dependente like '%" & criterio & "%')" &
                                                            " group by mesa order by mesa asc", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            Return data
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the client code from the most recent pending row of the card that has one, by
    ''' highest id, or 0 when none exists.
    ''' </summary>
    Public Function MesaObterCodigoClienteJaLancado(Optional numeroComanda As Long = 0) As Integer
        Try
            Inicializar()
            Dim data As New DataTable

            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            ' A positive numeroComanda overwrites NumeroCaixa in the shared license data. Later
            ' SQL here reads that value, such as the numero_caixa recorded when a card is blocked.
            If (numeroComanda > 0) Then licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroComanda
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Numero do cartão inválido!")


            data = utilitarios.RealizaConecaoMysqlDataTable("select codigo_cliente from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "' and codigo_cliente>0 and baixa=0 order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            If (data.Rows.Count > 0) Then
                Return data.Rows(0)("codigo_cliente")
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets bloqueio to 1 or 0 on every non-deleted, unsettled gw_vendas row of the card and stamps
    ''' the time and the opening operator. IIf yields "1" or "0", which is concatenated as text.
    ''' </summary>
    Private Function MesaBloqueiaDesbloqueiaCartaoGwVendas(bloquear As Boolean) As Boolean
        Try

            Inicializar()

            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Numero do cartão inválido!")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set bloqueio='" & IIf(bloquear = True, "1", "0") & "',bloqueio_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',bloqueio_codigo_operador='" & Abertura.CodigoOperadorAbertura & "',bloqueio_nome_operador='" & TextoLiteralMysql(Abertura.NomeCompletoOperadorAbertura) & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the card's summed amounts from its non-deleted, unsettled rows into LancamentoDados.
    ''' The name says this skips any grouping of tables, and the query sums one mesa only.
    ''' </summary>
    Public Function MesaCarregaTotalMesaCartaoUnicaSemBuscarAgrupamento() As Boolean
        Try

            Inicializar()
            Dim data As New DataTable

            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Mesa\Cartão não informado!")

            ' The fields are zeroed first because SUM returns NULL when nothing matches. The
            ' DBNull checks then leave those fields at 0 instead of keeping values from a previous
            ' card.
            LancamentoDados.SubTotal = 0
            LancamentoDados.Desconto = 0
            LancamentoDados.Acrescimo = 0
            LancamentoDados.Total = 0
            LancamentoDados.Servico = 0
            LancamentoDados.TotalComServico = 0

            data = utilitarios.RealizaConecaoMysqlDataTable("select sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(desconto_automatico) as desconto_automatico,sum(acrescimo_automatico) as acrescimo_automatico,sum(servico) as servico,sum(total_com_servico) as total_com_servico from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            ' An aggregate without GROUP BY returns one row even when no sales match. In that case
            ' the True path runs with all totals left at 0.
            If (data.Rows.Count > 0) Then

                If (IsDBNull(data.Rows(0)("subtotal")) = False) Then LancamentoDados.SubTotal = data.Rows(0)("subtotal")
                If (IsDBNull(data.Rows(0)("desconto")) = False) Then LancamentoDados.Desconto = data.Rows(0)("desconto")
                If (IsDBNull(data.Rows(0)("acrescimo")) = False) Then LancamentoDados.Acrescimo = data.Rows(0)("acrescimo")
                If (IsDBNull(data.Rows(0)("total")) = False) Then LancamentoDados.Total = data.Rows(0)("total")
                If (IsDBNull(data.Rows(0)("servico")) = False) Then LancamentoDados.Servico = data.Rows(0)("servico")
                If (IsDBNull(data.Rows(0)("total_com_servico")) = False) Then LancamentoDados.TotalComServico = data.Rows(0)("total_com_servico")


                Return True
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function MesaBloqueioListagem(opcao As OpcaoBloqueioCartaoEnum) As DataTable
        Try
            Inicializar()
            Dim sql As String = ""
            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")

            Select Case opcao
                Case OpcaoBloqueioCartaoEnum.BLOQUEADO
                    sql = " and bloqueio=1 "
                Case OpcaoBloqueioCartaoEnum.DESBLOQUEADO
                    sql = " and bloqueio=0 "
                Case OpcaoBloqueioCartaoEnum.TODOS
                    sql = ""
            End Select

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & sql & " order by id desc", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the card has an active block (bloqueio=1) and puts a readable description
    ''' of the first one in _ocorrencia.
    ''' </summary>
    Public Function MesaBloqueioVerificaSeEstaBloqueado() As Boolean
        Try
            Inicializar()
            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Numero do cartão inválido!")

            Dim data As New DataTable
            ' Clearing _ocorrencia first means a False result never leaves text from an earlier
            ' card behind for callers that read it.
            _ocorrencia = ""
            data = utilitarios.RealizaConecaoMysqlDataTable("select datahora,motivo_bloqueio,nome_operador from gw_vendas_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and bloqueio=1 and numero_cartao='" & LancamentoDados.MesaCartao & "'", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            If (data.Rows.Count > 0) Then
                _ocorrencia = "Cartão bloqueado Data: " & data.Rows(0)("datahora") & vbNewLine &
                    "Motivo: " & data.Rows(0)("motivo_bloqueio") & vbNewLine &
                    "Operador: " & data.Rows(0)("nome_operador")
                Return True
            End If
            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Blocks or unblocks the current card. The block record in gw_vendas_bloqueio is written
    ''' first, then the matching gw_vendas rows are flagged, then the same change is passed to
    ''' PortariaBloqueiaDesbloqueiaCartao.
    ''' </summary>
    Public Function MesaBloqueiaDesbloqueiaCartao(bloquear As Boolean, motivo As String) As Boolean
        Try
            Inicializar()
            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Numero do cartão inválido!")

            Dim data As New DataTable

            ' A non-empty reason is cut to 399 characters without accents and escaped for the
            ' quoted literal. An empty reason is stored as empty text.
            If (motivo <> "") Then
                motivo = Trim(utilitarios.TrataTextoSemAcentuacaoComLimitador(motivo, 399))
                motivo = motivo.Replace("\", "\\").Replace("'", "''")
            End If
            ' With no manager set for the opening, the opening operator becomes the manager. This
            ' assignment stays in Abertura for later calls too.
            If (Abertura.CodigoGerente = 0) Then
                Abertura.CodigoGerente = Abertura.CodigoOperadorAbertura
                Abertura.NomeCompletoGerente = Abertura.NomeCompletoOperadorAbertura
            End If

            If (bloquear = True) Then
                ' Blocking an already blocked card throws the description that the check just
                ' stored in _ocorrencia.
                If (MesaBloqueioVerificaSeEstaBloqueado()) Then Throw New Exception(_ocorrencia)


                ' Totals are loaded into LancamentoDados so the block record below can store the
                ' card's Total, Servico and TotalComServico at blocking time.
                MesaCarregaTotalMesaCartaoUnicaSemBuscarAgrupamento()
                ' The insert sets only store and card. The follow-up select finds the new row by
                ' bloqueio=0 and highest id, so it relies on the new row starting unblocked. If
                ' nothing is found, the next line throws.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_bloqueio (idloja,numero_cartao) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & LancamentoDados.MesaCartao & "')", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
                data = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & LancamentoDados.MesaCartao & "' and bloqueio=0 order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
                If (data.Rows.Count <= 0) Then Throw New Exception("Não foi possível selecionar os dados do bloqueio após a inserção!")
                ' Fills the new row by id: terminal, operator, time, business date, manager,
                ' reason, money values with two decimals, and the order number for this card from
                ' MesaObterNumeroPedidoPelaMesa.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_bloqueio set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa &
                                                         "',codigo_operador='" & Abertura.CodigoOperadorAbertura &
                                                         "',nome_operador='" & TextoLiteralMysql(Abertura.NomeCompletoOperadorAbertura) &
                                                         "',datahora='" & utilitarios.ObterDataHoraPadraoMysql &
                                                         "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) &
                                                         "',bloqueio=1,codigo_gerente='" & Abertura.CodigoGerente &
                                                         "',nome_gerente='" & TextoLiteralMysql(Abertura.NomeCompletoGerente) &
                                                         "',motivo_bloqueio='" & motivo &
                                                         "',total='" & utilitarios.FormataMoedaMysql(LancamentoDados.Total, 2, True) &
                                                         "',servico='" & utilitarios.FormataMoedaMysql(LancamentoDados.Servico, 2, True) &
                                                         "',total_servico='" & utilitarios.FormataMoedaMysql(LancamentoDados.TotalComServico, 2, True) &
                                                         "',numero_pedido='" & MesaObterNumeroPedidoPelaMesa(LancamentoDados.MesaCartao) & "' where id='" & data.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
                ' The sales rows and the portaria side are updated only after the block record is
                ' complete, so a failure above leaves them untouched.
                MesaBloqueiaDesbloqueiaCartaoGwVendas(True)
                PortariaBloqueiaDesbloqueiaCartao(True, LancamentoDados.MesaCartao, motivo)
            Else
                ' Unblocking requires an active block. The update then clears every bloqueio=1 row
                ' for the card, so duplicate active records are all closed together.
                If (MesaBloqueioVerificaSeEstaBloqueado() = False) Then Throw New Exception("Este cartão não esta bloqueado!")
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_bloqueio set codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & TextoLiteralMysql(Abertura.NomeCompletoOperadorAbertura) & "',bloqueio=0,codigo_gerente='" & Abertura.CodigoGerente & "',nome_gerente='" & TextoLiteralMysql(Abertura.NomeCompletoGerente) & "',datadesbloqueio='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_desbloqueio='" & motivo & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & LancamentoDados.MesaCartao & "' and bloqueio=1", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
                MesaBloqueiaDesbloqueiaCartaoGwVendas(False)
                ' The portaria side is unblocked with an empty reason; the unblock reason is kept
                ' only in motivo_desbloqueio.
                PortariaBloqueiaDesbloqueiaCartao(False, LancamentoDados.MesaCartao, "")
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the delivery table number from the most recent pending row of the card with
    ''' numero_mesa&gt;0, or 0 when there is none.
    ''' </summary>
    Public Function MesaObterMesaDeEntrega() As Integer
        Try

            Inicializar()

            Dim data As New DataTable

            If (licenca.ObterDadosLicenca() = False) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Numero da Mesa\Cartão inválido!")

            data = utilitarios.RealizaConecaoMysqlDataTable("select numero_mesa from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and mesa='" & LancamentoDados.MesaCartao & "' and numero_mesa>0 order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.Venda, "", "evrafen")
            If (data.Rows.Count > 0) Then Return data.Rows(0)("numero_mesa")

            Return 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Doubles backslashes and then single quotes so the text can sit inside a quoted MySQL
    ''' literal. For example, O'Hara becomes O''Hara and a\b becomes a\\b. Nothing yields an empty
    ''' string.
    ''' </summary>
    Private Function TextoLiteralMysql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function


End Class
