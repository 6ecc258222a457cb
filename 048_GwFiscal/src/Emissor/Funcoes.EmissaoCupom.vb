' Reads and writes fiscal-document records in the MySQL table gw_fiscal and the NFC-e series and
' number counter tables, and dispatches the emission of a sale's fiscal coupon. The public
' EmitirCupom overload with plain arguments builds a cls_fiscal_parametro from the active emitter
' in configuracaoDll. It then either emits in-process through the EmitirCupom(parametro) overload
' or hands NFC-e and SAT work to GerenciadorSat. EmitirCupom(parametro) validates the sale module,
' seeds the shared Sat and NFCe objects, emits, and records the result in gw_fiscal. Each public
' method calls Inicializar() before touching licenca or utilitarios, and most failures are
' rethrown as a plain Exception carrying only the message.
Imports GwEnum.Enuns
Imports GwCadastro
Imports GwCadastro.Enuns
Imports MireVel
Imports GwFiscal.Classes
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes
Imports NFe.Classes.Serializacao

Namespace Emissor

    Partial Public Class Funcoes
#Region "declaracao de variaveis"

#End Region

        ''' <summary>
        ''' Prepares a value for use inside a single-quoted MySQL literal by doubling backslashes
        ''' and single quotes, so "O'Brien\x" becomes "O''Brien\\x". A Nothing value becomes an
        ''' empty string, so the query compares against '' instead of failing.
        ''' </summary>
        Private Shared Function EscapaValorSql(valor As String) As String
            If valor Is Nothing Then Return ""
            Return valor.Replace("\", "\\").Replace("'", "''")
        End Function

        ''' <summary>
        ''' Returns the gw_fiscal rows of the licensed store (licenca.Cliente(0)), split by the
        ''' exportado flag and ordered by id. A query runs only when versaoSistema is web. For any
        ''' other version, and for any tiposArquivos value not listed, the result is the freshly
        ''' created DataTable with no columns and no rows.
        ''' </summary>
        Public Overloads Function CarregaListagemArquivosFiscais(tiposArquivos As GwEnum.Enuns.TipoArquivosFiscais, Optional versaoSistema As GwEnum.Enuns.VersaoSistemaEnum = Nothing) As DataTable

            Try

                Inicializar()
                Dim dt As New DataTable
                Select Case tiposArquivos

                    Case GwEnum.Enuns.TipoArquivosFiscais.emitidos
                        If versaoSistema = GwEnum.Enuns.VersaoSistemaEnum.web Then

                            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and exportado=1 order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


                        Else

                        End If


                    Case GwEnum.Enuns.TipoArquivosFiscais.naoEmitidos

                        If versaoSistema = GwEnum.Enuns.VersaoSistemaEnum.web Then


                            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and exportado<>1 order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                        Else


                        End If

                    Case GwEnum.Enuns.TipoArquivosFiscais.todos

                        If versaoSistema = GwEnum.Enuns.VersaoSistemaEnum.web Then

                            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                        Else

                        End If


                End Select

                Return dt
            Catch ex As Exception

                ' The original exception type and stack are not kept: callers only see a new
                ' Exception with the same Message text.
                Throw New Exception(ex.Message)

            End Try

        End Function
        ''' <summary>
        ''' Restarts NFC-e numbering by emptying gw_nfce_serie and gw_nfce_numero and setting each
        ''' table's AUTO_INCREMENT, so the next inserted row takes the requested value as its id.
        ''' Before the change it records the old and new values in the system log under the given
        ''' operator. It returns True on success and otherwise throws.
        ''' </summary>
        Public Function NFCeGravaConfig(serieCupom As String, numeroCupom As Integer, emissorConsulta As TipoEmissorSistema, codigooperador As Integer, nomeOperador As String) As Boolean

            Try

                Inicializar()
                Dim datatable As New DataTable
                Dim serie As String = ""
                Dim numero As String = ""
                Dim operador As New Operacoes

                If serieCupom = "" Then
                    Throw New Exception("Série inválida!")
                End If

                ' The series must parse as a Long, but the original string, not the parsed number,
                ' is what goes into the ALTER TABLE statement below.
                Dim serieValida As Long
                If Not Long.TryParse(serieCupom, serieValida) Then
                    Throw New Exception("Série inválida!")
                End If

                ' Zero is accepted on purpose: it means the series is changed while the number
                ' counter is left as it is (see the numeroCupom > 0 check below).
                If numeroCupom < 0 Then
                    Throw New Exception("Numero do cupom inválido!")
                End If

                licenca.ObterDadosLicenca()

                ' Refuses the change when this store already has a record for the same emitter and
                ' series with numero_cupom greater than or equal to the requested number. So the
                ' new number must be above every number already recorded. Example: with coupons up
                ' to 150 recorded, 120 or 150 is refused and 151 is accepted.
                If VerificaSeExisteSerieNumeroEmitido(serieCupom, numeroCupom, emissorConsulta, OpcaoConsulta.MAIOR_OU_IGUAL) = True Then
                    Throw New Exception("Este numero já foi ultilizado!")
                End If

                ' The current first-row ids of both counter tables are read before they are
                ' deleted, only so that the log line can show the previous values. An empty table
                ' leaves "" in the log.
                datatable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfce_serie where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                If datatable.Rows.Count > 0 Then
                    serie = datatable.Rows(0)("id")
                End If

                datatable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfce_numero where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                If datatable.Rows.Count > 0 Then
                    numero = datatable.Rows(0)("id")
                End If

                ' The delete has no idloja condition, unlike the reads above, so every row of the
                ' table is removed before the counter is reset. Emptying the table first lets the
                ' new AUTO_INCREMENT apply even if it is lower than the ids that were there.
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nfce_serie", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                ' After this, the next row inserted into gw_nfce_serie receives serieCupom as its
                ' id. For example, "2" makes the next id 2.
                utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_nfce_serie AUTO_INCREMENT = " & serieCupom, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                ' The number counter is reset only for a positive number. With 0, gw_nfce_numero
                ' keeps its rows and its AUTO_INCREMENT.
                If numeroCupom > 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nfce_numero", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_nfce_numero AUTO_INCREMENT = " & numeroCupom, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                End If


                operador.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                operador.Operadores.CodigoOperador = codigooperador
                operador.Operadores.NomeCompleto = nomeOperador
                ' Fills utilitarios.DataHoraServidor, which the log text reads on the next line,
                ' so this call must stay ahead of GravaLogSistema.
                utilitarios.ObterDataHoraServidor(False)
                operador.Operadores.GravaLogSistema("Série Anterior: " & serie & " Numero Anterior: " & numero & " Série Alterada: " & serieCupom & " Numero Alterado: " & numeroCupom & " Data: " & utilitarios.DataHoraServidor, OperacoesFormularioEnum.ALTERAR, SetorOperacaoLogEnum.OUTROS, 0, 0)

                Return True

            Catch ex As Exception

                Throw New Exception(ex.Message)

            End Try

        End Function
        ''' <summary>
        ''' Tells whether gw_fiscal holds a record for the licensed store, emitter and series whose
        ''' number compares to numeroCupom as requested by operador (equal, at least, or at most).
        ''' The emitter is matched by its enum name, so TipoEmissorSistema.NFCE is stored and
        ''' searched as 'NFCE'.
        ''' </summary>
        Public Function VerificaSeExisteSerieNumeroEmitido(serieCupom As String, numeroCupom As Integer, emissorConsulta As TipoEmissorSistema, operador As OpcaoConsulta) As Boolean

            Try
                Dim dt As New DataTable
                Dim complemntoConsulta As String

                Inicializar()

                licenca.ObterDadosLicenca()

                ' For an OpcaoConsulta value not listed here, complemntoConsulta stays Nothing,
                ' which concatenates as an empty string. The query then matches any number in that
                ' series.
                Select Case operador

                    Case OpcaoConsulta.IGUAL
                        complemntoConsulta = " and numero_cupom='" & numeroCupom & "'"
                    Case OpcaoConsulta.MAIOR_OU_IGUAL
                        complemntoConsulta = " and numero_cupom>='" & numeroCupom & "'"
                    Case OpcaoConsulta.MENOR_OU_IGUAL
                        complemntoConsulta = " and numero_cupom<='" & numeroCupom & "'"

                End Select


                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_fiscal where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and emissor='" & emissorConsulta.ToString & "' and numero_serie='" & EscapaValorSql(serieCupom) & "'" & complemntoConsulta, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                ' Any matching row is enough. Only id is selected, so no record data is loaded.
                If dt.Rows.Count > 0 Then

                    Return True

                End If
                Return False

            Catch ex As Exception

                Throw New Exception(ex.Message)

            End Try

        End Function
        ''' <summary>
        ''' Opens the NFS-e emitter form as a modal dialog, so this call blocks until the user
        ''' closes it. Errors are rethrown as the same exception object rather than wrapped, so the
        ''' caller keeps the original exception type.
        ''' </summary>
        Public Sub NFSeAbrirEmissor(idLoja As Long, codigoOperador As Integer, nomeOperador As String)

            Try

                Inicializar()

                With New frm_nfse_emissor(idLoja, codigoOperador, nomeOperador)
                    .ShowDialog()
                End With


            Catch ex As Exception

                Throw ex
            End Try

        End Sub


        ''' <summary>
        ''' Searches gw_fiscal for several stores, filtered by setor plus optional emitter and
        ''' status filters. Only dataCaixa, dataFiscal and numeroCupom build conditions. dataCaixa
        ''' runs its own parameterized query and returns early, while the other two append an OR
        ''' chain to the shared SELECT and ORDER BY that run at the end. The chave, idRegistro and
        ''' numeroPedido cases add nothing to filtroMultiLoja.
        ''' </summary>
        Public Overloads Function PesquisaFiscal(setor As FiltroFiscalEnum, idLojaFiltro() As String, dataInicial As Date, dataFinal As Date, emissor As TipoEmissorSistema, status As StatusOperacao, numeroCupom As List(Of Long)) As DataTable


            Try
                Inicializar()
                Dim filtroLoja As String = ""
                Dim filtroEmissor As String = ""
                Dim filtroStatus As String = ""
                Dim filtroMultiLoja As String = ""
                Dim SQL As String = ""
                Dim dt As DataTable = New DataTable()
                Dim sqlFiltroLoj As String = ""
                Dim sqlGrupo As String = ""

                If idLojaFiltro.Length = 0 Then

                    Throw New Exception("Nenhuma loja informada!")
                End If

                If Not emissor = TipoEmissorSistema.TODOS Then

                    filtroEmissor = " and emissor='" & emissor.ToString & "'"
                End If

                If Not status = StatusOperacao.TODOS Then

                    filtroStatus = " and status='" & status.ToString & "'"
                End If

                sqlFiltroLoj = "SELECT * FROM gw_fiscal WHERE "

                Select Case setor

                    Case FiltroFiscalEnum.chave


                    Case FiltroFiscalEnum.dataCaixa

                        ' Each store id is bound as a numbered parameter. For {"3","7"}, the
                        ' filter becomes "idloja=@idloja0 or idloja=@idloja1", with @idloja0=3 and
                        ' @idloja1=7. The whole OR list is wrapped in parentheses, so the date,
                        ' emitter and status conditions apply to every store.
                        Dim parametrosLoja As New List(Of MySql.Data.MySqlClient.MySqlParameter)
                        For i As Integer = 0 To idLojaFiltro.Length - 1
                            If filtroLoja <> "" Then filtroLoja &= " or "
                            filtroLoja &= "idloja=@idloja" & i
                            parametrosLoja.Add(New MySql.Data.MySqlClient.MySqlParameter("@idloja" & i, idLojaFiltro(i)))
                        Next

                        SQL = "SELECT * FROM gw_fiscal WHERE (" + filtroLoja + ") and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "'" + filtroEmissor + filtroStatus
                        ' Returns here through ExecutaConsulta, so the
                        ' RealizaConecaoMysqlDataTable call at the end of the method is skipped
                        ' for this setor. The store ids are not checked for being numeric in this
                        ' branch.
                        Return utilitarios.ExecutaConsulta(SQL & " ORDER BY id ASC", parametrosLoja, "", "evrafen")

                    Case FiltroFiscalEnum.dataFiscal

                        For i As Integer = 0 To idLojaFiltro.Length - 1

                            ' Each id must be numeric and above zero. A numeric string outside the
                            ' Integer range makes CInt throw an overflow exception instead of
                            ' these messages.
                            If Not IsNumeric(idLojaFiltro(i)) Then

                                Throw New Exception("Id da loja inválida!")

                            Else

                                If Not CInt(idLojaFiltro(i)) > 0 Then

                                    Throw New Exception("Numero da loja inferior a 1")
                                End If
                            End If


                            ' The first store's conditions go in bare, and each later store's
                            ' block is wrapped in parentheses and joined with or. Because AND
                            ' binds tighter than OR, each store keeps its own date, emitter and
                            ' status conditions. For stores 3 and 7 the result is " idloja='3' and
                            ' ... or (idloja='7' and ...)".
                            If filtroMultiLoja = "" Then

                                filtroMultiLoja = " idloja='" & idLojaFiltro(i) & "' and data_emissor>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_emissor<='" & utilitarios.FormataDataMysql(dataFinal) & "'" + filtroEmissor + filtroStatus

                            Else

                                filtroMultiLoja &= " or (idloja='" & idLojaFiltro(i) & "' and data_emissor>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_emissor<='" & utilitarios.FormataDataMysql(dataFinal) & "'" + filtroEmissor + filtroStatus + ")"

                            End If


                        Next

                    Case FiltroFiscalEnum.idRegistro


                    Case FiltroFiscalEnum.numeroCupom

                        ' The list of coupon numbers must contain at least one entry.
                        If Not numeroCupom.Count > 0 Then

                            Throw New Exception("Nenhum numero de cupom foi informado!")
                        End If

                        For i As Integer = 0 To idLojaFiltro.Length - 1

                            If Not IsNumeric(idLojaFiltro(i)) Then

                                Throw New Exception("Id da loja inválida!")

                            Else

                                If Not CInt(idLojaFiltro(i)) > 0 Then

                                    Throw New Exception("Numero da loja inferior a 1")
                                End If
                            End If

                            ' Builds one clause for every store and number pair, so 2 stores and 3
                            ' numbers give 6 clauses joined with or.
                            For usql As Integer = 0 To numeroCupom.Count - 1

                                If filtroMultiLoja = "" Then

                                    filtroMultiLoja = " idloja='" & idLojaFiltro(i) & "' and numero_cupom='" & numeroCupom(usql) & "'"

                                Else

                                    filtroMultiLoja &= " or (idloja='" & idLojaFiltro(i) & "' and numero_cupom='" & numeroCupom(usql) & "')"

                                End If

                            Next


                        Next


                    Case FiltroFiscalEnum.numeroPedido


                End Select

                ' sqlGrupo only carries the ordering. The final statement is the fixed SELECT
                ' prefix, then the filter built above, then ORDER BY id ASC.
                sqlGrupo &= " ORDER BY id ASC"

                dt = utilitarios.RealizaConecaoMysqlDataTable(sqlFiltroLoj + filtroMultiLoja + sqlGrupo, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                Return dt

            Catch ex As Exception

                Throw New Exception(ex.Message)

            End Try

        End Function
        ''' <summary>
        ''' Single-value search. The meaning of campoDiverso depends on setor: an access key, a
        ''' coupon number, an order number, a record id, or an emitter name. Omitted dates are
        ''' Nothing, which for Date is the minimum date value. soEmitidos and soCancelados affect
        ''' only the dataFiscalTipo case.
        ''' </summary>
        Public Overloads Function PesquisaFiscal(setor As FiltroFiscalEnum, idLojaFiltro() As String, campoDiverso As String, Optional dataInicial As Date = Nothing, Optional dataFinal As Date = Nothing, Optional soEmitidos As Boolean = False, Optional soCancelados As Boolean = False) As DataTable


            Try

                Inicializar()

                Dim dt As New DataTable
                Dim filtroLoja As String = ""
                Dim filtroMultiLoja As String = ""
                Dim filtroEmitidos As String = ""


                If idLojaFiltro.Length = 0 Then
                    Throw New Exception("Nenhuma loja informada!")

                End If
                ' The second flag overwrites the first, so the third check is what combines them.
                ' Emitidos only gives EMITIDO, cancelados only gives CANCELADO, and both give
                ' either of the two. With neither flag set, no status filter applies.
                If soEmitidos = True Then
                    filtroEmitidos = " AND status='EMITIDO' "
                End If
                If soCancelados = True Then
                    filtroEmitidos = " AND status='CANCELADO' "

                End If
                If soEmitidos = True And soCancelados = True Then
                    filtroEmitidos = " AND (status='EMITIDO' OR status='CANCELADO') "
                End If

                For i As Integer = 0 To idLojaFiltro.Length - 1

                    ' A String is compared with the number 0 here, so the id is converted
                    ' numerically. A non-numeric id throws a conversion exception instead of this
                    ' message.
                    If idLojaFiltro(i) <= 0 Then

                        Throw New Exception("Id da loja não informado!")

                    Else

                        ' filtroLoja opens a parenthesis that it never closes. The closing ")" is
                        ' written at the start of the chave, numeroCupom, numeroPedido and
                        ' arquivosFiscais queries. For {"3","7"} it holds "(idLoja=3 Or idloja=7".
                        If i = 0 Then

                            filtroLoja = "(idLoja=" & idLojaFiltro(i)

                        Else

                            filtroLoja += " Or idloja=" & idLojaFiltro(i)
                        End If
                    End If

                Next


                Select Case setor

                    ' This case requires status EMITIDO inside each store block and ignores
                    ' campoDiverso and the soEmitidos and soCancelados flags.
                    Case FiltroFiscalEnum.dataCaixa

                        For i As Integer = 0 To idLojaFiltro.Length - 1


                            If filtroMultiLoja = "" Then

                                filtroMultiLoja = " idloja='" & idLojaFiltro(i) & "' and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "' and status='EMITIDO'"

                            Else

                                filtroMultiLoja &= " or (idloja='" & idLojaFiltro(i) & "' and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "' and status='EMITIDO')"

                            End If


                        Next

                        dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where" & filtroMultiLoja & " order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


                    ' The key, coupon-number and order-number searches return only EMITIDO records
                    ' of the listed stores.
                    Case FiltroFiscalEnum.chave

                        dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where " + filtroLoja + ") and chave_nfe_nfce='" & EscapaValorSql(campoDiverso) & "' and status='EMITIDO' order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


                    Case FiltroFiscalEnum.numeroCupom

                        dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where " + filtroLoja + ") and numero_cupom='" & EscapaValorSql(campoDiverso) & "' and status='EMITIDO' order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


                    Case FiltroFiscalEnum.numeroPedido

                        dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where " + filtroLoja + ") and numero_pedido='" & EscapaValorSql(campoDiverso) & "' and status='EMITIDO' order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


                    ' Looks up a single record by id, with no store or status condition. The store
                    ' list is still validated by the loop above.
                    Case FiltroFiscalEnum.idRegistro

                        dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where id='" & EscapaValorSql(campoDiverso) & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


                    ' Here campoDiverso is the emitter name. The whole OR chain is wrapped in
                    ' parentheses when the query is run, so filtroEmitidos applies to every store,
                    ' not only the last block.
                    Case FiltroFiscalEnum.dataFiscalTipo

                        For i As Integer = 0 To idLojaFiltro.Length - 1

                            If filtroMultiLoja = "" Then

                                filtroMultiLoja = " idloja='" & idLojaFiltro(i) & "' and data_emissor>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_emissor<='" & utilitarios.FormataDataMysql(dataFinal) & "' and emissor='" & EscapaValorSql(campoDiverso) & "'"

                            Else

                                filtroMultiLoja &= " or (idloja='" & idLojaFiltro(i) & "' and data_emissor>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_emissor<='" & utilitarios.FormataDataMysql(dataFinal) & "' and emissor='" & EscapaValorSql(campoDiverso) & "')"

                            End If


                        Next

                        dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where (" & filtroMultiLoja & ")" & filtroEmitidos & " order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


                    ' Exports the fiscal files of one emitter for the listed stores, including
                    ' cancelled and INUTILIZADO records as well as emitted ones.
                    Case FiltroFiscalEnum.arquivosFiscais


                        dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where " + filtroLoja + ") and data_emissor>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_emissor<='" & utilitarios.FormataDataMysql(dataFinal) & "' AND emissor='" & EscapaValorSql(campoDiverso) & "' AND status IN ('EMITIDO','CANCELADO','INUTILIZADO')  order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                End Select

                ' A setor with no case here, such as dataFiscal, returns the empty DataTable.
                Return dt

            Catch ex As Exception

                Throw New Exception(ex.Message)

            End Try

        End Function

        ''' <summary>
        ''' True when the licensed store has at least one CANCELADO record for this order number.
        ''' The limit fetches at most one row, the one with the highest id.
        ''' </summary>
        Public Function VerificaSeTemCupomFiscalCancelado(numeroPedido As Integer) As Boolean

            Try

                Inicializar()
                Dim dt As New DataTable


                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_fiscal where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and status='CANCELADO' and numero_pedido='" & numeroPedido & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

                If dt.Rows.Count > 0 Then

                    Return True
                End If

                Return False
            Catch ex As Exception

                Throw New Exception(ex.Message)
            End Try
        End Function


        ''' <summary>
        ''' Entry point for emitting a sale's coupon. It builds the parameter object, maps the
        ''' configured active emitter to TipoEmissorSistema, and chooses the route. With
        ''' NaoUsarGerenciadorSat set, emission runs in-process. Otherwise NFC-e and SAT go to the
        ''' fiscal manager, and ECF, NF-e and NFS return True without emitting. If ModuloFiscal
        ''' matches no case, the function ends without a Return and yields False.
        ''' </summary>
        Public Function EmitirCupom(idloja As Long, modulo As ModuloVenda, numeroPedido As Long, mesaCartao As Long, codigoOperador As Long, nomeOperador As String, Optional desconto As Decimal = 0, Optional acrescimo As Decimal = 0) As Boolean

            Try

                Dim _par As New cls_fiscal_parametro
                Inicializar()
                ' The configuration must be loaded before configuracaoDll.Caixa is read below.
                configuracaoDll.ObterConfiguracao()

                With _par
                    .CodigoOperador = codigoOperador
                    .IdLoja = idloja
                    .MesaCartao = mesaCartao
                    .Modulo = modulo
                    ' An active emitter not listed here leaves ModuloFiscal at its default value.
                    Select Case configuracaoDll.Caixa.EmissorAtivo

                        Case MireVel.ModeloEmissor.ECF

                            .ModuloFiscal = TipoEmissorSistema.ECF

                        Case MireVel.ModeloEmissor.NFCE

                            .ModuloFiscal = TipoEmissorSistema.NFCE

                        Case MireVel.ModeloEmissor.NFE

                            .ModuloFiscal = TipoEmissorSistema.NFE

                        Case MireVel.ModeloEmissor.NFS

                            .ModuloFiscal = TipoEmissorSistema.NFS

                        Case MireVel.ModeloEmissor.SAT

                            .ModuloFiscal = TipoEmissorSistema.SAT

                    End Select
                    .NomeOperador = nomeOperador
                    .NumeroPedido = numeroPedido
                End With

                ' Discount and surcharge are stored both on the shared Sat object and on the
                ' parameter object, whichever route is chosen below.
                Sat.DescontoCupom = desconto
                Sat.AcrescimoCupom = acrescimo
                _par.Desconto = desconto
                _par.Acrescimo = acrescimo

                If configuracaoDll.Caixa.NaoUsarGerenciadorSat Then
                    Return EmitirCupom(_par)
                End If

                Select Case _par.ModuloFiscal

                    Case TipoEmissorSistema.NFCE, TipoEmissorSistema.SAT

                        Return EmitirCupomFiscalSatGerenciador(_par)

                    Case TipoEmissorSistema.ECF, TipoEmissorSistema.NFE, TipoEmissorSistema.NFS
                        Return True

                End Select


            Catch ex As Exception
                Throw ex

            End Try

        End Function


        ''' <summary>
        ''' Sends the emission request to GerenciadorSat. It copies the sale data onto the manager
        ''' and picks the request type from the fiscal module: NFCE sends NFE_EMISSAO_CUPOM, and SAT
        ''' sends SAT_CUPOM_FISCAL. Any other module sends nothing and leaves resultado False, so
        ''' this method never returns False: it returns True or throws with the manager's message.
        ''' </summary>
        Private Function EmitirCupomFiscalSatGerenciador(paramentro As cls_fiscal_parametro) As Boolean

            Try

                Dim resultado As Boolean = False

                With Me.GerenciadorSat
                    .NumeroPedido = paramentro.NumeroPedido
                    .CodigoOperador = paramentro.CodigoOperador
                    .NomeOperador = paramentro.NomeOperador
                    .MesaCartao = paramentro.MesaCartao
                    .Desconto = paramentro.Desconto
                    .Acrescimo = paramentro.Acrescimo
                    ' Each listed module is copied one to one. A module outside these five leaves
                    ' ModuloVendaSelecao unassigned.
                    Select Case paramentro.Modulo

                        Case ModuloVenda.BALCAO
                            .ModuloVendaSelecao = ModuloVenda.BALCAO

                        Case ModuloVenda.CARTAO
                            .ModuloVendaSelecao = ModuloVenda.CARTAO

                        Case ModuloVenda.DELIVERY
                            .ModuloVendaSelecao = ModuloVenda.DELIVERY

                        Case ModuloVenda.MESA
                            .ModuloVendaSelecao = ModuloVenda.MESA

                        Case ModuloVenda.ORCAMENTO
                            .ModuloVendaSelecao = ModuloVenda.ORCAMENTO

                    End Select

                End With

                Sat.MesaCartao = paramentro.MesaCartao

                Select Case paramentro.ModuloFiscal

                    Case TipoEmissorSistema.NFCE
                        resultado = Me.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_EMISSAO_CUPOM)

                    Case TipoEmissorSistema.SAT
                        resultado = Me.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_CUPOM_FISCAL)

                End Select

                If Not resultado Then

                    ' The manager's reply text becomes the exception message, which the caller
                    ' shows as the failure reason.
                    Throw New Exception(Me.GerenciadorSat.Resposta.MensangemGerenciador)
                End If

                Return resultado

            Catch ex As Exception

                Throw ex

            End Try

        End Function


        ''' <summary>
        ''' In-process emission. It validates the parameters for the sale module, seeds the shared
        ''' Sat and NFCe objects, and runs the emitter chosen by ModuloFiscal. For NF-e and NFC-e,
        ''' and for SAT, it then records the result through the respective recording call. It
        ''' returns False only for a preview and otherwise returns True or throws.
        ''' </summary>
        Public Function EmitirCupom(parametro As cls_fiscal_parametro) As Boolean

            Try

                Inicializar()
                Dim status As StatusOperacao = StatusOperacao.EMITIDO
                Dim emissor As CytaRio.EmissorFiscalEnum = CytaRio.EmissorFiscalEnum.NFCE
                Dim modulo As CytaRio.ModuloVendaEnum = CytaRio.ModuloVendaEnum.BALCAO
                Dim hambiente As CytaRio.HambienteTrabalhoEnum = CytaRio.HambienteTrabalhoEnum.PRODUCAO
                Dim chaveNota As String = ""
                Dim protocolo As String = ""
                Dim digitovalidacao As String = ""
                Dim motivoNota As String = ""


                ' TipoNota is set before any validation, so it is updated even when a check below
                ' throws.
                TipoNota = parametro.TipoNota

                ' The occurrence text is cleared on each call, so a message from an earlier
                ' emission does not survive. Only the SAT branch sets it again.
                _ocorrencia = ""

                If parametro.IdLoja <= 0 Then

                    Throw New Exception("Id da empresa não foi informado!")
                End If

                ' Balcão, delivery and orçamento sales need a positive order number, while mesa
                ' and cartão sales need a positive table or card number. A module outside these
                ' cases keeps the BALCAO default for modulo and is not checked.
                Select Case parametro.Modulo

                    Case ModuloVenda.BALCAO
                        modulo = CytaRio.ModuloVendaEnum.BALCAO

                        If parametro.NumeroPedido <= 0 Then

                            Throw New Exception("Numero do pedido não foi informado!")
                        End If

                    Case ModuloVenda.CARTAO, ModuloVenda.MESA
                        If parametro.Modulo = ModuloVenda.MESA Then
                            modulo = CytaRio.ModuloVendaEnum.MESA
                        Else
                            modulo = CytaRio.ModuloVendaEnum.CARTAO

                        End If

                        If parametro.MesaCartao <= 0 Then

                            Throw New Exception("Numero da mesa cartão não foi informado!")
                        End If


                    Case ModuloVenda.DELIVERY

                        If parametro.NumeroPedido <= 0 Then

                            Throw New Exception("Numero do pedido não foi informado!")
                        End If

                        modulo = CytaRio.ModuloVendaEnum.DELIVERY

                    Case ModuloVenda.ORCAMENTO

                        modulo = CytaRio.ModuloVendaEnum.ORCAMENTO

                        If parametro.NumeroPedido <= 0 Then

                            Throw New Exception("Numero do pedido não foi informado!")
                        End If

                End Select

                Sat.IdLoja = parametro.IdLoja
                Sat.NumeroPedido = parametro.NumeroPedido
                Sat.MesaCartao = parametro.MesaCartao
                Sat.Modulo = parametro.Modulo
                Sat.Ocorrencia = ""

                NFCe.NumeroPedido = parametro.NumeroPedido
                NFCe.MesaCartao = parametro.MesaCartao
                NFCe.ModuloVendaCupom = parametro.Modulo
                NFCe.TipoDocumento = parametro.ModuloFiscal
                NFCe.Ocorrencia = ""
                ' The response is replaced on every call, so after an NFS, ECF or SAT emission it
                ' does not hold a previous NF-e or NFC-e reply.
                _respostaDfe = New retornoDFe


                Select Case parametro.ModuloFiscal

                    Case TipoEmissorSistema.NFS

                        _respostaDfe = EmissaoNfSeparametros(parametro)


                    Case TipoEmissorSistema.NFCE, TipoEmissorSistema.NFE

                        _respostaDfe = EmissaoDfe(parametro)

                        ' A preview stops after EmissaoDfe and before anything is written to
                        ' gw_fiscal, which is why it returns False.
                        If parametro.IsPreView = True Then

                            Return False

                        End If


                        ' Homologation is configured separately for NF-e and NFC-e, and the
                        ' environment stays PRODUCAO unless the matching flag is set.
                        If parametro.ModuloFiscal = TipoEmissorSistema.NFE Then
                            emissor = CytaRio.EmissorFiscalEnum.NFE
                            If configuracaoDll.Geral.NfeHomologacao = True Then
                                hambiente = CytaRio.HambienteTrabalhoEnum.HOMOLOGACAO
                            End If

                        Else
                            emissor = CytaRio.EmissorFiscalEnum.NFCE
                            If configuracaoDll.Geral.NfceHomologacao = True Then
                                hambiente = CytaRio.HambienteTrabalhoEnum.HOMOLOGACAO
                            End If

                        End If

                        ' Both modes read the same four fields from the response. When
                        ' ItemResposta is Nothing, the key, protocol, check digit and reason are
                        ' recorded as empty strings.
                        If configuracaoDll.Geral.NfeAssincrono Then

                            If Not IsNothing(_respostaDfe.resposta.Envio.ItemResposta) Then

                                chaveNota = _respostaDfe.resposta.Envio.ItemResposta.chDFe
                                protocolo = _respostaDfe.resposta.Envio.ItemResposta.nProt
                                digitovalidacao = _respostaDfe.resposta.Envio.ItemResposta.digVal
                                motivoNota = _respostaDfe.resposta.Envio.ItemResposta.xMotivo
                            End If


                        Else

                            If Not IsNothing(_respostaDfe.resposta.Envio.ItemResposta) Then

                                chaveNota = _respostaDfe.resposta.Envio.ItemResposta.chDFe
                                protocolo = _respostaDfe.resposta.Envio.ItemResposta.nProt
                                digitovalidacao = _respostaDfe.resposta.Envio.ItemResposta.digVal
                                motivoNota = _respostaDfe.resposta.Envio.ItemResposta.xMotivo
                            End If

                        End If

                        ' A note issued in offline contingency is recorded with status OFF_LINE
                        ' instead of EMITIDO.
                        If _respostaDfe.nota.Identificacao.tpEmis = ACBrLib.Core.DFe.TipoEmissao.teOffLine Then

                            status = StatusOperacao.OFF_LINE

                        End If

                        ' The emission date comes from the note itself, while Date.Now.Date passes
                        ' today's local date with the time set to midnight. Series, number and
                        ' total are taken from the note returned by EmissaoDfe.
                        UtilitariosGlobal.FiscalGravaDadosFiscal(parametro.IdLoja, licenca.Cliente(0).DadosFiscais.Fantasia, licenca.Cliente(0).DadosFiscais.RazaoSocial, parametro.NumeroCaixa, parametro.NumeroPedido, 0, parametro.CodigoOperador, parametro.NomeOperador, _respostaDfe.nota.Identificacao.dhEmi, Date.Now.Date, emissor, _respostaDfe.nota.Identificacao.Serie, _respostaDfe.nota.Identificacao.nNF, "", _respostaDfe.nota.Total.vNF, status, chaveNota, _respostaDfe.caminhoServidor, protocolo, digitovalidacao, hambiente, motivoNota, modulo, parametro.MesaCartao, 0, "", "")


                    ' ECF does nothing here, and the method still returns True for it.
                    Case TipoEmissorSistema.ECF

                    Case TipoEmissorSistema.SAT

                        ' If the SAT emission fails, the call stops with Sat's occurrence text,
                        ' and nothing is recorded.
                        If Not Sat.EmissaoCupomFiscal() Then

                            Throw New Exception(Sat.Ocorrencia)
                        End If

                        ' The SAT coupon has already been issued at this point, so a False from
                        ' GravaDadosFiscal does not abort. The failure is only left in _ocorrencia
                        ' for the caller, and the method still returns True. The file link is the
                        ' server download link concatenated with the file name.
                        If GravaDadosFiscal(parametro.IdLoja, parametro.NumeroCaixa, Sat.NumeroPedido, 0, parametro.CodigoOperador, parametro.NomeOperador, Sat.XmlSat.informacao.identificacao.dataHoraEmissao, Date.Now.Date, TipoEmissorSistema.SAT, "", Sat.XmlSat.informacao.identificacao.nCFe, Sat.XmlSat.informacao.identificacao.nserieSAT, Sat.XmlSat.informacao.total.valorCupom, StatusOperacao.EMITIDO, Sat.XmlSat.informacao.Id, Sat.LinkDownloadServidor & Sat.nomeArquivoFiscal, Sat.Modulo, parametro.MesaCartao) = False Then

                            _ocorrencia = Sat.Ocorrencia
                        End If



                End Select

                ' Reached by every non-preview path that did not throw, including ECF.
                Return True


            Catch ex As Exception

                Throw ex
            End Try

        End Function


    End Class
End Namespace
