' Adds to the Vendas partial class a set of operations that read and write the local MySQL
' database through utilitarios.RealizaConecaoMysqlDataTable, most of them filtered by the store id
' in licenca.Cliente(0).DadosFiscais.IdLoja. App messages are fanned out to every registered
' comanda and later marked as read. Franchise orders are pulled from a web API, upserted into
' gw_vendas_integracao and then acknowledged back to the same API. Parking tickets are listed
' locally or handed to GwValetDLL, and an open-cash listing and a stock-sector assignment for
' sales complete the set. Most methods call Inicializar first and rethrow failures as a new
' Exception carrying only the message, while batch loops append per-row errors to _ocorrencia and
' carry on.
Imports GwTef
Imports GwUtil
Imports CytaRio
Imports GwLicenca.Gw
Partial Public Class Vendas




    ''' <summary>
    ''' Writes one gw_android_msg row for every distinct pc registered for the store, so a single
    ''' call notifies all comandas at once. Only the row whose pc equals numeroComanda is stored
    ''' with checado=1.
    ''' </summary>
    Public Sub NotificacaoAppGravar(ByVal codigoOperador As Long, ByVal nomeOperador As String, ByVal numeroComanda As Integer, ByVal mensagem As String)
        Try
            Inicializar()

            Dim dtw As New DataTable

            ' The emptiness check runs after normalization, so a message that RemoveAcentuacao
            ' reduces to an empty string is rejected as well, not just one that was empty on
            ' input.
            mensagem = utilitarios.RemoveAcentuacao(mensagem, False, True, 499, True, True, False, False, False)

            If mensagem = "" Then
                Throw New Exception("Mensagem inválida!")
            End If


            ' GROUP BY pc gives one row per distinct pc, so a comanda that appears several times
            ' in gw_android_aut still receives only one message per call.
            dtw = utilitarios.RealizaConecaoMysqlDataTable("select pc from gw_android_aut where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' group by pc order by pc asc", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtw.Rows.Count > 0 Then

                ' Called once before the loop, so every row inserted in this call is written with
                ' the same lote value, LancamentoDados.NumeroIdPrincipal.
                GeraNumeroProdutoEspecial()

                For i = 0 To dtw.Rows.Count - 1

                    ' The comparison is done on strings. With numeroComanda 12 and pc values "5"
                    ' and "12", the rows get checado 0 and 1 respectively. A pc stored as "012"
                    ' would not match.
                    Dim checado = IIf(dtw.Rows(i)("pc").ToString() = numeroComanda.ToString(), 1, 0)

                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_android_msg (operador_envio,pc,msg,datahora,atendente,lote,checado,idloja) values ('" & codigoOperador & "','" & dtw.Rows(i)("pc") & "','" & EscaparSql(mensagem) & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & EscaparSql(nomeOperador) & "','" & LancamentoDados.NumeroIdPrincipal & "','" & checado & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", TipoConexaoBancoDados.Local, "", "evrafen")

                Next

            Else
                ' With no registered pc, nothing is inserted and the caller gets this message
                ' instead of a silent no-op.
                Throw New Exception("Nenhum comanda registrada para o envio de mensagem!")
            End If


            ' NumeroIdPrincipal is cleared on both the success and the failure path, so a later
            ' operation does not reuse this call's lote number.
            LancamentoDados.NumeroIdPrincipal = 0

        Catch ex As Exception
            LancamentoDados.NumeroIdPrincipal = 0
            ' Only the message is kept. The original exception type and stack are replaced by a
            ' plain Exception.
            Throw New Exception(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Marks a message as read by setting checado=1 and datahorarep to the current server time. The
    ''' row must match operator, attendant, pc, text, send time and store exactly, and must still be
    ''' unread. The text goes through the same RemoveAcentuacao call as NotificacaoAppGravar so that
    ''' it compares equal to the stored msg. If no row matches, the UPDATE changes nothing and no
    ''' error is raised.
    ''' </summary>
    Public Sub NotificacaoAppGravarMensagemLida(ByVal codigoOperador As Long, ByVal nomeOperador As String, ByVal numeroComanda As Integer, ByVal mensagem As String, ByVal data As Date)
        Try
            Inicializar()

            Dim dtw As New DataTable

            mensagem = utilitarios.RemoveAcentuacao(mensagem, False, True, 499, True, True, False, False, False)

            If mensagem = "" Then
                Throw New Exception("Mensagem inválida!")
            End If

            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_android_msg SET checado='" & 1 & "',datahorarep='" & utilitarios.ObterDataHoraPadraoMysql & "' WHERE operador_envio='" & codigoOperador & "' AND atendente='" & EscaparSql(nomeOperador) & "' AND pc='" & numeroComanda & "' AND msg='" & EscaparSql(mensagem) & "' AND datahora='" & utilitarios.FormataDataHoraMysql(data) & "' AND checado=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            LancamentoDados.NumeroIdPrincipal = 0

        Catch ex As Exception
            LancamentoDados.NumeroIdPrincipal = 0
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends one gw_vendas entry per franchise, each carrying only idloja, to getPedidoFranquia. It
    ''' stores the orders that come back through SetPedidoFranquia and then posts them to
    ''' setBaixaPedidoFranquia. When the license has no franchises, no request is made.
    ''' </summary>
    Public Sub GetPedidosFranquias()
        Try
            Inicializar()
            Dim model As New GwUtil.Model.VendasModel

            _ocorrencia = ""

            If licenca.Franquias.Count > 0 Then
                model.gw_vendas = New List(Of GwOffice.Models.gw_vendas)
                For I = 0 To licenca.Franquias.Count - 1
                    ' DirectCast requires each Franquias item to be a gw_cadastro_franquias.
                    ' codigo_franqueado is then converted with CType to the Integer idloja the API
                    ' request expects.
                    model.gw_vendas.Add(New GwOffice.Models.gw_vendas With {
                        .idloja = CType(DirectCast(licenca.Franquias(I), GwUtil.Tabelas.gw_cadastro_franquias).codigo_franqueado, Integer)
                    })
                Next

                Dim jsonData = Newtonsoft.Json.JsonConvert.SerializeObject(model, Newtonsoft.Json.Formatting.Indented)
                Dim rst As New RestSharp.RestRequest(RestSharp.Method.POST)
                rst.AddParameter("application/json", jsonData, RestSharp.ParameterType.RequestBody)


                Dim response As RestSharp.IRestResponse = utilitarios.WebService(GwEnum.Urls.UrlProvedorBase & "/api/integracao/getPedidoFranquia", rst, GwEnum.Enuns.TipoConteudo.JSON, False)
                ' Two failure paths exist: a non-OK HTTP status throws the transport ErrorMessage,
                ' and an OK response whose retorno.status is ContemErro throws the API's own msg.
                If response.StatusCode = Net.HttpStatusCode.OK Then

                    'transformando o json de retorno
                    model = Newtonsoft.Json.JsonConvert.DeserializeObject(Of GwUtil.Model.VendasModel)(response.Content)

                    If model.retorno.status = GwEnum.Enuns.TipoRetornoApi.ContemErro Then
                        Throw New Exception(model.retorno.msg)
                    End If
                Else
                    Throw New Exception(response.ErrorMessage)
                End If

                ' By this point model has been replaced by the deserialized response, so the count
                ' refers to the returned orders, not to the per-franchise request entries.
                If model.gw_vendas.Count > 0 Then

                    ' SetPedidoFranquia catches per-order errors into _ocorrencia instead of
                    ' throwing them. The acknowledgement below is therefore still sent for the
                    ' whole returned list.
                    SetPedidoFranquia(model)

                    ' SetPedidoFranquia only reads the model, so the payload posted here contains
                    ' the same orders that getPedidoFranquia returned.
                    jsonData = Newtonsoft.Json.JsonConvert.SerializeObject(model, Newtonsoft.Json.Formatting.Indented)
                    rst = New RestSharp.RestRequest(RestSharp.Method.POST)
                    rst.AddParameter("application/json", jsonData, RestSharp.ParameterType.RequestBody)


                    response = utilitarios.WebService(GwEnum.Urls.UrlProvedorBase & "/api/integracao/setBaixaPedidoFranquia", rst, GwEnum.Enuns.TipoConteudo.JSON, False)
                    If response.StatusCode = Net.HttpStatusCode.OK Then

                        'transformando o json de retorno
                        model = Newtonsoft.Json.JsonConvert.DeserializeObject(Of GwUtil.Model.VendasModel)(response.Content)

                        If model.retorno.status = GwEnum.Enuns.TipoRetornoApi.ContemErro Then
                            Throw New Exception(model.retorno.msg)
                        End If
                    Else
                        Throw New Exception(response.ErrorMessage)
                    End If

                End If


            End If


        Catch ex As Exception

            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Upserts each order into gw_vendas_integracao, keyed by idloja plus integracao_localizador
    ''' among non-deleted rows. Processing the same order again updates its existing row instead of
    ''' adding another. When several rows match, only the first returned is updated.
    ''' </summary>
    Public Sub SetPedidoFranquia(ByVal pedidos As GwUtil.Model.VendasModel)
        Try
            Inicializar()

            Dim dtw As New DataTable

            _ocorrencia = ""
            If pedidos.gw_vendas.Count > 0 Then
                For I = 0 To pedidos.gw_vendas.Count - 1
                    Try
                        ' The per-order Try means a failing order only adds a line to _ocorrencia,
                        ' and the loop moves on to the next one.
                        dtw = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_integracao where excluido=0 and idloja='" & pedidos.gw_vendas(I).idloja & "' and integracao_localizador='" & EscaparSql(pedidos.gw_vendas(I).integracao_localizador) & "'", TipoConexaoBancoDados.Local, "", "evrafen")

                        If dtw.Rows.Count <= 0 Then
                            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_integracao (idloja,integracao_localizador) values ('" & pedidos.gw_vendas(I).idloja & "','" & EscaparSql(pedidos.gw_vendas(I).integracao_localizador) & "')", TipoConexaoBancoDados.Local, "", "evrafen")

                            ' The row is selected again after the INSERT to obtain its id, which
                            ' the UPDATE below uses as its only filter.
                            dtw = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_integracao where excluido=0 and idloja='" & pedidos.gw_vendas(I).idloja & "' and integracao_localizador='" & EscaparSql(pedidos.gw_vendas(I).integracao_localizador) & "'", TipoConexaoBancoDados.Local, "", "evrafen")

                            ' If the freshly inserted row still cannot be found, this order is
                            ' reported by its localizador and skipped.
                            If dtw.Rows.Count <= 0 Then
                                Throw New Exception("erro na gravação do pedido nº: " & pedidos.gw_vendas(I).integracao_localizador)
                            End If
                        End If

                        ' Fixes modulo to DELIVERY and pedido_finalizado to 1. The localizador is
                        ' copied into numero_pedido, numero_controle_delivery and
                        ' integracao_numero_pedido, and nome_cliente fills both name columns.
                        ' data_base_abertura is the date part of datahora_pedido, so a
                        ' late-evening order is dated on that same calendar day.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_integracao set fantasia='" & EscaparSql(pedidos.gw_vendas(I).fantasia) & "',razao='" & EscaparSql(pedidos.gw_vendas(I).razao) & "',modulo='" & "DELIVERY" & "',pedido_finalizado=1,numero_pedido='" & EscaparSql(pedidos.gw_vendas(I).integracao_localizador) & "',datahora_pedido='" & utilitarios.FormataDataHoraMysql(pedidos.gw_vendas(I).datahora_pedido) & "',data_base_abertura='" & utilitarios.FormataDataMysql(pedidos.gw_vendas(I).datahora_pedido.Date) & "',total='" & utilitarios.FormataMoedaMysql(pedidos.gw_vendas(I).total, 2, True) & "',nome_cliente='" & EscaparSql(pedidos.gw_vendas(I).nome_cliente) & "',nome_completo_cliente='" & EscaparSql(pedidos.gw_vendas(I).nome_cliente) & "',numero_controle_delivery='" & EscaparSql(pedidos.gw_vendas(I).integracao_localizador) & "',integracao_numero_pedido='" & EscaparSql(pedidos.gw_vendas(I).integracao_localizador) & "' where id='" & dtw.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")


                    Catch ex As Exception
                        ' _ocorrencia was cleared at the start of this call, so it ends up holding
                        ' one CRLF-terminated line per failed order of this batch only.
                        _ocorrencia += ex.Message & vbCrLf
                    End Try

                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Marks every non-deleted, not yet closed row that is both painel_pronto and painel_novo as
    ''' baixa, recording the operator. The filter has no idloja condition, so matching rows of every
    ''' store in the table are affected.
    ''' </summary>
    Public Sub PainelLimpaHistorico(ByVal codigoOperadorBaixa As Long, ByVal nomeOperadorBaixa As String)
        Try
            Inicializar()

            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_integracao set baixa=1,codigo_operador='" & codigoOperadorBaixa & "',nome_operador='" & EscaparSql(nomeOperadorBaixa) & "' where excluido=0 and baixa=0 and painel_pronto=1 and painel_novo=1", TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike most methods here, this one does not call Inicializar. It only makes sure licenca
    ''' exists and reloads its data before reading the store id.
    ''' </summary>
    Public Function CarregarTicketEstacionamento(ByVal dtInicial As Date, ByVal dtFinal As Date) As DataTable
        Try


            If IsNothing(licenca) Then
                licenca = New Licenca
            End If

            licenca.ObterDadosLicenca()

            utilitarios.ObterDataHoraServidor(False)

            ' Both limits are checked against the server clock before the final date is extended,
            ' so passing today as the final date is accepted.
            If dtInicial > utilitarios.DataHoraServidor Then Throw New Exception("DATA INICIAL É SUPERIOR QUE A DATA ATUAL")
            If dtFinal > utilitarios.DataHoraServidor Then Throw New Exception("DATA FINAL É SUPERIOR QUE A DATA ATUAL")

            ' Adding one day makes the final date inclusive. A final date at midnight becomes
            ' midnight of the next day, so every ticket of that whole day satisfies datahora <=
            ' dtFinal.
            dtFinal = dtFinal.AddDays(1)

            Dim dta As DataTable
            Dim sql As String
            ' recebido is a derived column: "NAO" when finalizado is 0, "SIM" for any other value.
            sql = "SELECT *,  if(finalizado =0, 'NAO', 'SIM') AS recebido FROM gw_estacionamento " _
                & " WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" _
                & " AND datahora >='" & utilitarios.FormataDataHoraMysql(dtInicial) & "'" _
                & " AND datahora <='" & utilitarios.FormataDataHoraMysql(dtFinal) & "'" _
                & " AND excluido=0 order by numero_pedido"


            dta = utilitarios.RealizaConecaoMysqlDataTable(sql, TipoConexaoBancoDados.Local, "", "evrafen")
            If dta.Rows.Count > 0 Then
                Return dta
            End If

            ' No matching tickets yields Nothing rather than an empty table, so callers must check
            ' for Nothing before reading rows.
            Return Nothing

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads the ticket through GwValetDLL and registers its payment as cash (ESPECIE) for the
    ''' opening operator and this terminal's NumeroCaixa. It returns False only when
    ''' RegistraPagamento reports failure. When no ticket row is found, it returns True without
    ''' registering anything.
    ''' </summary>
    Public Function PagamentoTicket(ByVal idTicket As Integer, ByVal numeroPedido As Integer) As Boolean

        Try
            Dim valet As GwValetDLL.cls_valet
            valet = New GwValetDLL.cls_valet()

            If IsNothing(valet) Then
                valet = New GwValetDLL.cls_valet()
            End If

            valet.valet.Caixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            valet.valet.NomeOperador = Abertura.NomeCompletoOperadorAbertura
            valet.valet.CodigoOperador = Abertura.CodigoOperadorAbertura

            valet.valet.NumeroPedido = numeroPedido
            valet.valet.FormaPagamento = "ESPECIE"

            Dim dt As DataTable
            dt = valet.CarregarTicket(numeroPedido, idTicket, Nothing, 0, "")

            If dt.Rows.Count > 0 Then
                If valet.RegistraPagamento(dt) = False Then
                    Return False
                End If
            End If

            Return True

        Catch ex As Exception
            Throw (ex)
        End Try

    End Function


    ''' <summary>
    ''' Requests the car for a ticket through GwValetDLL and returns SolicitarVeiculo's result.
    ''' Caixa here comes from licenca.NumeroPc, whereas PagamentoTicket uses
    ''' DadosFiscais.NumeroCaixa.
    ''' </summary>
    Public Function SolicitarManobrista(ByVal ticket As String, ByVal numeroPedido As Integer) As Boolean

        Try
            Dim valet As New GwValetDLL.cls_valet()

            valet.valet.CodigoOperador = Abertura.CodigoOperadorAbertura
            valet.valet.NomeOperador = Abertura.NomeCompletoOperadorAbertura
            valet.valet.Caixa = licenca.NumeroPc
            valet.valet.NumeroPedido = numeroPedido

            If valet.SolicitarVeiculo(ticket) Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Builds a fixed five-column table with one row per open gw_abertura_caixa of the store whose
    ''' numero_caixa is at least 9997, ordered by numero_fechamento. Each row carries the sum of
    ''' that caixa's settled, unclosed, non-deleted gw_caixa_detalha values.
    ''' </summary>
    Public Function CarregaListagemPosPdv() As DataTable
        Try

            Dim dt As DataTable
            Dim dtr As New DataTable
            Dim detalha As DataTable
            Dim valores As Decimal
            valores = 0

            dtr.Columns.Add("valor", GetType(Decimal))
            dtr.Columns.Add("numero_caixa", GetType(Long))
            dtr.Columns.Add("nome_operador", GetType(String))
            dtr.Columns.Add("numero_fechamento", GetType(Long))
            dtr.Columns.Add("datahoraabertura", GetType(Date))

            Inicializar()

            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and fechado=0 and numero_caixa>=9997 order by numero_fechamento asc", TipoConexaoBancoDados.Local, "", "evrafen")

            For i = 0 To dt.Rows.Count - 1

                ' Reset for each caixa so a previous caixa's total never carries over when the
                ' current one has no movements.
                valores = 0

                detalha = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as valor from gw_caixa_detalha where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & dt.Rows(i)("numero_caixa") & "' and baixa=1 and fechado=0", TipoConexaoBancoDados.Local, "", "evrafen")

                ' SUM over no matching rows returns a single row holding NULL. The IsDBNull check
                ' leaves valores at 0 in that case, so a caixa without movements is listed with
                ' value 0.
                If detalha.Rows.Count = 1 Then
                    If Not IsDBNull(detalha.Rows(0)("valor")) Then
                        valores = detalha.Rows(0)("valor")
                    End If
                End If

                ' Values are positional and must follow the order of the Columns.Add calls above:
                ' valor, numero_caixa, nome_operador, numero_fechamento, datahoraabertura.
                dtr.Rows.Add(
                    valores,
                    dt.Rows(i)("numero_caixa"),
                    dt.Rows(i)("nome_operador"),
                    dt.Rows(i)("numero_fechamento"),
                    dt.Rows(i)("datahoraabertura")
                    )

            Next
            Return dtr

        Catch ex As Exception

            Throw ex

        End Try


    End Function

    ''' <summary>
    ''' Assigns setor_estoque to the sales of either one pedido or one cash opening, and returns
    ''' True when it finishes. A non-zero numeroPedidoEstoque selects by pedido and must be
    ''' positive. Otherwise numeroFechamentoSetorEstoque is used and must be positive. Items with
    ''' local_impressao NENHUM get the default stock. Every other group gets the SetorEstoque of the
    ''' printer configured for it, when one is defined.
    ''' </summary>
    Public Function EditaSetorEstoqueVenda(ByVal numeroFechamentoSetorEstoque As Long, Optional ByVal numeroPedidoEstoque As Long = 0)
        Try
            Inicializar()

            Dim dt As New DataTable
            Dim cfg As New MireVel.Configuracao.Funcoes
            Dim str As String
            Dim itens() As String

            Dim cod As MireVel.SetorSolicitacaoImpressaoEnum
            Dim filtroImpressao As MireVel.cls_dados_consulta_impressora
            Dim impressoes As MireVel.cls_dados_impressora

            str = ""

            If numeroPedidoEstoque = 0 Then
                If numeroFechamentoSetorEstoque <= 0 Then
                    Throw New Exception("Numero do fechamento inválido!")
                End If
            Else
                If numeroPedidoEstoque <= 0 Then
                    Throw New Exception("Numero do pedido inválido!")
                End If
            End If

            ' License data is loaded only when no client is present yet, which the IdLoja reads
            ' below depend on.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            If numeroPedidoEstoque > 0 Then
                ' Grouping by modulo, sequencia, setor_lancamento, local_impressao and
                ' local_pedido means one printer lookup per distinct combination, not one per sold
                ' item.
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id,numero_terminal_lancamento,sequencia,modulo,setor_lancamento,local_pedido,numero_abertura_caixa,local_impressao from gw_vendas where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedidoEstoque & "' and local_impressao<>'NENHUM' group by modulo,sequencia,setor_lancamento,local_impressao,local_pedido", TipoConexaoBancoDados.Local, "", "evrafen")
                ' Items that print nowhere are set to configuracao.Geral.EstoquePadrao directly,
                ' because they never reach the printer lookup.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set setor_estoque='" & configuracao.Geral.EstoquePadrao & "' where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedidoEstoque & "' and local_impressao='NENHUM'", TipoConexaoBancoDados.Local, "", "evrafen")
            Else
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id,numero_terminal_lancamento,sequencia,modulo,setor_lancamento,local_pedido,numero_abertura_caixa,local_impressao from gw_vendas where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_abertura_caixa='" & numeroFechamentoSetorEstoque & "' and local_impressao<>'NENHUM' group by modulo,sequencia,setor_lancamento,local_impressao,local_pedido", TipoConexaoBancoDados.Local, "", "evrafen")
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set setor_estoque='" & configuracao.Geral.EstoquePadrao & "' where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_abertura_caixa='" & numeroFechamentoSetorEstoque & "' and local_impressao='NENHUM'", TipoConexaoBancoDados.Local, "", "evrafen")
            End If

            For i = 0 To dt.Rows.Count - 1
                Try
                    ' Only the text before the first "(" is used, so a setor_lancamento of
                    ' "TABLET(3)" is matched as "TABLET".
                    itens = Split(dt.Rows(i)("setor_lancamento"), "(")
                    str = itens(0)

                    Select Case str
                        Case "CAIXA"
                            cod = MireVel.SetorSolicitacaoImpressaoEnum.Caixa
                        Case "TABLET"
                            cod = MireVel.SetorSolicitacaoImpressaoEnum.Belnonex
                        Case "MT"
                            cod = MireVel.SetorSolicitacaoImpressaoEnum.EvraFen
                        ' Any unrecognized prefix, including an empty one, is treated as a caixa
                        ' request.
                        Case Else
                            cod = MireVel.SetorSolicitacaoImpressaoEnum.Caixa
                    End Select

                    filtroImpressao = New MireVel.cls_dados_consulta_impressora
                    With filtroImpressao
                        .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        .LocalImpressao = dt.Rows(i)("local_impressao")
                        .LocalTrabalho = dt.Rows(i)("local_pedido")
                        .MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
                        ' A modulo other than the four listed leaves ModuloVenda at the value the
                        ' new filter object was created with.
                        Select Case dt.Rows(i)("modulo")
                            Case "MESA"
                                .ModuloVenda = CytaRio.ModuloVendaEnum.Mesa
                            Case "CARTAO"
                                .ModuloVenda = CytaRio.ModuloVendaEnum.Cartao
                            Case "BALCAO"
                                .ModuloVenda = CytaRio.ModuloVendaEnum.Balcao
                            Case "DELIVERY"
                                .ModuloVenda = CytaRio.ModuloVendaEnum.Delivery
                        End Select
                        .NumeroTerminal = dt.Rows(i)("numero_terminal_lancamento")
                        .OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.VendaProduto
                        .SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.Impressao
                        .SetorSolicitacao = cod
                    End With

                    ' A Nothing result, or an empty SetorEstoque, leaves this group with whatever
                    ' setor_estoque it already had.
                    impressoes = cfg.ObterConfiguracaoImpressorPorSetor(filtroImpressao, False)

                    If Not IsNothing(impressoes) Then

                        If Not String.IsNullOrEmpty(impressoes.SetorEstoque) Then
                            ' The WHERE clause uses the cash opening when
                            ' numeroFechamentoSetorEstoque is positive and the pedido otherwise.
                            ' The group's five columns and the store are then added, so only rows
                            ' of this one group are changed.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set setor_estoque='" & EscaparSql(impressoes.SetorEstoque) & "' where " & IIf(numeroFechamentoSetorEstoque > 0, "numero_abertura_caixa='" & numeroFechamentoSetorEstoque, "numero_pedido='" & numeroPedidoEstoque) & "' and modulo='" & EscaparSql(dt.Rows(i)("modulo").ToString()) & "' and sequencia='" & EscaparSql(dt.Rows(i)("sequencia").ToString()) & "' and setor_lancamento='" & EscaparSql(dt.Rows(i)("setor_lancamento").ToString()) & "' and local_pedido='" & EscaparSql(dt.Rows(i)("local_pedido").ToString()) & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and local_impressao='" & EscaparSql(dt.Rows(i)("local_impressao").ToString()) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                        End If
                    End If
                Catch ex As Exception
                    ' _ocorrencia is not cleared in this method, so these CRLF-prefixed messages
                    ' are appended after anything already there.
                    _ocorrencia += vbCrLf & ex.Message
                End Try
            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Turns Nothing into an empty string, doubles each backslash and then each single quote, so
    ''' "O'k\1" becomes "O''k\\1" before it is placed inside the quoted SQL literals built above.
    ''' </summary>
    Private Shared Function EscaparSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
