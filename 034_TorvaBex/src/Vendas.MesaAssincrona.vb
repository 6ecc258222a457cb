' Asynchronous sales operations for the table and card (mesa/cartão) modules: queuing print
' requests, finalizing the current order, and locking or releasing tables. Printing is not done
' here; a row is inserted into gw_impressor and Impressao.AcionaImpressor is then triggered to
' process it. Finalizing marks the pending gw_vendas rows as finished, releases the table locks,
' queues a complete kitchen print and calls GravarKds. Table locks are rows in gw_mesa_bloqueio
' keyed by store and table, and the lock code walks grouped tables by temporarily overwriting the
' shared LancamentoDados.MesaCartao and then restoring it. Each method calls Inicializar first and
' reads the store id from the first licensed client.
Imports GwMunicipioIbge
Imports System.Xml.Serialization
Imports System.Math
Imports System.Threading
Imports GwCrypto
Imports System.Data.SqlClient
Imports GwWebApi.GwRestAPI
Imports GwWebApi
Imports GW_NFSE
Imports Newtonsoft.Json
Imports GwFormControle
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraTab
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors.Controls

Partial Public Class Vendas
    ''' <summary>
    ''' Queues a print job rather than printing: the gw_impressor row carries the sector, module,
    ''' request type and numeroControle (stored as numero_pedido) for the process that
    ''' AcionaImpressor starts. cupom and codigo_operador are fixed at 0 and nome_operador is blank.
    ''' Returns True once the row is written and the trigger called; any error reaches the caller as
    ''' a new Exception with the original message only.
    ''' </summary>
    Public Async Function MesaAcionaImpressorAsyncrona(setorOperacaoImpressao As MireVel.SetorOperacaoImpressaoEnum, moduloVenda As CytaRio.ModuloVendaEnum,
                                                       operacaoSolicitacao As MireVel.OperacaoSolicitadaImpressaoEnum, contaSemServico As Boolean,
                        numeroControle As Integer, setorSolicitacao As MireVel.SetorSolicitacaoImpressaoEnum, numeroTerminal As Integer,
                                                       Optional setorComanda As String = "", Optional posicaoMesa As Decimal = 0) As Threading.Tasks.Task(Of Boolean)
        Try
            Call Inicializar()
            'já foi iniciada a licenca no início do programa de mesa
            If licenca.Cliente.Count <= 0 Then
                ' License data is loaded only when no client is cached yet, and a failed load
                ' stops the method before any SQL runs.
                If Not (Await licenca.ObterDadosLicencaAsync()) Then
                    Throw New Exception("Não foi possível selecionar os dados da licença!")
                End If
            End If
            ' contaSemServico is concatenated unquoted, so the servico column receives True or
            ' False as produced by Boolean.ToString. setorComanda is the only text value with its
            ' single quotes doubled. Enum arguments are stored by name, not by number.
            Await utilitarios.RealizaConecaoMysqlDataTableAsync("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico,numero_pedido,periferico,numero_terminal,setor_comanda,posicao_mesa) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & setorOperacaoImpressao.ToString & "','" & moduloVenda.ToString() & "','0','" & utilitarios.ObterDataHoraPadraoMysql & "','0','','" & operacaoSolicitacao.ToString & "'," & contaSemServico & ",'" & numeroControle & "','" & setorSolicitacao.ToString & "','" & numeroTerminal & "','" & Replace(setorComanda, "'", "''") & "','" & posicaoMesa & "')", TipoConexaoBancoDados.DadosCadastro, "")
            ' The insert is awaited first so the row exists before the print process is triggered.
            Call Impressao.AcionaImpressor(OpcaoArquivoIni.IMPRESSAO)
            Return True
        Catch excecao As Exception
            Throw New Exception(excecao.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes the current order held in LancamentoDados: flags its pending sales as finished,
    ''' releases table locks, optionally queues a complete kitchen print and records the KDS entry.
    ''' Requires a positive NumeroTerminalLancamento.
    ''' </summary>
    Public Async Function MesaFinalizaPedidoAsyncrona(Optional acionarImpressor As Boolean = True) As Threading.Tasks.Task(Of Boolean)
        Try
            Call Inicializar()
            If licenca.Cliente.Count <= 0 Then
                If Not (Await licenca.ObterDadosLicencaAsync()) Then
                    Throw New Exception("Não foi possível selecionar os dados da licença!")
                End If
            End If
            If LancamentoDados.NumeroTerminalLancamento <= 0 Then
                Throw New Exception("Numero terminal de lançamento inválido!")
            End If
            ' Stays at the enum's default value when the module matches none of the cases below.
            Dim moduloLocal As New CytaRio.ModuloVendaEnum
            ' Only the pending sales selected by MesaMontaSqlMesaCartao in VENDAS_PENDENTE mode
            ' are flagged with pedido_finalizado=1.
            Await utilitarios.RealizaConecaoMysqlDataTableAsync("update gw_vendas set pedido_finalizado=1 where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_PENDENTE, False, True, False, "", 0L), TipoConexaoBancoDados.DadosCadastro, "")
            ' Releases the table and its grouped tables, limited to locks created by this
            ' terminal. For DELIVERY, BALCAO and CARTAO this call returns False without touching
            ' gw_mesa_bloqueio, and the result is not checked here.
            Await MesaBloqueiaMesaCartaoAsyncrona(False, True, False)
            ' Maps the running module to the print module; BALCAO and BILHETERIA both print as
            ' COMERCIAL.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO : moduloLocal = ModuloVendaEnum.COMERCIAL
                Case ModuloSistema.BILHETERIA : moduloLocal = ModuloVendaEnum.COMERCIAL
                Case ModuloSistema.CARTAO : moduloLocal = ModuloVendaEnum.CARTAO
                Case ModuloSistema.DELIVERY : moduloLocal = ModuloVendaEnum.DELIVERY
                Case ModuloSistema.MESA : moduloLocal = ModuloVendaEnum.MESA
            End Select
            If acionarImpressor Then
                ' When card orders are grouped by table, the kitchen print is identified by
                ' NumeroSequenciaPedido; in every other case the table/card number is used. Both
                ' branches call the synchronous MesaAcionaImpressor.
                If LancamentoDados.Modulo = ModuloSistema.CARTAO And configuracao.Geral.AgrupaPedidoPelaMesa Then
                    Call MesaAcionaImpressor(MireVel.SetorOperacaoImpressaoEnum.COZINHA, moduloLocal, MireVel.OperacaoSolicitadaImpressaoEnum.I_COMPLETA,
                          False, LancamentoDados.NumeroSequenciaPedido, MireVel.SetorSolicitacaoImpressaoEnum.CAIXA, 0, "", 0D)
                Else
                    Call MesaAcionaImpressor(MireVel.SetorOperacaoImpressaoEnum.COZINHA, moduloLocal, MireVel.OperacaoSolicitadaImpressaoEnum.I_COMPLETA,
                         False, LancamentoDados.MesaCartao, MireVel.SetorSolicitacaoImpressaoEnum.CAIXA, 0, "", 0D)
                End If
            End If
            ' KDS recording is isolated: a failure is logged through GravaErroGeral and the method
            ' still returns True, since the sale update and unlock have already run.
            Try
                Call GravarKds(LancamentoDados.NumeroPedido)
            Catch ex As Exception
                Call utilitarios.GravaErroGeral(ex, ModuloSistema.VENDAS, False)
            End Try
            Return True
        Catch excecao As Exception
            Throw New Exception(excecao.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates (bloqueiar True) or removes lock rows in gw_mesa_bloqueio for the current table and,
    ''' with bloquearOsAgrupados, for each table in its group. Returns True when the work is done or
    ''' skipped by configuration or attendant 9997, and False for DELIVERY, BALCAO and CARTAO. The
    ''' body has no Await, so it runs synchronously on the caller's thread.
    ''' </summary>
    Public Async Function MesaBloqueiaMesaCartaoAsyncrona(bloqueiar As Boolean, bloquearOsAgrupados As Boolean,
                                                          Optional forcarDesbloqueioSemNumeroTerminal As Boolean = False) As Threading.Tasks.Task(Of Boolean)
        Try
            Call Inicializar()
            ' With table-status control disabled nothing is written, yet True is returned so
            ' callers carry on.
            If configuracao.Geral.ControleStatusMesaDesabilitado Then Return True
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.DELIVERY, ModuloSistema.BALCAO, ModuloSistema.CARTAO
                    Return False
            End Select
            ' Unlike the other methods, the license is fetched synchronously on every call, not
            ' only when the client list is empty.
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            If LancamentoDados.MesaCartao <= 0 Then
                Throw New Exception("Mesa\Cartão inválido!")
            End If
            'compras on line do site não bloqueia mesa quando chegam quie estiver no módulo de Mesa
            If LancamentoDados.CodigoAtendente = 9997 Then
                Return True
            End If
            Dim DtGerall As New DataTable
            ' Saved so the shared MesaCartao can be put back after the loops overwrite it.
            Dim local_mesaCartao As Integer = LancamentoDados.MesaCartao
            ' The grouped-table list arrives as comma-separated numbers; for example "12,13,14"
            ' becomes three entries, each later assigned to MesaCartao in turn.
            Dim mesasArray As String() = Split(MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", 0L), ",")
            ' Restricts deletes to locks created by this terminal;
            ' forcarDesbloqueioSemNumeroTerminal drops the filter so locks from any terminal are
            ' removed. Inserts never use this filter.
            Dim sqlLocal As String = " and numero_caixa='" & LancamentoDados.NumeroTerminalLancamento & "'"
            If forcarDesbloqueioSemNumeroTerminal Then sqlLocal = ""
            If bloqueiar Then
                ' With no attendant set, the opening operator's code and name are copied into
                ' LancamentoDados, and they stay there after the method returns.
                If LancamentoDados.CodigoAtendente = 0 Then
                    LancamentoDados.CodigoAtendente = Abertura.CodigoOperadorAbertura
                    LancamentoDados.NomeAtendente = Abertura.NomeCompletoOperadorAbertura
                End If
                If bloquearOsAgrupados Then
                    For i As Integer = 0 To mesasArray.Length - 1
                        LancamentoDados.MesaCartao = mesasArray(i)
                        ' An existing row for this store and table, from any terminal, is left as
                        ' is, so a table is never locked twice and the first lock keeps its owner.
                        DtGerall = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_mesa_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'", TipoConexaoBancoDados.DadosCadastro, "", "evrafen")
                        If DtGerall.Rows.Count <= 0 Then
                            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_mesa_bloqueio (idloja,numero_caixa,codigo_operador,nome_operador,datahora,mesa,numero_pedido,setor_bloqueio) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & LancamentoDados.NumeroTerminalLancamento & "','" & LancamentoDados.CodigoAtendente & "','" & Replace(LancamentoDados.NomeAtendente, "'", "''") & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & LancamentoDados.MesaCartao & "','" & LancamentoDados.NumeroPedido & "','" & LancamentoDados.ObtemNomeSetorLancamentoPedido() & "')", TipoConexaoBancoDados.DadosCadastro, "", "evrafen")
                        End If
                    Next
                Else
                    ' Same check-then-insert as the grouped loop, for the current table only.
                    DtGerall = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_mesa_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'", TipoConexaoBancoDados.DadosCadastro, "", "evrafen")
                    If DtGerall.Rows.Count <= 0 Then
                        utilitarios.RealizaConecaoMysqlDataTable("insert into gw_mesa_bloqueio (idloja,numero_caixa,codigo_operador,nome_operador,datahora,mesa,numero_pedido,setor_bloqueio) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & LancamentoDados.NumeroTerminalLancamento & "','" & LancamentoDados.CodigoAtendente & "','" & Replace(LancamentoDados.NomeAtendente, "'", "''") & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & LancamentoDados.MesaCartao & "','" & LancamentoDados.NumeroPedido & "','" & LancamentoDados.ObtemNomeSetorLancamentoPedido() & "')", TipoConexaoBancoDados.DadosCadastro, "", "evrafen")
                    End If
                End If
                ' Puts back the table that was current before the loop, so callers see the
                ' original MesaCartao.
                LancamentoDados.MesaCartao = local_mesaCartao
            Else '/finaliza pedido
                If bloquearOsAgrupados Then
                    For i As Integer = 0 To mesasArray.Length - 1
                        LancamentoDados.MesaCartao = mesasArray(i)
                        utilitarios.RealizaConecaoMysqlDataTable("delete from gw_mesa_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & sqlLocal, TipoConexaoBancoDados.DadosCadastro, "", "evrafen")
                    Next
                    LancamentoDados.MesaCartao = local_mesaCartao
                Else
                    ' Even without bloquearOsAgrupados, a non-empty grouped list is walked so each
                    ' grouped table is released; the single-table deletes below are only
                    ' fallbacks.
                    If Not IsNothing(mesasArray) Then
                        If mesasArray.Length > 0 Then
                            For i As Integer = 0 To mesasArray.Length - 1
                                LancamentoDados.MesaCartao = mesasArray(i)
                                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_mesa_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & sqlLocal, TipoConexaoBancoDados.DadosCadastro, "", "evrafen")
                            Next
                            LancamentoDados.MesaCartao = local_mesaCartao
                        Else
                            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_mesa_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & sqlLocal, TipoConexaoBancoDados.DadosCadastro, "", "evrafen")
                        End If
                    Else
                        utilitarios.RealizaConecaoMysqlDataTable("delete from gw_mesa_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & sqlLocal, TipoConexaoBancoDados.DadosCadastro, "", "evrafen")
                    End If
                End If
            End If
            Return True
        Catch excecao As Exception
            Throw New Exception(excecao.Message)
        End Try
    End Function

    ''' <summary>
    ''' Releases, in one delete, every table lock recorded for numeroTerminal in the current store,
    ''' whatever the table or group.
    ''' </summary>
    Public Async Function DesbloqueiaMesaCartaoAppAsync(numeroTerminal As Integer) As Threading.Tasks.Task(Of Boolean)
        Try
            Call Inicializar()
            If licenca.Cliente.Count <= 0 Then
                Await licenca.ObterDadosLicencaAsync()
            End If
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_mesa_bloqueio where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & numeroTerminal & "'", TipoConexaoBancoDados.DadosCadastro, "", "evrafen")
        Catch excecao As Exception
            Throw New Exception(excecao.Message)
        End Try
    End Function
End Class
