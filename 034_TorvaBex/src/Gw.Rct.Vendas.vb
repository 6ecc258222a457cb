' Records and reviews "gerente virtual" events, which are rows in gw_vendas_gerente that log
' status changes of an order, and sets the counter service charge of an order in gw_vendas.
' BalcaoEditaServico recomputes the service on the current order, writes it back and logs an event
' through GerenteVirtualGravar. GerenteVirtualMonitoramento scans closing and expedition events
' from the last day and looks for later events on the same order. For each such case it builds a
' text report and sends it, then sets monitora=1 on the rows it handled so later runs skip them.
' Most public methods call Inicializar first, and the store filter always comes from
' licenca.Cliente(0).
Imports GwCadastro.Gw
Imports GwCadastro.Gw.GwCadastroEnum
Imports MireVel.Configuracao
Imports MireVel.Configuracao.cls_dados_impressora_configuracao
Imports GwEnum.GwEnum
Imports GwEstoque.Gw
Imports GwFiscal.Emissor
Imports GwLicenca.Gw
Imports GwTef.Gw
Imports CytaRio.Funcoes
Imports TorvaBex.Vendas
Imports RestSharp

Partial Public Class Vendas

#Region "Eventos"
#End Region

#Region "Variaveis"

#End Region

    ''' <summary>
    ''' Returns True boxed as Object on success; any failure is rethrown as a new Exception that
    ''' carries only the original message. It reads the current order number from LancamentoDados
    ''' and writes Servico and TotalComServico back into it.
    ''' </summary>
    Public Function BalcaoEditaServico(comServico As Boolean) As Object
        Dim dtVenda As DataTable
        Try
            Inicializar()
            ' The licence must load first because the store id used in the query below comes from
            ' licenca.Cliente(0).DadosFiscais.IdLoja.
            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível obter os dados da licença!")
            dtVenda = New DataTable
            ' Only the main row of the order is selected (principal_id=0), limited to this store.
            dtVenda = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where numero_pedido='" & CStr(LancamentoDados.NumeroPedido) & "' AND idloja='" & CStr(licenca.Cliente(0).DadosFiscais.IdLoja) & "' AND principal_id=0", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            For Each linha As DataRow In dtVenda.Rows
                ' The service is computed as PercentualServicoBalcao of the subtotal, formatted as
                ' Brazilian currency with 2 decimals and parsed back with CDbl. For example, 10
                ' percent of a subtotal of 100 gives 10,00.
                Dim servicoCalculado As String = utilitarios.FormataMoedaBrasil(CDec(utilitarios.CalculaPorcentagem(CDbl(linha("subtotal")), configuracao.Geral.PercentualServicoBalcao)), True, 2)
                ' When comServico is True but HabilitarServicoBalcao is off, Servico is not
                ' assigned here and keeps whatever value LancamentoDados already held.
                If comServico Then
                    If configuracao.Geral.HabilitarServicoBalcao Then LancamentoDados.Servico = CDbl(servicoCalculado)
                Else
                    LancamentoDados.Servico = 0
                End If
                ' Example: subtotal 100, acrescimo 5, desconto 2 and service 10 give a
                ' TotalComServico of 113.
                LancamentoDados.TotalComServico = CDbl(linha("subtotal")) + CDbl(linha("acrescimo")) - CDbl(linha("desconto")) + LancamentoDados.Servico
                ' servico_esperado always stores the computed charge, while servico stores the
                ' charge actually applied (0 when removed), so both figures stay in the row;
                ' sem_servico is 1 only when comServico is False.
                utilitarios.RealizaConecaoMysqlDataTable(CStr("UPDATE gw_vendas SET sem_servico='" & IIf(comServico, 0, 1) & "',servico='" & utilitarios.FormataMoedaMysql(LancamentoDados.Servico, 2, True) & "',servico_esperado='" & utilitarios.FormataMoedaMysql(CDbl(servicoCalculado), 2, True) & "', servico_percentual='" & utilitarios.FormataMoedaMysql(configuracao.Geral.PercentualServicoBalcao, 2, True) & "', total_com_servico='" & utilitarios.FormataMoedaMysql(LancamentoDados.TotalComServico, 2, True) & "' WHERE id='" & linha("id") & "'"), CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                ' Logging errors are swallowed so that a failed event write does not abort an
                ' update that has already been saved. The status logged is FECHAMENTO_SEM_SERVICO
                ' whatever comServico is.
                Try
                    Dim gerente As New cls_gerente_virtual
                    gerente.CodigoOperador = Abertura.CodigoGerente
                    gerente.NomeOperador = Abertura.NomeCompletoGerente
                    gerente.DataBase = Abertura.DataBaseMovimento
                    gerente.Modulo = ModuloSistema.BALCAO
                    gerente.NumeroPedido = CInt(LancamentoDados.NumeroPedido)
                    gerente.Status = StatusGerenteVirtualEnum.FECHAMENTO_SEM_SERVICO
                    GerenteVirtualGravar(gerente, False)
                Catch ex As Exception
                End Try
            Next
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the gerente virtual form modally for the given store. The shared form reference is
    ''' cleared after the dialog closes and also on error, so it never points at a disposed form.
    ''' </summary>
    Public Sub AberturaGerenteVirtual(idLoja As Long, codigoOperador As Integer, nomeOperador As String)
        Try
            mdlFormularios.form_gerente_virtual = New frm_gerente_virtual(idLoja)
            mdlFormularios.form_gerente_virtual.ShowDialog()
            mdlFormularios.form_gerente_virtual = Nothing
        Catch ex As Exception
            mdlFormularios.form_gerente_virtual = Nothing
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Back-fills numero_pedido_origem with the row's own order number wherever it is still 0.
    ''' </summary>
    Private Sub ModulacaoTransferenciaGerenteVirtual()
        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_gerente  set numero_pedido_origem = numero_pedido where numero_pedido_origem =0", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
    End Sub

    ''' <summary>
    ''' Returns every event of the given cash opening number for this store, in insertion order
    ''' (ascending id). The DataTable is named after its source table.
    ''' </summary>
    Public Function GerenteVirtualCarregaPendentes(numeroFechamento As Integer) As DataTable
        Try
            Inicializar()
            Dim dtPendentes As New DataTable
            dtPendentes = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_gerente WHERE numero_abertura_caixa=" & CStr(numeroFechamento) & " AND idloja=" & CStr(licenca.Cliente(0).DadosFiscais.IdLoja) & " ORDER BY id ASC", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            dtPendentes.TableName = "gw_vendas_gerente"
            Return dtPendentes
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sets pendente_gerenciador=0 for each row, reading only the id column. An empty table does
    ''' nothing and still returns True.
    ''' </summary>
    Public Function GerenteVirtualEditaPendentesGerenciador(dtDados As DataTable) As Boolean
        Try
            Inicializar()
            For i As Integer = 0 To dtDados.Rows.Count - 1
                utilitarios.RealizaConecaoMysqlDataTable(CStr("update gw_vendas_gerente set pendente_gerenciador=0 where id='" & dtDados.Rows(i)("id") & "'"), CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            Next
            dtDados.TableName = "gw_vendas_gerente"
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only runs Inicializar and reports success.
    ''' </summary>
    Public Function GerenteVirtualOperacoes() As Boolean
        Try
            Inicializar()
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reports orders that were reopened after being closed or dispatched. Configuration and server
    ''' time must load first because the time window depends on the server clock.
    ''' </summary>
    Public Function GerenteVirtualMonitoramento() As Boolean
        Dim dtFechamentos As DataTable
        Dim dtOcorrencias As DataTable
        Try
            Inicializar()
            dtFechamentos = New DataTable
            dtOcorrencias = New DataTable
            Dim mensagem As String = ""
            Dim cabecalho As String = ""
            If Not configuracao.ObterConfiguracao(0L) Then Throw New Exception("Não foi possível obter os dados da configuração!")
            utilitarios.ObterDataHoraServidor(False)
            ' Only events from the 24 hours before the server's current time are considered.
            Dim dataLimite As DateTime = utilitarios.DataHoraServidor.AddDays(-1)
            ' The three status groups (FECHAMENTO_CONTA, FECHAMENTO_SEM_SERVICO, EXPEDICAO) all
            ' get the same store, monitora=0 and date filter. AND binds tighter than OR in MySQL,
            ' so the unparenthesised first group still works as its own clause.
            dtFechamentos = utilitarios.RealizaConecaoMysqlDataTable("select id,numero_pedido,subtotal,servico,total,modulo,mesa,numero_pedido,datahora,numero_controle,mesa_agrupamento,numero_pedido_agrupamento from gw_vendas_gerente where status='" & StatusGerenteVirtualEnum.FECHAMENTO_CONTA.ToString() & "' and idloja='" & CStr(licenca.Cliente(0).DadosFiscais.IdLoja) & "' and monitora=0 and datahora>='" & utilitarios.FormataDataHoraMysql(dataLimite) & "' Or (status ='" & StatusGerenteVirtualEnum.FECHAMENTO_SEM_SERVICO.ToString() & "' and idloja='" & CStr(licenca.Cliente(0).DadosFiscais.IdLoja) & "' and monitora=0 and datahora>='" & utilitarios.FormataDataHoraMysql(dataLimite) & "') or (status='" & StatusGerenteVirtualEnum.EXPEDICAO.ToString() & "' and idloja='" & CStr(licenca.Cliente(0).DadosFiscais.IdLoja) & "' and monitora=0 and datahora>='" & utilitarios.FormataDataHoraMysql(dataLimite) & "') order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            If dtFechamentos.Rows.Count > 0 Then
                For i As Integer = 0 To dtFechamentos.Rows.Count - 1
                    ' These are the later events on the same order: a higher id than the closing
                    ' row and not yet monitored.
                    dtOcorrencias = utilitarios.RealizaConecaoMysqlDataTable(CStr("select id,status,subtotal,servico,total,datahora from gw_vendas_gerente where numero_pedido='" & dtFechamentos.Rows(i)("numero_pedido") & "' and id>'" & dtFechamentos.Rows(i)("id") & "' and monitora=0 order by id asc"), CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    If dtOcorrencias.Rows.Count > 0 Then
                        cabecalho &= "Gerente Virtual - GW" & vbCrLf
                        cabecalho += dtFechamentos.Rows(i)("datahora") & vbCrLf
                        ' The identifier line depends on the module. MESA and CARTAO show
                        ' mesa_agrupamento, DELIVERY shows numero_controle, and any other module
                        ' gets no such line.
                        Select Case dtFechamentos.Rows(i)("modulo")
                            Case "MESA", "CARTAO"
                                cabecalho += utilitarios.TrataLetraIncioMaiusculo(CStr(dtFechamentos.Rows(i)("modulo"))) & ": " & dtFechamentos.Rows(i)("mesa_agrupamento") & vbCrLf
                            Case "DELIVERY"
                                cabecalho += utilitarios.TrataLetraIncioMaiusculo(CStr(dtFechamentos.Rows(i)("modulo"))) & ": " & dtFechamentos.Rows(i)("numero_controle") & vbCrLf
                        End Select
                        cabecalho += "N.Pedido: " & dtFechamentos.Rows(i)("numero_pedido_agrupamento") & vbCrLf & vbCrLf
                        cabecalho = cabecalho & "Valor Inicial: " & utilitarios.FormataMoedaBrasil(CDec(dtFechamentos.Rows(i)("total")), True, 2) & vbCrLf & vbCrLf
                        cabecalho &= "* REABERTA" & vbCrLf
                        For j As Integer = 0 To dtOcorrencias.Rows.Count - 1
                            ' Every event other than BAIXA is marked as monitored. Only EXCLUSAO,
                            ' DESCONTO and TRANSFERENCIA add a line to the message.
                            If Not GerenteVirtualConverteTextoEnum(CStr(dtOcorrencias.Rows(j)("status"))) = StatusGerenteVirtualEnum.BAIXA Then
                                If GerenteVirtualConverteTextoEnum(CStr(dtOcorrencias.Rows(j)("status"))) = StatusGerenteVirtualEnum.EXCLUSAO Or GerenteVirtualConverteTextoEnum(CStr(dtOcorrencias.Rows(j)("status"))) = StatusGerenteVirtualEnum.DESCONTO Or GerenteVirtualConverteTextoEnum(CStr(dtOcorrencias.Rows(j)("status"))) = StatusGerenteVirtualEnum.TRANSFERENCIA Then
                                    Select Case GerenteVirtualConverteTextoEnum(CStr(dtOcorrencias.Rows(j)("status")))
                                        Case StatusGerenteVirtualEnum.EXCLUSAO
                                            mensagem &= "* EXCLUSAO" & vbCrLf
                                        Case StatusGerenteVirtualEnum.DESCONTO
                                            mensagem &= "* DESCONTO" & vbCrLf
                                        Case StatusGerenteVirtualEnum.TRANSFERENCIA
                                            mensagem &= "* TRANSFERENCIA" & vbCrLf
                                    End Select
                                End If
                                ' The final value is appended only on the last event and only if
                                ' some line was already listed. For example, a closing at 50
                                ' followed by one DESCONTO event with total 45 ends with "Valor
                                ' Final" 45.
                                If j = dtOcorrencias.Rows.Count - 1 And mensagem <> "" Then mensagem = mensagem & vbCrLf & "Valor Final: " & utilitarios.FormataMoedaBrasil(CDec(dtOcorrencias.Rows(j)("total")), True, 2)
                                GerenteVirtualEditaLinhaMonitor(CInt(dtOcorrencias.Rows(j)("id")))
                            Else
                                ' A BAIXA event marks the original closing row as monitored, not
                                ' the BAIXA row itself.
                                If mensagem <> "" Then mensagem = mensagem & vbCrLf & "Valor Baixa: " & utilitarios.FormataMoedaBrasil(CDec(dtOcorrencias.Rows(j)("total")), True, 2) & vbCrLf
                                GerenteVirtualEditaLinhaMonitor(CInt(dtFechamentos.Rows(i)("id")))
                            End If
                        Next
                    Else
                        ' With no later events, the closing row is marked only when
                        ' MesaObterNumeroMesaPeloNumeroPedido returns zero or less. Otherwise the
                        ' row stays at monitora=0 and is checked again on later runs.
                        If Not MesaObterNumeroMesaPeloNumeroPedido(CInt(dtFechamentos.Rows(i)("numero_pedido")), False) > 0 Then GerenteVirtualEditaLinhaMonitor(CInt(dtFechamentos.Rows(i)("id")))
                    End If
                    ' The header alone is never sent. A message goes out only when at least one
                    ' listed event produced text.
                    If mensagem <> "" Then
                        mensagem = cabecalho & mensagem
                        GerenteVirtualEnviaMsg(mensagem)
                    End If
                    ' Both buffers are reset so that each closing row produces its own report.
                    cabecalho = ""
                    mensagem = ""
                Next
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Ids of zero or below are ignored and return False; otherwise the row gets monitora=1 and is
    ''' excluded from later monitoring queries.
    ''' </summary>
    Private Function GerenteVirtualEditaLinhaMonitor(idRegistro As Integer) As Boolean
        Try
            If Not idRegistro > 0 Then Return False
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_gerente set monitora=1 where id='" & CStr(idRegistro) & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Maps the status text stored in gw_vendas_gerente to the enum. Text that matches no case
    ''' leaves retorno at the enum's default zero value.
    ''' </summary>
    Public Function GerenteVirtualConverteTextoEnum(status As String) As StatusGerenteVirtualEnum
        Dim retorno As StatusGerenteVirtualEnum
        Try
            Select Case status
                Case "ABERTURA"
                    retorno = StatusGerenteVirtualEnum.ABERTURA
                Case "LANCAMENTO"
                    retorno = StatusGerenteVirtualEnum.LANCAMENTO
                Case "FECHAMENTO_CONTA"
                    retorno = StatusGerenteVirtualEnum.FECHAMENTO_CONTA
                Case "BAIXA"
                    retorno = StatusGerenteVirtualEnum.BAIXA
                Case "REABERTURA"
                    retorno = StatusGerenteVirtualEnum.REABERTURA
                Case "EXCLUSAO"
                    retorno = StatusGerenteVirtualEnum.EXCLUSAO
                Case "TRANSFERENCIA"
                    retorno = StatusGerenteVirtualEnum.TRANSFERENCIA
                Case "ALTERACAO_QTD"
                    retorno = StatusGerenteVirtualEnum.ALTERACAO_QTD
                Case "CANCELAMENTO_CUPOM"
                    retorno = StatusGerenteVirtualEnum.CANCELAMENTO_CUPOM
                Case "ESPERA_PEDIDO_BALCAO"
                    retorno = StatusGerenteVirtualEnum.ESPERA_PEDIDO_BALCAO
                Case "AGRUPAMENTO"
                    retorno = StatusGerenteVirtualEnum.AGRUPAMENTO
                Case "CANCELAMENTO_NO_LANCAMENTO"
                    retorno = StatusGerenteVirtualEnum.CANCELAMENTO_NO_LANCAMENTO
                Case "DESCONTO"
                    retorno = StatusGerenteVirtualEnum.DESCONTO
                Case "DESCONTO_ZERADO"
                    retorno = StatusGerenteVirtualEnum.DESCONTO_ZERADO
                Case "FECHAMENTO_SEM_SERVICO"
                    retorno = StatusGerenteVirtualEnum.FECHAMENTO_SEM_SERVICO
                Case "DESAGRUPAMENTO"
                    retorno = StatusGerenteVirtualEnum.DESAGRUPAMENTO
                Case "FINALIZA_PEDIDO"
                    retorno = StatusGerenteVirtualEnum.FINALIZA_PEDIDO
                Case "EXPEDICAO"
                    retorno = StatusGerenteVirtualEnum.EXPEDICAO
                Case "EXPEDICAO_CANCELADA"
                    retorno = StatusGerenteVirtualEnum.EXPEDICAO_CANCELADA
            End Select
        Catch ex As Exception
            Throw ex
        End Try
        Return retorno
    End Function
End Class
