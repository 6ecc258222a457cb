' Manages grouping of tables and cards (mesa/cartão) into shared groups, and runs the checks made
' before a table or card is used for a sale. Group numbers are made by inserting a row per
' register into gw_cartaonumero and reading back the newest id. MesaAgrupaCartaoMesa, and the
' string overload of MesaAgrupaExcluir with addReg True, write member rows into gw_cartaoagrupado
' under that number. MesaDesagrupaMesaCartao finds a card's group and passes every member to the
' integer overload of MesaAgrupaExcluir, which archives each row to gw_cartaoagrupado_historico
' before deleting it. The field _agruparDesagruparRecebimento is shared state that marks rows as
' grouped or ungrouped at receipt; it is read while SQL is built and then reset to False.
Imports System.Data.SqlClient
Imports GwLicenca.Gw
Imports CytaRio
Imports GwUtil
Imports GwEstoque
Imports GwCadastro
Imports GwFiscal
Imports MireVel
Imports GwTef
Imports GwFormControles
Imports Newtonsoft.Json
Imports System.Data.Common
Imports GwEnum
Imports GwValetDLL

Partial Public Class Vendas
    ''' <summary>
    ''' Produces a new group number for this register. It inserts a row tagged with the register
    ''' number, reads back the highest id for that register, then deletes that register's older
    ''' rows, so gw_cartaonumero keeps only the latest row per register. The returned id is the
    ''' group number; if the read finds nothing, it throws.
    ''' </summary>
    Public Function MesaAgrupaGeraNumeroAgrupamento() As Integer
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            Dim dt As DataTable
            dt = New DataTable
            ' The insert supplies only numero_caixa, so the id read back at the next step comes
            ' from the database.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_cartaonumero (numero_caixa) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_cartaonumero where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' order by id desc limit 0,1", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                ' Deleting every lower id for the same register keeps the table to one row per
                ' register without touching other registers' rows. For example, with rows 41 and
                ' 57 for this register, 41 is removed and 57 is returned.
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_cartaonumero where id<'" & dt.Rows(0)("id") & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                Return dt.Rows(0)("id")
            Else
                Throw New Exception("Não foi possível selecionar os dados do numero do agrupamento!")
            End If
        Catch ex As Exception
            ' Callers receive only the message text, wrapped in a plain Exception; the original
            ' exception type is not passed on.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Ungroups the whole group that the given card belongs to, not just that card.
    ''' MesaAgrupaVerificaAgrupamento must give a positive group number, or the method throws. Every
    ''' row with that number is then removed one card at a time through the integer overload, so
    ''' each member is archived before it is deleted.
    ''' </summary>
    Public Function MesaDesagrupaMesaCartao(numeroMesaCartao As Integer) As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            If numeroMesaCartao <= 0 Then
                Throw New Exception("Numero Mesa\Cartão inválido!")
            End If
            Dim numeroAgrupamento As Integer
            numeroAgrupamento = MesaAgrupaVerificaAgrupamento(numeroMesaCartao)
            If numeroAgrupamento <= 0 Then
                Throw New Exception("Não existe nenhum agrupamento!")
            End If
            Dim dt As New DataTable
            ' The lookup filters by group number only, with no idloja condition, so every row
            ' carrying that number is returned.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cartaoagrupado where numero='" & numeroAgrupamento & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Nenhum agrupamento encontrado!")
            End If
            For j As Integer = 0 To dt.Rows.Count - 1
                ' Each call commits its own archive and delete. If one card fails, the loop stops
                ' and cards already processed stay ungrouped while the rest remain grouped.
                MesaAgrupaExcluir(CInt(dt.Rows(j).Item("cartao")))
            Next
            ' The flag is reset only after the loop, so every card's archive update in the integer
            ' overload sees the same desagrupado_recebimento setting.
            _agruparDesagruparRecebimento = False
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Takes a comma-separated list of card numbers. With addReg True, it creates one new group and
    ''' inserts all cards in a single multi-row insert. With addReg False, it deletes those cards'
    ''' rows for this store in one statement; unlike the integer overload, it writes no history and
    ''' no audit entry.
    ''' </summary>
    Public Function MesaAgrupaExcluir(numeroMesaCartao As String, addReg As Boolean) As Boolean
        Try
            Dim sSqlCartao As String
            sSqlCartao = ""
            Dim zLotes() As String
            Dim numeroAgrupamento As Integer
            numeroAgrupamento = 0
            Inicializar()
            If String.IsNullOrEmpty(numeroMesaCartao) Then
                Throw New Exception("Lote inválido!")
            End If
            ' Each piece is trimmed and parsed below. A trailing or doubled comma, as in "3,",
            ' leaves an empty piece that fails TryParse and raises "Lote inválido!".
            zLotes = Split(numeroMesaCartao, ",")
            If zLotes.Length <= 0 Then
                Throw New Exception("Lote inválido!")
            End If
            If addReg Then
                ' The group number is generated before any piece is parsed, so an invalid entry
                ' later in the list still leaves a new row in gw_cartaonumero.
                numeroAgrupamento = MesaAgrupaGeraNumeroAgrupamento()
            End If
            For Each m As String In zLotes
                Dim cartao As Integer
                If Not Integer.TryParse(m.Trim(), cartao) Then
                    Throw New Exception("Lote inválido!")
                End If
                ' The first card is written with no separator and later cards are prefixed. For
                ' insert, the tuples follow the column order of the insert statement below and are
                ' joined by commas. For delete, the prefix is " or (...)". With "3,7" and addReg
                ' False, the clause is cartao='3' and idloja='L' or (cartao='7' and idloja='L');
                ' because AND binds tighter than OR, each card is matched only within store L.
                sSqlCartao = sSqlCartao + IIf(String.IsNullOrEmpty(sSqlCartao), IIf(addReg, "('" & numeroAgrupamento & "','" & cartao & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & Abertura.CodigoOperadorAbertura & "','" & TextoSqlMysql(Abertura.NomeCompletoOperadorAbertura) & "','" & IIf(_agruparDesagruparRecebimento, 1, 0) & "')", "cartao='" & cartao & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'"), IIf(addReg, ",('" & numeroAgrupamento & "','" & cartao & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & Abertura.CodigoOperadorAbertura & "','" & TextoSqlMysql(Abertura.NomeCompletoOperadorAbertura) & "','" & IIf(_agruparDesagruparRecebimento, 1, 0) & "')", " or (cartao='" & cartao & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "')"))
            Next
            ' The receipt flag has already been embedded in the SQL text, so resetting it here
            ' does not change the statement that runs next.
            _agruparDesagruparRecebimento = False
            If addReg Then
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_cartaoagrupado (numero,cartao,idloja,datahora,codigo_operador,nome_operador,agrupado_recebimento) values " & sSqlCartao, TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_cartaoagrupado where " & sSqlCartao, TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Turns a value into text for a quoted MySQL literal; Nothing and DBNull both become an empty
    ''' string. Backslashes are doubled before quotes are escaped, so the backslash added in front
    ''' of a quote is not doubled again. For example, it's becomes it\'s and a\b becomes a\\b.
    ''' </summary>
    Private Shared Function TextoSqlMysql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return CStr(valor).Replace("\", "\\").Replace("'", "\'")
    End Function
    ''' <summary>
    ''' Removes one card from its group in this store. Each of the card's rows is copied into the
    ''' history table, enriched with the original grouping details and the current ungrouping
    ''' operator, closing number and base date. A DESAGRUPAMENTO audit entry is recorded for each
    ''' row, and then all the card's rows are deleted. It throws when the card is not grouped.
    ''' </summary>
    Public Function MesaAgrupaExcluir(numeroMesaCartao As Integer) As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            If numeroMesaCartao <= 0 Then
                Throw New Exception("Numero Mesa\Cartão inválido!")
            End If
            Dim dt As DataTable
            Dim dtHist As DataTable
            dt = New DataTable
            dtHist = New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cartaoagrupado where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cartao='" & numeroMesaCartao & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                For j As Integer = 0 To dt.Rows.Count - 1
                    ' The history row is written in two steps. This insert sets only numero,
                    ' cartao and idloja. The select then takes the newest id with those same
                    ' values, and the update fills in the remaining columns on exactly that row.
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_cartaoagrupado_historico (numero,cartao,idloja) values ('" & dt.Rows(j).Item("numero") & "','" & dt.Rows(j).Item("cartao") & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                    dtHist = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_cartaoagrupado_historico where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cartao='" & numeroMesaCartao & "' and numero='" & dt.Rows(j).Item("numero") & "' order by id desc limit 0,1", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                    If dtHist.Rows.Count > 0 Then
                        ' The original datahora, operator, numero_pedido and agrupado_recebimento
                        ' are carried over from the live row. desagrupado_recebimento is set to 1
                        ' only while _agruparDesagruparRecebimento is True; otherwise that column
                        ' is left untouched.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_cartaoagrupado_historico set datahora='" & utilitarios.FormataDataHoraMysql(CDate(dt.Rows(j).Item("datahora"))) & "',codigo_operador='" & dt.Rows(j).Item("codigo_operador") & "',nome_operador='" & TextoSqlMysql(dt.Rows(j).Item("nome_operador")) & "',datahora_desagrupado='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_operador_desagrupado='" & Abertura.CodigoOperadorAbertura & "',nome_operador_desagrupado='" & TextoSqlMysql(Abertura.NomeOperadorAbertura) & "',numero_fechamento='" & Abertura.NumeroFechamento & "',numero_pedido='" & dt.Rows(j).Item("numero_pedido") & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "'" & IIf(_agruparDesagruparRecebimento, ", desagrupado_recebimento='1'", "") & ", agrupado_recebimento='" & dt.Rows(j).Item("agrupado_recebimento") & "' where id='" & dtHist.Rows(0).Item("id") & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                    Else
                        Throw New Exception("Não foi possível selecionar os dados do agrupamento!")
                    End If
                    ' Audit logging is best effort: any exception from GerenteVirtualGravar is
                    ' swallowed, so a logging failure never blocks ungrouping.
                    Try
                        GerenteVirtualGravar(New cls_gerente_virtual With {
                            .CodigoOperador = Abertura.CodigoOperadorAbertura,
                            .DataBase = Abertura.DataBaseMovimento,
                            .Mesa = CInt(dt.Rows(j).Item("cartao")),
                            .Modulo = LancamentoDados.Modulo,
                            .NomeOperador = Abertura.NomeCompletoOperadorAbertura,
                            .NumeroControle = 0,
                            .NumeroPedido = 0,
                            .Status = StatusGerenteVirtualEnum.DESAGRUPAMENTO
                        }, False)
                    Catch ex As Exception
                    End Try
                Next
                ' The delete runs only after every row has been archived. If an exception occurs
                ' inside the loop, the live rows are kept even though some history rows may
                ' already exist.
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_cartaoagrupado where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cartao='" & numeroMesaCartao & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                Throw New Exception("Mesa\Cartão não agrupado!")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds a card to a group in this store, unless the card is already in any group; in that case
    ''' nothing changes and True is returned. A group number of zero or less makes a new number. To
    ''' put several cards in one group, pass the same positive number for each, for example one from
    ''' MesaAgrupaGeraNumeroAgrupamento; passing 0 every time gives each card its own group.
    ''' </summary>
    Public Function MesaAgrupaCartaoMesa(numeroMesaCartaoAgrupamento As Integer, numeroAgrupamento As Integer) As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            If numeroMesaCartaoAgrupamento <= 0 Then
                Throw New Exception("Numero Mesa\Cartão inválido!")
            End If
            Dim dt As DataTable
            dt = New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("select numero from gw_cartaoagrupado where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cartao='" & numeroMesaCartaoAgrupamento & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count <= 0 Then
                If numeroAgrupamento <= 0 Then
                    numeroAgrupamento = MesaAgrupaGeraNumeroAgrupamento()
                End If
                ' This insert does not set agrupado_recebimento and does not read or reset
                ' _agruparDesagruparRecebimento, unlike the string overload of MesaAgrupaExcluir.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_cartaoagrupado (numero,cartao,datahora,codigo_operador,nome_operador,idloja) values ('" & numeroAgrupamento & "','" & numeroMesaCartaoAgrupamento & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & Abertura.CodigoOperadorAbertura & "','" & TextoSqlMysql(Abertura.NomeCompletoOperadorAbertura) & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' Audit logging of AGRUPAMENTO is best effort; any exception is ignored after the
                ' insert has already run.
                Try
                    GerenteVirtualGravar(New cls_gerente_virtual With {
                        .CodigoOperador = Abertura.CodigoOperadorAbertura,
                        .DataBase = Abertura.DataBaseMovimento,
                        .Mesa = numeroMesaCartaoAgrupamento,
                        .Modulo = LancamentoDados.Modulo,
                        .NomeOperador = Abertura.NomeCompletoOperadorAbertura,
                        .NumeroControle = 0,
                        .NumeroPedido = 0,
                        .Status = StatusGerenteVirtualEnum.AGRUPAMENTO
                    }, False)
                Catch ex As Exception
                End Try
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs synchronously despite its name. It checks the license, the card number and the
    ''' configuration. It then checks whether the card is in use, closed, blocked or missing from
    ''' the map, and runs the portaria check. Locking comes last, so any failed check throws before
    ''' MesaBloqueiaMesaCartao is called with both flags True.
    ''' </summary>
    Public Function MesaValidaMesaCartaoAsyncrona() As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            If LancamentoDados.MesaCartao <= 0 Then
                Throw New Exception("Mesa\Cartão inválido!")
            End If
            If Not configuracao.ObterConfiguracao(0) Then
                Throw New Exception("Não foi possível selecionar os dados das configurações do sistema!")
            End If
            Dim sRetorno As String
            sRetorno = ""
            Dim nMesaCartao As Integer
            nMesaCartao = LancamentoDados.MesaCartao
            Dim MesaCartaoAgrupamento As String()
            MesaCartaoAgrupamento = Split(MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", 0), ",")
            MesaVerificaMesaCartaoEmUso(False)
            If MesaVerificaMesaCartaoFechada() Then
                Throw New Exception("Mesa\Cartão fechado!")
            End If
            If MesaBloqueioVerificaSeEstaBloqueado() Then
                ' The error message is the text currently held in _ocorrencia.
                Throw New Exception(_ocorrencia)
            End If
            If Not ValidaMesaCartaoNoMapa() Then
                Throw New Exception("Mesa\Cartão não cadastrado no mapa!")
            End If
            PortariaValidacaoAberturaCartao(LancamentoDados.MesaCartao)
            MesaBloqueiaMesaCartao(True, True)
            Return True
        Catch ex As Exception
            ' A bare Throw rethrows the original exception unchanged, unlike the methods here that
            ' wrap only the message.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' A False result is ambiguous: it is returned when portaria registration is disabled, when the
    ''' module is not CARTAO, or when PortariaVerificaCartaoValidado reports the card as not
    ''' validated.
    ''' </summary>
    Public Function ValidarPortaria() As Boolean
        Try
            Inicializar()
            If Not configuracao.Geral.HabilitarCadastroPortaria Then
                Return False
            End If
            If LancamentoDados.Modulo <> ModuloSistema.CARTAO Then
                Return False
            End If
            Return PortariaVerificaCartaoValidado(LancamentoDados.MesaCartao)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Adds only an Inicializar call before delegating, and rethrows with a bare Throw.
    ''' </summary>
    Public Function MesaValidaMesaCartao() As Boolean
        Try
            Inicializar()
            Return MesaValidaMesaCartaoAsyncrona()
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Uses the same gates as ValidarPortaria, but a card that is not validated throws instead of
    ''' returning False. PortariaIncluiProduto is then called with zeros for the other two
    ''' arguments. Validation reads LancamentoDados.MesaCartao while the include uses numeroCartao;
    ''' the only caller here passes LancamentoDados.MesaCartao, so both refer to the same card.
    ''' </summary>
    Private Function PortariaValidacaoAberturaCartao(numeroCartao As Integer) As Boolean
        Try
            Inicializar()
            If Not configuracao.Geral.HabilitarCadastroPortaria Then
                Return False
            End If
            If LancamentoDados.Modulo <> ModuloSistema.CARTAO Then
                Return False
            End If
            If Not (PortariaVerificaCartaoValidado(LancamentoDados.MesaCartao)) Then
                Throw New Exception("Cartão não foi gerado ou validado!")
            End If
            PortariaIncluiProduto(numeroCartao, 0, 0D)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Gets the module from one finished sale row for the card in this store: a row that is not
    ''' excluded, finalized and not yet settled (baixa=0). The query has no ORDER BY, so if rows
    ''' with different modules match, any one of them may be read. Text that matches no case maps to
    ''' MESA, and having no matching row throws.
    ''' </summary>
    Public Function MesaGetModulo(mesaCartao As Integer) As ModuloSistema
        Try
            Inicializar()
            Dim dtLancamentosDePratos As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select modulo from gw_vendas where excluido=0 and pedido_finalizado=1 and baixa=0 and idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " and mesa=" & mesaCartao & " limit 0,1", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtLancamentosDePratos.Rows.Count = 0 Then
                Throw New Exception("Mesa/Cartão sem movimento")
            End If
            Select Case dtLancamentosDePratos.Rows(0).Item("modulo")
                Case "MESA"
                    Return ModuloSistema.MESA
                Case "CARTAO"
                    Return ModuloSistema.CARTAO
                Case "BALCAO"
                    Return ModuloSistema.BALCAO
                Case "DELIVERY"
                    Return ModuloSistema.DELIVERY
                Case Else
                    Return ModuloSistema.MESA
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Applies only to CARTAO; every other module passes at once. Consumption is the sum of
    ''' total_com_servico over the rows loaded by CarregaVendaRealizadaListagem, plus the current
    ''' entry's TotalComServico. For example, 80.00 sold plus 30.00 now gives 110.00, which exceeds
    ''' a limit of 100.00 and throws; exactly 100.00 passes, because the check uses a strict
    ''' greater-than.
    ''' </summary>
    Public Function ValidaLimiteCartao() As Boolean
        Try
            Inicializar()
            Dim consumoCartao As Decimal = 0
            Dim limiteCartao As Decimal = 0
            Dim dtVendaRealizada As New DataTable
            If LancamentoDados.Modulo = ModuloSistema.CARTAO Then
                dtVendaRealizada = CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, True, True, True, True, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                For j As Integer = 0 To dtVendaRealizada.Rows.Count - 1
                    consumoCartao = consumoCartao + dtVendaRealizada.Rows(j).Item("total_com_servico")
                Next
                consumoCartao = consumoCartao + LancamentoDados.TotalComServico
                ' The limit source depends on portaria. When portaria is off, the global
                ' LimiteCartao applies. When portaria is on, the global limit is skipped and the
                ' per-card limit is used instead. In both cases a limit of zero or less means no
                ' limit.
                If configuracao.Geral.LimiteCartao > 0.0# And Not configuracao.Geral.HabilitarCadastroPortaria Then
                    limiteCartao = configuracao.Geral.LimiteCartao
                    If consumoCartao > configuracao.Geral.LimiteCartao Then
                        Throw New Exception("Limite excedido R$ " & utilitarios.FormataMoedaBrasil(configuracao.Geral.LimiteCartao, True, 2) & " Consumo R$ " & utilitarios.FormataMoedaBrasil(consumoCartao, True, 2))
                    End If
                End If
                If configuracao.Geral.HabilitarCadastroPortaria Then
                    limiteCartao = PortariaObterLimiteCartao(LancamentoDados.MesaCartao)
                    If limiteCartao > 0 Then
                        If consumoCartao > limiteCartao Then
                            Throw New Exception("Limite excedido R$ " & utilitarios.FormataMoedaBrasil(limiteCartao, True, 2) & " Consumo R$ " & utilitarios.FormataMoedaBrasil(consumoCartao, True, 2))
                        End If
                    End If
                End If
            Else
                Return True
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Either returns True or throws. The map check runs only for MESA or CARTAO, and only when a
    ''' map exists for that module; otherwise any number is accepted.
    ''' </summary>
    Public Function ValidaMesaCartaoNoMapa() As Boolean
        Try
            Inicializar()
            If LancamentoDados.Modulo = ModuloSistema.CARTAO Or LancamentoDados.Modulo = ModuloSistema.MESA Then
                If MesaMapaVerificaSeTemCadastroDeMapa(LancamentoDados.Modulo) Then
                    If Not MesaMapaVerificaMesaCadastrada(LancamentoDados.MesaCartao, LancamentoDados.Modulo) Then
                        Throw New Exception("Mesa\Cartão fora do cadastro!")
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes the current entry's unfinished items by setting excluido=1 and recording the
    ''' time, a fixed reason, and the current operator as manager. MESA and CARTAO rows are chosen
    ''' by the VENDAS_PENDENTE clause from MesaMontaSqlMesaCartao. DELIVERY rows are chosen by
    ''' customer and order number, and BALCAO rows by order number alone. Any other module changes
    ''' nothing and still returns True.
    ''' </summary>
    Public Function MesaExcluiProdutoNaoFinalizado() As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    If LancamentoDados.MesaCartao <= 0 Then
                        Throw New Exception("Mesa\Cartão inválido!")
                    End If
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set excluido=1,datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_exclusao='EXCLUSÃO NO LANÇAMENTO DO PRODUTO',codigo_gerente='" & Abertura.CodigoOperadorAbertura & "',nome_gerente='" & TextoSqlMysql(Abertura.NomeCompletoOperadorAbertura) & "' where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_PENDENTE, False, True, False, "", 0), TipoConexaoBancoDados.MYSQL, "", "evrafen")
                Case ModuloSistema.DELIVERY
                    If LancamentoDados.NumeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido não foi informado!")
                    End If
                    If LancamentoDados.CodigoCliente <= 0 Then
                        Throw New Exception("Código do cliente não foi informado!")
                    End If
                    ' The filters excluido=0, baixa=0 and pedido_finalizado=0 limit the update to
                    ' items not yet finalized, so finalized or settled items of the same order
                    ' stay intact.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set excluido=1,datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_exclusao='EXCLUSÃO NO LANÇAMENTO DO PRODUTO',codigo_gerente='" & Abertura.CodigoOperadorAbertura & "',nome_gerente='" & TextoSqlMysql(Abertura.NomeCompletoOperadorAbertura) & "' where excluido=0 and baixa=0 and pedido_finalizado=0 and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                Case ModuloSistema.BALCAO
                    If LancamentoDados.NumeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido não foi informado!")
                    End If
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set excluido=1,datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_exclusao='EXCLUSÃO NO LANÇAMENTO DO PRODUTO',codigo_gerente='" & Abertura.CodigoOperadorAbertura & "',nome_gerente='" & TextoSqlMysql(Abertura.NomeCompletoOperadorAbertura) & "' where excluido=0 and baixa=0 and pedido_finalizado=0 and numero_pedido='" & LancamentoDados.NumeroPedido & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End Select
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Blocks on the async version with GetAwaiter().GetResult(), which raises the task's own
    ''' exception rather than an AggregateException; only its message is then rewrapped.
    ''' </summary>
    Public Function MesaBloqueiaMesaCartao(bloqueiar As Boolean, bloquearOsAgrupados As Boolean, Optional forcarDesbloqueioSemNumeroTerminal As Boolean = False) As Boolean
        Try
            Inicializar()
            Return MesaBloqueiaMesaCartaoAsyncrona(bloqueiar, bloquearOsAgrupados, forcarDesbloqueioSemNumeroTerminal).GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Synchronous wrapper that blocks on DesbloqueiaMesaCartaoAppAsync for the given terminal and
    ''' rewraps any failure's message.
    ''' </summary>
    Public Function DesbloqueiaMesaCartaoApp(numeroTerminal As Integer) As Boolean
        Try
            Inicializar()
            Return DesbloqueiaMesaCartaoAppAsync(numeroTerminal).GetAwaiter().GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
