' Pushes per-store sales summaries to a remote dashboard service, stores fintech payment data on
' cash-register detail rows, splits service commission across attendants, and produces
' weekday-rotated backups. The dashboard routine works in two phases. First it asks the service to
' delete data for every store id found in gw_vendas_acumulado. Then it resends one payload per
' store and cash closing. Commission writing first zeroes the current split, then writes the new
' one, and restores from the snapshot if anything fails. Status text flows through the shared
' _ocorrencia field, and progress through _barraTotal/_barraAtual.
Imports GwEnum
Imports GwEnum.Enuns
Imports System.IO
Partial Public Class Vendas



    ''' <summary>
    ''' A lojaDash greater than zero limits both queries to that store; zero or negative covers all
    ''' stores. No exception leaves this method: outer failures end it, and their message is left in
    ''' _ocorrencia.
    ''' </summary>
    Public Sub DashBoardEfetuaOperacao(lojaDash As Long)
        Try
            Inicializar()

            Dim dtIdLoja As New DataTable
            Dim dts As New DataSet
            Dim reqClient As RestSharp.RestRequest = New RestSharp.RestRequest(RestSharp.Method.POST)
            Dim jsonBody As String = ""

            Dim dtfinal As New DataTable
            _ocorrencia = "Selecionando ids de loja..."
            If lojaDash > 0 Then
                ' Grouping by idloja alone yields one row per store, so each store id is sent once
                ' in the delete request.
                dtIdLoja = utilitarios.RealizaConecaoMysqlDataTable("select idloja,numero_abertura_caixa from gw_vendas_acumulado where idloja='" & lojaDash & "' group by idloja", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
            Else
                dtIdLoja = utilitarios.RealizaConecaoMysqlDataTable("select idloja,numero_abertura_caixa from gw_vendas_acumulado group by idloja", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
            End If

            ' With no accumulated sales the method returns silently, leaving the "Selecionando"
            ' text in _ocorrencia.
            If dtIdLoja.Rows.Count <= 0 Then Exit Sub

            _ocorrencia = "Excluindo ids loja..."
            Dim rs As RestSharp.IRestResponse
            Dim dashboards As New List(Of Requisicoes.DashBoard)
            ' Each DashBoard carries only idloja, which is all the delete endpoint receives. The
            ' progress counters advance per store.
            For i As Integer = 0 To dtIdLoja.Rows.Count - 1
                _barraTotal = dtIdLoja.Rows.Count
                _barraAtual = i + 1
                Dim dash As New Requisicoes.DashBoard
                dash.idloja = CLng(dtIdLoja.Rows(i)("idloja"))
                dashboards.Add(dash)
            Next

            If dashboards.Count <= 0 Then Throw New Exception("Nenhuma loja encontrada!")

            jsonBody = Newtonsoft.Json.JsonConvert.SerializeObject(dashboards)

            ' The whole list is sent as one JSON array in the request body.
            reqClient.AddParameter("application/json", jsonBody, RestSharp.ParameterType.RequestBody)
            _ocorrencia = "Excluindo ids loja..."
            ' The delete must answer OK before anything is resent. Any other status throws into
            ' the outer catch, and no store is refreshed.
            rs = utilitarios.WebService(GwEnum.Urls.UrlProvedorBase & "/api/DashBoarVendasExcluir", reqClient, 0, False)
            _ocorrencia = "Retorno exclusão: " & rs.Content
            If rs.StatusCode <> Net.HttpStatusCode.OK Then Throw New Exception(rs.Content)

            _ocorrencia = "Selecionando idloja e fechamentos"
            If lojaDash > 0 Then
                ' This query groups by store and closing, so store 3 with closings 10 and 11 gives
                ' two rows and two separate posts.
                dtIdLoja = utilitarios.RealizaConecaoMysqlDataTable("select idloja,numero_abertura_caixa from gw_vendas_acumulado where idloja='" & lojaDash & "' group by idloja,numero_abertura_caixa", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
            Else
                dtIdLoja = utilitarios.RealizaConecaoMysqlDataTable("select idloja,numero_abertura_caixa from gw_vendas_acumulado group by idloja,numero_abertura_caixa", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
            End If

            For i As Integer = 0 To dtIdLoja.Rows.Count - 1
                ' The per-pair Try keeps one failing closing from stopping the rest. Its message
                ' replaces _ocorrencia instead of being appended.
                Try
                    _barraTotal = dtIdLoja.Rows.Count
                    _barraAtual = i + 1

                    _ocorrencia = "Obtendo dados da loja: " & dtIdLoja.Rows(i)("idloja") & " Fech: " & dtIdLoja.Rows(i)("numero_abertura_caixa")
                    ' DoEvents lets the form repaint progress and stay responsive during the long
                    ' loop.
                    System.Windows.Forms.Application.DoEvents()
                    ' A fresh DataSet and request on each pass keep tables and body parameters
                    ' from an earlier pair out of this payload.
                    dts = New DataSet
                    reqClient = New RestSharp.RestRequest(RestSharp.Method.POST)
                    ' VendasProdutos is driven through shared properties, so NumeroFechamento and
                    ' IdLoja must be set before ProdutosVendidos runs. They keep these values
                    ' after the call.
                    Relatorios.VendasProdutos.NumeroFechamento = CInt(dtIdLoja.Rows(i)("numero_abertura_caixa"))
                    Relatorios.VendasProdutos.IdLoja = CStr(dtIdLoja.Rows(i)("idloja"))
                    dtfinal = Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.ENVIO_FECHAMENTO_CAIXA, False, False, True, True, "", 0L, "")
                    ' A pair with no product rows, or a null idloja in the first row, is skipped
                    ' without posting.
                    If dtfinal.Rows.Count > 0 Then
                        If Not IsDBNull(dtfinal.Rows(0)("idloja")) Then
                            _ocorrencia = "Enviando dados da loja: " & dtIdLoja.Rows(i)("idloja") & " Fech: " & dtIdLoja.Rows(i)("numero_abertura_caixa")

                            ' The payload holds two tables in a fixed order: product sales first,
                            ' then the cash-opening data loaded for the same store and closing.
                            dts.Tables.Add(dtfinal)
                            Abertura.IdLoja = CInt(dtIdLoja.Rows(i)("idloja"))
                            Abertura.NumeroFechamento = CInt(dtIdLoja.Rows(i)("numero_abertura_caixa"))
                            dts.Tables.Add(Abertura.CarregaDadosCaixa())
                            jsonBody = Newtonsoft.Json.JsonConvert.SerializeObject(dts, Newtonsoft.Json.Formatting.Indented)
                            reqClient.AddParameter("application/json", jsonBody, RestSharp.ParameterType.RequestBody)
                            rs = utilitarios.WebService(GwEnum.Urls.UrlProvedorBase & "/api/DashBoardAtualiza", reqClient, 0, False)
                            If rs.StatusCode <> Net.HttpStatusCode.OK Then
                                _ocorrencia = "Erro dados da loja: " & dtIdLoja.Rows(i)("idloja") & " Fech: " & dtIdLoja.Rows(i)("numero_abertura_caixa") & " " & rs.Content
                                Throw New Exception(rs.Content)
                            End If
                        End If
                    End If
                Catch ex As Exception
                    _ocorrencia = vbCrLf & ex.Message
                End Try
            Next
        Catch ex As Exception
            _ocorrencia = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Marks the detail row as a fintech payment and stores its QR code, provider name and
    ''' reference. Failures are rethrown as a new Exception that carries only the original message.
    ''' </summary>
    Public Sub GravaFintech(idRegistro As Long, qrCode As String, nomeFintech As String, numeroReferencia As String)
        Try
            Inicializar()
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set fintech=1,fintech_qrcode='" & EscapaTextoSql(qrCode) & "',fintech_nome='" & EscapaTextoSql(nomeFintech) & "',fintech_referencia='" & EscapaTextoSql(numeroReferencia) & "' where id='" & idRegistro & "'", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The same text goes to fintech_autorizacao by default, or to fintech_cancelamento_id when
    ''' eAutorizacaoPagamento is False.
    ''' </summary>
    Public Sub GravaFintech(idRegistro As Long, autorizacao As String, Optional eAutorizacaoPagamento As Boolean = True)
        Try
            Inicializar()
            If eAutorizacaoPagamento Then
                utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set fintech_autorizacao='" & EscapaTextoSql(autorizacao) & "' where id='" & idRegistro & "'", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set fintech_cancelamento_id='" & EscapaTextoSql(autorizacao) & "' where id='" & idRegistro & "'", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Every item uses the order number and isPedidos flag of the first element. For orders, item i
    ''' updates row i of the snapshot, so the list must follow the row order returned by
    ''' ProdutosVendidos. For the other case, each item inserts a new gw_controle_repique row.
    ''' </summary>
    Public Sub GravaDivisaoComissao(listagem As List(Of GwEnum.Requisicoes.DivisaoComissao))
        ' Declared outside the Try so the catch block can restore from the same snapshot.
        Dim dtBack As New DataTable
        Try

            Dim valor As Decimal = 0.0
            Dim valorBd As Decimal = 0.0
            Dim valorPost As Decimal = 0.0


            ' All three checks run before Inicializar, so bad input fails without touching the
            ' connection setup.
            If IsNothing(listagem) Then Throw New Exception("Nenhum registro informado!")
            If listagem.Count <= 0 Then Throw New Exception("Nenhum registro informado!")
            If listagem(0).numero_pedido <= 0L Then Throw New Exception("Numero do pedido não foi informado!")

            Inicializar()

            Relatorios.VendasProdutos.NumeroPedido = listagem(0).numero_pedido
            If listagem(0).isPedidos Then
                ' dtBack is the state before any change. It drives the zeroing step and is also
                ' the source the catch block restores from.
                dtBack = Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DIVISAO_CONTA, opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO, False, False, False, True, "", 0L, "")
            Else
                dtBack = RepiqueCarregaListagem(Enuns.FiltroRepique.numero_pedido, listagem(0).numero_pedido)
            End If

            ' Clearing first means the new split replaces the old one. Order rows get servico 0
            ' and total_com_servico equal to total. Repique rows are flagged excluido=1.
            ZeraComissao(dtBack, True, listagem(0).isPedidos)

            For i As Long = 0 To listagem.Count - 1
                If listagem(i).isPedidos Then
                    valorBd = CDec(dtBack.Rows(i)("total"))
                    valor = listagem(i).valor
                    ' With a row total of 100.00 and an item value of 10.00, servico becomes 10.00
                    ' and total_com_servico 110.00.
                    valorPost = valorBd + valor
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set servico='" & utilitarios.FormataMoedaMysql(valor, 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(valorPost, 2, True) & "',codigo_atendente='" & listagem(i).codigo_atendente & "',nome_atendente='" & EscapaTextoSql(listagem(i).nome_atendente) & "' where id='" & dtBack.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
                Else
                    ' All header columns are copied from the first existing repique row. Only the
                    ' attendant and value come from the item.
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,manual,periodo,fantasia,razao) values ('" & dtBack.Rows(0)("numero_caixa") & "','" & dtBack.Rows(0)("idloja") & "','" & dtBack.Rows(0)("numero_abertura") & "','" & dtBack.Rows(0)("codigo_operador") & "','" & EscapaTextoSql(dtBack.Rows(0)("nome_operador")) & "','" & utilitarios.FormataDataHoraMysql(dtBack.Rows(0)("datahora")) & "','" & utilitarios.FormataDataMysql(dtBack.Rows(0)("data_base")) & "','" & listagem(i).codigo_atendente & "','" & EscapaTextoSql(listagem(i).nome_atendente) & "','" & utilitarios.FormataMoedaMysql(listagem(i).valor, 2, True) & "','" & dtBack.Rows(0)("cheque") & "','" & dtBack.Rows(0)("manual") & "','" & dtBack.Rows(0)("periodo") & "','" & EscapaTextoSql(dtBack.Rows(0)("fantasia")) & "','" & EscapaTextoSql(dtBack.Rows(0)("razao")) & "')", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
                End If
            Next

        Catch ex As Exception
            ' Restoring writes back each order row's original servico, total_com_servico and
            ' attendant. Repique snapshot rows get excluido=0 again.
            If Not IsNothing(listagem) AndAlso listagem.Count > 0 Then ZeraComissao(dtBack, False, listagem(0).isPedidos)
            ' A bare Throw keeps the original exception and stack trace for the caller.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' isPedido picks the table, gw_vendas or gw_controle_repique. isZerar picks clearing (True) or
    ''' restoring from the snapshot (False).
    ''' </summary>
    Private Sub ZeraComissao(dtBack As DataTable, isZerar As Boolean, isPedido As Boolean)
        Try
            For i As Long = 0 To dtBack.Rows.Count - 1
                If isPedido Then
                    If isZerar Then
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set servico=0,total_com_servico='" & utilitarios.FormataMoedaMysql(dtBack.Rows(i)("total"), 2, True) & "' where id='" & dtBack.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
                    Else
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set servico='" & utilitarios.FormataMoedaMysql(dtBack.Rows(i)("servico"), 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(dtBack.Rows(i)("total_com_servico"), 2, True) & "',codigo_atendente='" & dtBack.Rows(i)("codigo_atendente") & "',nome_atendente='" & EscapaTextoSql(dtBack.Rows(i)("nome_atendente")) & "' where id='" & dtBack.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
                    End If
                Else
                    ' IIf gives 1 when clearing and 0 when restoring, which toggles the
                    ' soft-delete flag in place.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_controle_repique set excluido=" & IIf(isZerar, 1, 0) & " where id='" & dtBack.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Null and DBNull become an empty string. Backslashes are doubled because MySQL treats them as
    ''' escapes, then single quotes are doubled, so a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function EscapaTextoSql(valor As Object) As String
        If IsNothing(valor) OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function

#Region "Backup"
    ''' <summary>
    ''' Creates the seven weekday folders under the configured root and leaves existing ones
    ''' untouched. Errors are rethrown with Throw ex, which restarts the stack trace here.
    ''' </summary>
    Public Sub CriaDiretorioPadraoBackup()
        Try
            If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao & "\Segunda") Then
                Directory.CreateDirectory(configuracao.Geral.BackupDiretorioPadrao & "\Segunda")
            End If
            If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao & "\Terca") Then
                Directory.CreateDirectory(configuracao.Geral.BackupDiretorioPadrao & "\Terca")
            End If
            If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao & "\Quarta") Then
                Directory.CreateDirectory(configuracao.Geral.BackupDiretorioPadrao & "\Quarta")
            End If
            If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao & "\Quinta") Then
                Directory.CreateDirectory(configuracao.Geral.BackupDiretorioPadrao & "\Quinta")
            End If
            If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao & "\Sexta") Then
                Directory.CreateDirectory(configuracao.Geral.BackupDiretorioPadrao & "\Sexta")
            End If
            If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao & "\Sabado") Then
                Directory.CreateDirectory(configuracao.Geral.BackupDiretorioPadrao & "\Sabado")
            End If
            If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao & "\Domingo") Then
                Directory.CreateDirectory(configuracao.Geral.BackupDiretorioPadrao & "\Domingo")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when backup is enabled. It copies the database files, and optionally Content
    ''' folders, into today's weekday folder, zips them, and deletes the staging folders. It then
    ''' copies the result to a secondary folder, uploads it by FTP, and moves the schedule to the
    ''' next day. Passing isTest skips the schedule check.
    ''' </summary>
    Public Sub BackupSistema(Optional isTest As Boolean = False)
        Try
            Dim teste As Ionic.Zip.ZipFile
            Dim rodouBackup As Boolean = False
            Inicializar()
            _ocorrencia = ""
            If configuracao.Geral.Backup Then
                Try

                    If Not isTest Then
                        ' BackupUltimo holds the next due time. While now is earlier, the method
                        ' exits without rescheduling or logging.
                        If Date.Compare(DateTime.Now, configuracao.Geral.BackupUltimo) < 0 Then
                            Exit Sub
                        End If
                    End If
                    teste = New Ionic.Zip.ZipFile

                    utilitarios.CriaPastaPadraoSistema()
                    If String.IsNullOrEmpty(configuracao.Geral.BackupDiretorioPadrao) Then Throw New Exception("Diretório padrão do backup não informado!")
                    ' The root must already exist; only the weekday and staging subfolders are
                    ' created here.
                    If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao) Then Throw New Exception("Diretório padrão informado inválido!")
                    CriaDiretorioPadraoBackup()
                    If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\evrafen") Then
                        Directory.CreateDirectory(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\evrafen")
                    End If
                    If Not configuracao.Geral.BackupNaoRealizarContent Then
                        If Not Directory.Exists(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\Content") Then
                            Directory.CreateDirectory(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\Content")
                        End If
                    End If
                    ' Copies only the top-level files of Bd\Data\evrafen, not subfolders,
                    ' overwriting files from the previous run of that weekday.
                    Dim arquivos As String() = Directory.GetFiles(System.Windows.Forms.Application.StartupPath & "\Bd\Data\evrafen")
                    For Each arquivo As String In arquivos
                        System.Windows.Forms.Application.DoEvents()
                        Dim infoArquivo As New IO.FileInfo(arquivo)
                        File.Copy(arquivo, configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\evrafen\" & infoArquivo.Name, True)
                    Next

                    If Not configuracao.Geral.BackupNaoRealizarContent Then
                        ' All four Content sources merge into the same staging Content folder.
                        ' With overwrite on, a same-named file from a later source replaces an
                        ' earlier one.
                        If Directory.Exists(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish\Content\Certificados") Then
                            My.Computer.FileSystem.CopyDirectory(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish\Content\Certificados", configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\Content", True)
                        End If
                        If Directory.Exists(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish\Content\Compras") Then
                            My.Computer.FileSystem.CopyDirectory(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish\Content\Compras", configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\Content", True)
                        End If
                        If Directory.Exists(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish\Content\Emissao") Then
                            My.Computer.FileSystem.CopyDirectory(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish\Content\Emissao", configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\Content", True)
                        End If
                        If Directory.Exists(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish\Content\GwFiscal") Then
                            My.Computer.FileSystem.CopyDirectory(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish\Content\GwFiscal", configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\Content", True)
                        End If
                    End If

                    ' A failure while zipping or cleaning up is swallowed, and rodouBackup stays
                    ' False. The secondary copy then takes the whole weekday folder instead of the
                    ' zip, and the FTP upload is skipped.
                    Try
                        teste.AddDirectory(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\evrafen", "evrafen")
                        If Not configuracao.Geral.BackupNaoRealizarContent Then
                            teste.AddDirectory(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\Content", "Content")
                        End If
                        ' The archive is named after the day and lives inside that day's folder,
                        ' for example Segunda\Segunda.zip. It is replaced when the same weekday
                        ' comes round again.
                        teste.Save(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & ".zip")
                        teste = Nothing
                        If Not configuracao.Geral.BackupNaoRealizarContent Then
                            Directory.Delete(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\Content", True)
                        End If
                        Directory.Delete(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\evrafen", True)
                        rodouBackup = True
                    Catch ex As Exception
                    End Try

                    ' An empty BackupCopia skips this step. A configured but missing folder only
                    ' adds a message.
                    If Not String.IsNullOrEmpty(configuracao.Geral.BackupCopia) Then
                        If Directory.Exists(configuracao.Geral.BackupCopia) Then
                            Try
                                If rodouBackup Then
                                    File.Copy(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & ".zip", configuracao.Geral.BackupCopia & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & ".zip", True)
                                Else
                                    My.Computer.FileSystem.CopyDirectory(configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now), configuracao.Geral.BackupCopia & "\" & utilitarios.ObterDiaSemana(DateTime.Now), True)
                                End If
                            Catch ex As Exception
                                _ocorrencia &= "<br>Erro ao realizar a cópia do backup: " & ex.Message
                            End Try
                        Else
                            _ocorrencia &= "<br> Diretorio de copia nao existe"
                        End If
                    End If

                    Try
                        ' Upload needs both FTP enabled and a zip actually produced. The remote
                        ' file name is the weekday zip name.
                        If configuracao.Geral.BackupFtpAtivo And rodouBackup Then
                            utilitarios.UpLoadArquivoFtp(configuracao.Geral.BackupFtpUrl, configuracao.Geral.BackupFtpUser, configuracao.Geral.BackupFtpPassWord, utilitarios.ObterDiaSemana(DateTime.Now) & ".zip", configuracao.Geral.BackupFtpPorta, configuracao.Geral.BackupDiretorioPadrao & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & "\" & utilitarios.ObterDiaSemana(DateTime.Now) & ".zip")
                        End If
                    Catch ex As Exception
                        _ocorrencia &= "<br>Erro ao enviar para o FTP<br>" & ex.Message
                    End Try
                    ' The schedule advances before the error check below, so a run that ends with
                    ' copy or FTP errors is not retried until the next day.
                    EditaHorarioBackup()

                    ' _ocorrencia collects <br>-separated messages from the copy and FTP steps.
                    ' Any message turns the run into a failure, which the outer catch logs and
                    ' reports.
                    If Not String.IsNullOrEmpty(_ocorrencia) Then Throw New Exception(_ocorrencia)
                    ' On success the log is sent here. On failure the outer catch sends it with
                    ' the error text instead.
                    EnvioLogBackup()
                Catch ex As Exception
                    EditaHorarioBackup()
                    Throw ex
                End Try
            End If
        Catch ex As Exception
            ' The outer catch reschedules, records the error, puts its message in _ocorrencia,
            ' sends the backup log and rethrows. Errors from the inner block pass through here
            ' too.
            EditaHorarioBackup()
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.servidor_geral, False)
            _ocorrencia = ex.Message
            EnvioLogBackup()
            Throw ex
        End Try
    End Sub

    Private Sub EditaHorarioBackup()
        Try
            ' The next run is tomorrow at the same hour and minute: a 22:30 schedule becomes 22:30
            ' of the next day, whatever date was stored. Because the result is built from today's
            ' date, repeated calls on error paths give the same value. The date text is parsed
            ' with the current culture.
            configuracao.Geral.BackupUltimo = CDate(CStr(Date.Now.Date) & " " & configuracao.Geral.BackupUltimo.Hour & ":" & configuracao.Geral.BackupUltimo.Minute).AddDays(1)

            ' Persists the new time in mirevel for the store id of the first licensed client, so
            ' the schedule survives restarts.
            utilitarios.RealizaConecaoMysqlDataTable("update mirevel set backup_ultimo='" & utilitarios.FormataDataHoraMysql(configuracao.Geral.BackupUltimo) & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region


End Class
