' Manages app devices and their data in MySQL for the Vendas class: unread notification messages
' per comanda (gw_android_msg), ranges of table numbers held as restrictions (gw_mesa_restricao),
' device slots per licence type (gw_android_aut, with a deletion log), plus a fintech QR code
' lookup and a datetime edit for one order. Every public method calls Inicializar first, then
' builds SQL text by concatenation, usually filtered by the store id from licenca.Cliente.Item(0),
' and runs it through utilitarios.RealizaConecaoMysqlDataTable. To authenticate, AppAutentica
' checks the licence for the device type and fills cadastro.Operadores. It then asks
' AppValidaComandaAutenticada whether the identifier already has a slot, which also refreshes that
' slot's time. If it has none, AppGravaNumeroPOS gives it the first free slot number. Most catch
' blocks throw a new Exception that carries only the original message, so the inner exception and
' stack trace are dropped.
Imports CytaRio
Imports GwCadastro
Imports GwLicenca.Gw
Imports GwEnum
Imports GwEnum.Enumerador

Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class Vendas

    ''' <summary>
    ''' Prepares text for a single-quoted MySQL literal: each backslash is doubled and each single
    ''' quote becomes two, so O'Brien becomes O''Brien and a\b becomes a\\b. Nothing becomes an
    ''' empty string rather than failing.
    ''' </summary>
    Private Shared Function EscapaTextoSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns the newest unread message for this comanda, then marks the comanda's messages as
    ''' read. When nothing is pending, it returns a msgNotificacao whose fields are all unset.
    ''' </summary>
    Public Function NotificacaoAppGetMesangem(ByVal numeroComanda As Long) As GwEnum.Model.msgNotificacao
        Try
            Call Me.Inicializar()

            Dim Retorno As New GwEnum.Model.msgNotificacao
            Dim msg As String = ""
            Dim dataTable As New DataTable
            ' Zero or negative numbers are rejected before any query runs. The catch below
            ' rethrows with the same message.
            If numeroComanda <= 0 Then Throw New Exception("Nº da comanda inválida!")

            ' Looks only at unchecked messages for this store and comanda, dated from the value
            ' ObterDataAtualPadraoMysql returns onward. GROUP BY lote collapses each batch to one
            ' row, and ORDER BY id DESC with limit 0,1 keeps a single row.
            dataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_android_msg where " &
                                 "idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                 "and pc='" & numeroComanda & "' " &
                                 "and datahora>='" & utilitarios.ObterDataAtualPadraoMysql & "' " &
                                 "and checado=0 " &
                                 "group by lote ORDER BY id DESC limit 0,1")

            ' With no row, nothing is marked and the empty Retorno is returned. A later call can
            ' still pick up messages that arrive afterwards.
            If dataTable.Rows.Count > 0 Then
                With Retorno
                    .msg = dataTable.Rows(0).Item("msg")
                    ' The room is fixed to "notificacoes"; the other fields are copied straight
                    ' from the selected row.
                    .room = "notificacoes"
                    .user_id = dataTable.Rows(0).Item("operador_envio")
                    .user = dataTable.Rows(0).Item("atendente")
                    .comanda = dataTable.Rows(0).Item("pc")
                    .data = dataTable.Rows(0).Item("datahora")
                End With
                msg = dataTable.Rows(0).Item("msg") & vbCrLf & "Data: " & dataTable.Rows(0).Item("datahora") & vbCrLf & "Operador: " & dataTable.Rows(0).Item("operador_envio")
                ' The update is filtered only by store and comanda, not by checado, date or batch.
                ' Every message for this comanda is therefore stamped read with the current time,
                ' including older ones and other batches. That stamp is what
                ' NotificacaoAppListegamLeitura later lists.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_android_msg set " &
                                  "checado=1," &
                                  "datahorarep='" & utilitarios.ObterDataHoraPadraoMysql & "' " &
                                  "where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                  "and pc='" & numeroComanda & "'")
            End If
            Return Retorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the messages of one batch that have already been marked read (checado=1), for this
    ''' store. They are ordered by read time, so the comanda that read the batch first comes first.
    ''' </summary>
    Public Function NotificacaoAppListegamLeitura(ByVal numeroLote As Long) As DataTable
        Try
            Call Me.Inicializar()
            Dim dataTable As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_android_msg where " &
                                 "idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                 "and checado=1 " &
                                 "and lote='" & numeroLote & "' " &
                                 "order by datahorarep asc")
            Return dataTable
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Gives one row per batch for this store, limited to the 100 highest batch numbers. Which
    ''' message stands in for each group is left to MySQL's grouping.
    ''' </summary>
    Public Function NotificacaoAppListegam() As DataTable
        Try
            Call Me.Inicializar()
            Dim dataTable As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_android_msg where " &
                                 "idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                 "group by lote " &
                                 "order by lote desc limit 0,100")
            Return dataTable
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes one restriction range by its id: it sets excluido=1 and records the operator
    ''' and time. RestricaoVerificaMesa and RestricaoListagem then stop seeing the row. The update
    ''' matches on id alone, not on store. It returns True or throws.
    ''' </summary>
    Public Function RestricaoExcluir(ByVal idRegistro As Long, ByVal codigoOperador As Long, ByVal nomeOperador As String) As Boolean
        Try
            Call Me.Inicializar()
            If idRegistro <= 0 Then Throw New Exception("Registro inválido!")
            ' Loads licence data when no client is held yet. The update below does not itself use
            ' the store id.
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            utilitarios.RealizaConecaoMysqlDataTable("update gw_mesa_restricao set " &
                              "excluido=1," &
                              "codigo_operador='" & codigoOperador & "'," &
                              "nome_operador='" & EscapaTextoSql(nomeOperador) & "'," &
                              "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' " &
                              "where id='" & idRegistro & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Records a new restricted range of table numbers, inicio to final inclusive, for this store,
    ''' stamped with the operator and current time. It returns True or throws.
    ''' </summary>
    Public Function RestricaoGrava(ByVal inicio As Long, ByVal final As Long, ByVal codigoOperador As Long, ByVal nomeOperador As String) As Boolean
        Try
            Call Me.Inicializar()

            Dim db As New DataTable
            ' Both bounds must be positive and inicio must not exceed final. For example, inicio
            ' 10 with final 5 is refused.
            If inicio <= 0 Then Throw New Exception("Valor inicial inválido!")
            If final <= 0 Then Throw New Exception("Valor final inválido!")
            If inicio > final Then Throw New Exception("Valor inicial maior que o valor final!")
            If codigoOperador <= 0 Then Throw New Exception("Valor inicial inválido!")


            ' Only the two endpoints are tested against active ranges. With an active range 20–30,
            ' a new range 25–40 is refused because 25 falls inside it, while 10–40 goes through
            ' because neither 10 nor 40 lies within 20–30.
            If RestricaoVerificaMesa(inicio) = True Then Throw New Exception("Sequência já gravada, operação cancelada!")
            If RestricaoVerificaMesa(final) = True Then Throw New Exception("Sequência já gravada, operação cancelada!")
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_mesa_restricao (" &
                             "idloja," &
                             "inicio," &
                             "final," &
                             "codigo_operador," &
                             "nome_operador," &
                             "datahora" &
                             ") " &
                             "values (" &
                             "'" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "'," &
                             "'" & inicio & "'," &
                             "'" & final & "'," &
                             "'" & codigoOperador & "'," &
                             "'" & EscapaTextoSql(nomeOperador) & "'," &
                             "'" & utilitarios.ObterDataHoraPadraoMysql & "'" &
                             ")")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the number lies in any non-deleted range of this store. BETWEEN is
    ''' inclusive, so a range 10–20 matches 10 and 20 but not 21.
    ''' </summary>
    Public Function RestricaoVerificaMesa(ByVal numeroMesa As Long) As Boolean
        Try
            Call Me.Inicializar()
            Dim Retorno As Boolean = False
            Dim db As New DataTable
            If numeroMesa <= 0 Then Throw New Exception("Mesa inválida!")
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()

            db = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_mesa_restricao where " &
                                                          "excluido=0 " &
                                                          "And idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                                          "and '" & numeroMesa & "' BETWEEN inicio and final")
            If db.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the store's active ranges, newest id first.
    ''' </summary>
    Public Function RestricaoListagem() As DataTable
        Try
            Call Me.Inicializar()

            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_mesa_restricao where " &
                                                             "excluido=0 and " &
                                                             "idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' order by id desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Obtem Qr Code De Uma Fintech
    ''' </summary>
    ''' <param name="idRegistro">Id Registro Interno Da Tabela Movimentações gw_caixa_detalha, onde inf. que o pedido foi pago.</param>
    ''' <returns></returns>
    Public Function ObtemQrCodeFintech(ByVal idRegistro As Long) As String
        ' Reads fintech_qrcode for one gw_caixa_detalha row, matched by id only. A missing row and
        ' a NULL column both give an empty string, so callers cannot tell these two cases apart.
        Try
            Call Me.Inicializar()

            Dim dbConsulta As New DataTable

            dbConsulta = utilitarios.RealizaConecaoMysqlDataTable("select fintech_qrcode from gw_caixa_detalha where id='" & idRegistro & "'")
            If dbConsulta.Rows.Count > 0 Then
                If Not IsDBNull(dbConsulta.Rows(0).Item("fintech_qrcode")) Then
                    Return dbConsulta.Rows(0).Item("fintech_qrcode")
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    '''     Edita a Data e Hora de um Fast Offline.
    ''' </summary>
    ''' <param name="numeroPedido"></param>
    ''' <param name="numeroFechamento"></param>
    ''' <param name="dataHora"></param>
    ''' <returns></returns>
    Public Function EditarDataHoraFastOffline(ByVal numeroPedido As Double, ByVal numeroFechamento As Integer, dataHora As Date) As Boolean
        ' Sets a new timestamp on one order in two tables: gw_caixa_detalha.datahora and
        ' gw_vendas.datahora_pedido. numeroFechamento is matched against numero_fechamento in the
        ' first table and numero_abertura_caixa in the second. Each update runs only when its
        ' SELECT finds an active row for this store and dataHora is not Nothing, which for Date
        ' means the default 01/01/0001. It returns True even when neither table changes.
        Try
            Call Me.Inicializar()

            Dim dbConsulta As New DataTable

            dbConsulta = utilitarios.RealizaConecaoMysqlDataTable("SELECT id " &
                                                       "FROM gw_caixa_detalha " &
                                                       "WHERE numero_pedido='" & numeroPedido & "' " &
                                                       "AND idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                                       "AND excluido=0 " &
                                                       "AND  numero_fechamento='" & numeroFechamento & "'")
            'atualiza o caixa detalha
            If dbConsulta.Rows.Count > 0 And Not dataHora = Nothing Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caixa_detalha SET " &
                                                         "datahora='" & utilitarios.FormataDataHoraMysql(dataHora) & "' " &
                                                         "WHERE numero_pedido='" & numeroPedido & "' " &
                                                         "AND idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                                         "AND excluido=0 " &
                                                         "AND numero_fechamento='" & numeroFechamento & "' ")
            End If

            'atualiza o vendas
            dbConsulta = utilitarios.RealizaConecaoMysqlDataTable("SELECT id " &
                                                       "FROM gw_vendas " &
                                                       "WHERE numero_pedido='" & numeroPedido & "' " &
                                                       "AND idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                                       "AND excluido=0 " &
                                                       "AND numero_abertura_caixa='" & numeroFechamento & "'")
            If dbConsulta.Rows.Count > 0 And Not dataHora = Nothing Then
                ' This update is independent of the first one, so one table can change while the
                ' other finds no matching row.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_vendas SET " &
                                                                 "datahora_pedido='" & utilitarios.FormataDataHoraMysql(dataHora) & "' " &
                                                                 "WHERE numero_pedido='" & numeroPedido & "' " &
                                                                 "AND idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                                                 "AND excluido=0 " &
                                                                 "AND numero_abertura_caixa='" & numeroFechamento & "' ")
            End If

            Return True
        Catch ex As Exception
            ' Throw ex rethrows the same exception object, but the stack trace restarts here.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the last-use time and operator name on the slot row whose pc is numeroComanda, for
    ''' this store, across every tipo sharing that number. It returns True or throws.
    ''' </summary>
    Public Function AppUpdateUso(ByVal numeroComanda As Integer, ByVal codigoOperadorApp As Long, ByVal nomeOperadorApp As String) As Boolean
        Try
            Call Me.Inicializar()
            utilitarios.RealizaConecaoMysqlDataTable("update gw_android_aut set " &
                              "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'," &
                              "operador='" & EscapaTextoSql(nomeOperadorApp) & "' " &
                              "where pc='" & numeroComanda & "' " &
                              "and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "'")
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Checks that the licence module for tipo is positive. Any tipo not listed is checked against
    ''' the Tablet module, the same as COMANDA. A blank identifier is refused first.
    ''' </summary>
    Public Function AppAutentica(ByVal macComanda As String, ByVal codigoOperadorApp As Integer, ByVal nomeOperadorApp As String, Optional tipo As String = "COMANDA") As Boolean
        Try
            Call Me.Inicializar()

            If macComanda = "" Then Throw New Exception("Mac Inválido.")
            Select Case tipo
                Case "COMANDA"
                    If licenca.Cliente.Item(0).Modulos.Tablet <= 0 Then Throw New Exception("Você não possui licença de comanda.")
                Case "TOTEM"
                    If licenca.Cliente.Item(0).Modulos.GwTotem <= 0 Then Throw New Exception("Você não possui licença de totem.")
                Case "FAST"
                    If licenca.Cliente.Item(0).Modulos.Gwfast <= 0 Then Throw New Exception("Você não possui licença de fast.")
                Case "TABLETMESA"
                    If licenca.Cliente.Item(0).Modulos.GwTabletMesa <= 0 Then Throw New Exception("Você não possui licença de tablet mesa.")
                Case Else
                    If licenca.Cliente.Item(0).Modulos.Tablet <= 0 Then Throw New Exception("Você não possui licença de comanda.")
            End Select

            ' Sets the operator identity on the shared cadastro.Operadores before any slot is
            ' registered, so later code can read it.
            cadastro.Operadores.IdLoja = licenca.Cliente.Item((0)).DadosFiscais.IdLoja
            cadastro.Operadores.CodigoOperador = codigoOperadorApp
            cadastro.Operadores.Nome = nomeOperadorApp
            cadastro.Operadores.NomeCompleto = nomeOperadorApp

            ' A device already registered for this tipo only has its time refreshed. Otherwise it
            ' needs a free slot. With an unlisted tipo, AppGravaNumeroPOS finds a licence count of
            ' 0 and throws the "sem licença disponível" error.
            If AppValidaComandaAutenticada(macComanda, tipo) = False Then
                AppGravaNumeroPOS(macComanda, codigoOperadorApp, nomeOperadorApp, tipo)
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Gives the device the lowest slot number, from 1 up to the licensed count for tipo, that has
    ''' no gw_android_aut row for this store and tipo. It throws when every slot is taken or tipo is
    ''' empty.
    ''' </summary>
    Public Function AppGravaNumeroPOS(ByVal macComanda As String, ByVal codigoOperador As Long, ByVal nomeOperador As String, ByVal tipo As String) As Boolean
        Try
            Call Me.Inicializar()
            Dim dataTable As New DataTable
            Dim autenticouPos As Boolean = False
            Dim quantidadeLicenca As Double = 0
            If String.IsNullOrEmpty(tipo) Then Throw New Exception("Não foi possível autenticar esta comanda, TIPO comanda não informado!")
            ' Tipos outside these four leave quantidadeLicenca at 0.
            Select Case tipo
                Case "COMANDA"
                    quantidadeLicenca = licenca.Cliente.Item(0).Modulos.Tablet
                Case "TOTEM"
                    quantidadeLicenca = licenca.Cliente.Item(0).Modulos.GwTotem
                Case "FAST"
                    quantidadeLicenca = licenca.Cliente.Item(0).Modulos.Gwfast
                Case "TABLETMESA"
                    quantidadeLicenca = licenca.Cliente.Item(0).Modulos.GwTabletMesa
            End Select

            ' The loop is a linear scan with one query per slot. For example, with 3 licences and
            ' slots 1 and 3 taken, slot 2 is chosen. With 0 licences the loop does not run and the
            ' error below is thrown.
            For numeroPos As Long = 1 To quantidadeLicenca
                dataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT id " &
                                                          "FROM gw_android_aut " &
                                                          "WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                                          "AND pc='" & numeroPos & "' " &
                                                          "AND tipo='" & EscapaTextoSql(tipo) & "'")
                If dataTable.Rows.Count <= 0 Then
                    ' Hands the chosen number to AppInsereRegistro and stops at the first free
                    ' slot, so only one row is created per call.
                    AppInsereRegistro(numeroPos, macComanda, codigoOperador, nomeOperador, tipo)
                    autenticouPos = True
                    Exit For
                End If
            Next
            If autenticouPos = False Then Throw New Exception("Não foi possível autenticar esta comanda, sem licença disponível!")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    '''     Verifica se a comanda já está autenticada e, se estiver, atualiza a Data e Hora De Uso no Servidor Mysql.
    ''' </summary>
    Public Function AppValidaComandaAutenticada(ByVal macComanda As String, ByVal tipo As String) As Boolean
        Try
            Call Me.Inicializar()
            Dim db As New DataTable
            Dim result As Boolean = True

            ' A device is identified by store, identifier and tipo together. The same identifier
            ' can therefore hold separate slots under different tipos.
            db = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_android_aut " &
                                       "WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                       "AND identificacao='" & EscapaTextoSql(macComanda) & "' " &
                                       "AND tipo='" & EscapaTextoSql(tipo) & "' ")
            If db.Rows.Count > 0 Then
                ' Only the first matching row has its datahora refreshed, and True is returned.
                ' With no match it returns False without writing anything.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_android_aut set " &
                              "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' " &
                              "where  id='" & db.Rows(0).Item("id") & "'")
            Else
                Return False
            End If

            Return result
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Matches only on store and identifier, across every tipo; numeroComanda does not take part in
    ''' the query. It returns True when a row exists and throws "Comanda não Autenticada."
    ''' otherwise.
    ''' </summary>
    Public Function AppVerificaComandaAutenticada(ByVal numeroComanda As Integer, ByVal macComanda As String) As Boolean
        Try
            Call Me.Inicializar()
            Dim db As New DataTable

            db = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_android_aut WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' AND identificacao='" & EscapaTextoSql(macComanda) & "' AND identificacao='" & EscapaTextoSql(macComanda) & "'")
            If db.Rows.Count <= 0 Then Throw New Exception("Comanda não Autenticada.")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Removes the slot row matching slot number, store, identifier and tipo. It then always writes
    ''' a log row to gw_android_aut_excluidos with the till number, operator and time, even if the
    ''' delete matched nothing.
    ''' </summary>
    Public Sub ExcluirAppComanda(ByVal numeroComanda As Long, ByVal macApp As String, ByVal codigoOperador As Long, ByVal nomeOperador As String, Optional tipo As String = "COMANDA")
        Try
            Call Me.Inicializar()
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_android_aut where pc='" & numeroComanda & "' and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and identificacao='" & EscapaTextoSql(macApp) & "' AND tipo='" & EscapaTextoSql(tipo) & "'")
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_android_aut_excluidos " &
                             "(idloja," &
                             "numero_caixa," &
                             "numero_comanda," &
                             "mac," &
                             "datahora," &
                             "codigo_operador," &
                             "nome_operador," &
                             "tipo" &
                             ") " &
                             "values (" &
                             "'" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "'," &
                             "'" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "'," &
                             "'" & numeroComanda & "'," &
                             "'" & EscapaTextoSql(macApp) & "'," &
                             "'" & utilitarios.ObterDataHoraPadraoMysql & "'," &
                             "'" & codigoOperador & "'," &
                             "'" & EscapaTextoSql(nomeOperador) & "'," &
                             "'" & EscapaTextoSql(tipo) & "'" &
                             ")")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Lists the store's registered slots for one tipo by slot number. When excluidas is True it
    ''' instead reads the deletion log for that tipo, newest first.
    ''' </summary>
    Public Function AppCarregaListaComandasAutenticadasPdv(Optional excluidas As Boolean = False, Optional tipo As String = "COMANDA") As DataTable
        Try
            Call Me.Inicializar()
            Dim dataTable As DataTable
            If excluidas = False Then
                dataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * " &
                                                              "FROM gw_android_aut " &
                                                              "WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "'" &
                                                              "AND tipo='" & EscapaTextoSql(tipo) & "' " &
                                                              "ORDER BY pc ASC")
            Else
                dataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * " &
                                                              "FROM gw_android_aut_excluidos " &
                                                              "WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' " &
                                                              "AND tipo='" & EscapaTextoSql(tipo) & "' " &
                                                              "ORDER BY datahora desc")
            End If

            Return dataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns every registered slot of the store, across all tipos, as indented JSON. The Tablet
    ''' licence count is repeated in each row as the constant column qtdeLicencas.
    ''' </summary>
    Public Function AppCarregaListaComandasAutenticadas() As String
        Try
            Call Me.Inicializar()
            Dim dataSet As New DataSet
            Dim dataTable As New DataTable
            Dim sql As String = "SELECT id,idloja,numero_caixa,pc,identificacao,datahora,tipo,operador," & licenca.Cliente.Item(0).Modulos.Tablet & " As qtdeLicencas FROM gw_android_aut WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' ORDER BY pc ASC"
            dataTable = utilitarios.RealizaConecaoMysqlDataTable(sql)
            ' The DataSet holds one table named "licenca", so Json.NET writes an object with a
            ' "licenca" array of row objects. With no rows the array is empty.
            dataTable.TableName = "licenca"
            dataSet.Tables.Add(dataTable)
            Return JsonConvert.SerializeObject(dataSet, Formatting.Indented)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the slot rows whose pc equals numeroComanda for this store. Because tipo is not
    ''' filtered, several rows can come back when different device types share that slot number.
    ''' </summary>
    Public Function GetMacComanda(ByVal numeroComanda As Integer) As DataTable
        Try
            Call Me.Inicializar()
            Dim sql As String = "SELECT id,idloja,numero_caixa,pc,identificacao,datahora,tipo,operador FROM gw_android_aut WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and pc='" & numeroComanda & "'"
            Dim dataTable As DataTable = utilitarios.RealizaConecaoMysqlDataTable(sql)

            Return dataTable
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
