' Builds tab-separated text files in the Everest layout for one business day and sends them to a
' web service. One file is a financial summary of receipts and the other is a sales export.
' EverestVendas assembles the sales file from a header, then one R02 line per order from
' EverestVendasConta followed by that order's R03 item lines (EverestVendasItem) and R05 payment
' lines (EverestVendasPagamento), then an R99 footer from EverestVendasRodape. Each file is saved
' under Temp in the startup folder, Base64-encoded, wrapped in a JSON object and posted with Basic
' authentication. ErpEditaStatus then records the outcome in gw_integracao. The report objects
' Relatorios.VendasProdutos and Relatorios.Recebimentos, and cadastro.FormasRecebimento, are
' shared, so their filter properties are set immediately before every query.
Imports GwEnum.Enuns
Imports GwEnum.Requisicoes

Imports System.IO
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Converters
Imports RestSharp


Partial Public Class Vendas

#Region "funções internas erp"

    ''' <summary>
    ''' Writes one R01 header, one R02 line per receipt description and an R99 footer for the day.
    ''' When the query returns no rows, no file is written, nothing is sent and the status is left
    ''' untouched. Any failure is stored as the financial status and rethrown to the caller.
    ''' </summary>
    Private Sub EverestFinanceiro(ByVal dataBase As DateTime)

        Try

            Dim conteudoDoc As String = ""
            Dim listaFormasRecebimento As DataTable

            ' Sums the value column of every R02 row, so the total in the R01 header equals the
            ' sum of the lines below it.
            Dim totalDia As Decimal = 0
            ' The R02 lines are gathered apart from the document because the header needs
            ' totalDia, which is only known once the loop has finished.
            Dim conteudoLinhaRecebimetoItem As String = ""

            Dim cnpj As String = licenca.Cliente.Item(0).DadosFiscais.Cnpj
            Dim requisicao As New RestRequest()
            Dim payload As String = ""
            Dim requisicaoObjeto As New Everest
            Dim nomeArquivo As String = "FINANCEIRO-" + dataBase.ToString("yyyyMMdd") + "-" + licenca.Cliente.Item(0).DadosFiscais.Cnpj + ".txt"
            ' The Basic credential is the ERP user and password joined by a colon, taken as ASCII
            ' bytes and Base64-encoded; it is sent in the Authorization header.
            Dim authorization As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(configuracao.Geral.ErpUsuario + ":" + configuracao.Geral.ErpSenha))


            'carrega as financeiro
            nomeArquivo = "FINANCEIRO-" + dataBase.ToString("yyyyMMdd") + "-" + cnpj + ".txt"


            ' Filters must be set before CarregaRecebimentos runs, because this object is shared
            ' with EverestVendasPagamento, which sets its own values.
            Relatorios.Recebimentos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            Relatorios.Recebimentos.DataInicial = dataBase
            Relatorios.Recebimentos.DataFinal = dataBase

            ' Loads the day's receipts grouped by description, giving one row per description with
            ' its summed value and its tipo.
            listaFormasRecebimento = Relatorios.Recebimentos.CarregaRecebimentos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, OpcaoAgrupamentoReccebimentosEnum.DESCRICAO_AGRUPADO, False, True)

            If listaFormasRecebimento.Rows.Count > 0 Then

                For ii As Long = 0 To listaFormasRecebimento.Rows.Count - 1
                    conteudoLinhaRecebimetoItem += "R02" + vbTab

                    conteudoLinhaRecebimetoItem += utilitarios.RemoveAcentuacao(listaFormasRecebimento.Rows(ii).Item("descricao"), False, True, 10, True, True, False, False, False) + vbTab

                    'se n fornecer o codigo da forma de tipo de recebimento deve ser enviado 0
                    conteudoLinhaRecebimetoItem += Replace(utilitarios.FormataMoedaBrasil(listaFormasRecebimento.Rows(ii).Item("valor"), True, 2), ".", "") + vbTab

                    ' Looks up the registered receipt form by description, tipo and store to get
                    ' its ERP integration code. The fourth column is that code, or "0" when the
                    ' lookup fails or the code is empty.
                    cadastro.FormasRecebimento.Descricao = listaFormasRecebimento.Rows(ii).Item("descricao")
                    cadastro.FormasRecebimento.Tipo = listaFormasRecebimento.Rows(ii).Item("tipo")
                    cadastro.FormasRecebimento.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
                    If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(GwCadastro.OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = True Then
                        If Not String.IsNullOrEmpty(cadastro.FormasRecebimento.CodigoIntegracaoErp) Then
                            conteudoLinhaRecebimetoItem += utilitarios.RemoveAcentuacao(cadastro.FormasRecebimento.CodigoIntegracaoErp, False, True, 10, True, True, False, False, False) + vbCrLf
                        Else
                            conteudoLinhaRecebimetoItem += "0" + vbCrLf
                        End If
                    Else
                        conteudoLinhaRecebimetoItem += "0" + vbCrLf
                    End If

                    ' Adds the cell value itself, not the formatted text, so the removal of dots
                    ' applied to the line does not affect the total.
                    totalDia += listaFormasRecebimento.Rows(ii).Item("valor")

                Next

                'preenche o conteúdo do documento com as informações no padrão do Everest
                'registro de cabeçalho
                conteudoDoc += "R01" + vbTab 'registro 1
                ' VB's string conversion of a Date whose time is midnight gives only the date, in
                ' the current culture's short format.
                conteudoDoc += dataBase.Date + vbTab
                ' Every "." is stripped from the formatted amount, so a formatted text of 1.234,56
                ' is written as 1234,56.
                conteudoDoc += Replace(utilitarios.FormataMoedaBrasil(totalDia, True, 2), ".", "") + vbTab
                ' The generation moment, converted with the current culture's date and time
                ' format.
                conteudoDoc += DateTime.Now + vbTab
                conteudoDoc += cnpj + vbCrLf

                'agora concatena com as informações das formas de recebimento
                conteudoDoc += conteudoLinhaRecebimetoItem

                'Rodapé
                conteudoDoc += "R99" + vbTab  'registro 2
                conteudoDoc += cnpj


                ' An older file with the same name is deleted first, because AppendAllText would
                ' otherwise add this content to its end.
                If System.IO.File.Exists(Application.StartupPath + "\Temp\" & nomeArquivo) Then System.IO.File.Delete(Application.StartupPath + "\Temp\" & nomeArquivo)

                ' The Temp folder must already exist. If it does not, the write throws, and the
                ' Catch records the message and rethrows.
                System.IO.File.AppendAllText(Application.StartupPath + "\Temp\" & nomeArquivo, conteudoDoc)

                'codifica o conteúdo do arquivo para envio
                conteudoDoc = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(conteudoDoc))

                ' The request object carries the CNPJ, the movement date and the file date
                ' formatted by FormataDataMysql, the file name and the encoded content.
                ' Encoding.ASCII turns any non-ASCII character into "?".
                With requisicaoObjeto
                    .cnpj = cnpj
                    .dt_movimento = utilitarios.FormataDataMysql(dataBase)
                    .dt_arquivo = utilitarios.FormataDataMysql(DateTime.Now)
                    .nm_arquivo = nomeArquivo
                    .arquivo = conteudoDoc
                End With

                'prepara a requisição
                payload = JsonConvert.SerializeObject(requisicaoObjeto, Formatting.Indented)

                requisicao = New RestRequest(Method.POST)
                requisicao.AddHeader("Authorization", "Basic " + authorization)
                requisicao.AddHeader("Content-Type", "application/json")
                requisicao.AddParameter("application/json", payload, ParameterType.RequestBody)

                ' The URL is the financial base address, then the ERP entity, CNPJ, movement date
                ' and file name, joined by "/".
                Dim restResponse = utilitarios.WebService(GwEnum.Urls.everestFinanceiro + configuracao.Geral.ErpEntidade + "/" + cnpj + "/" + utilitarios.FormataDataMysql(dataBase) + "/" + nomeArquivo, requisicao, 0, False)

                ' Only HTTP 200 counts as success. Any other status throws with the response body
                ' as the message, and the Catch stores that body as the status.
                If restResponse.StatusCode = Net.HttpStatusCode.OK Then
                    ErpEditaStatus(ErpSoftware.EVEREST, "integrado com sucesso", ErpSetor.FINANCEIRO, dataBase)
                Else
                    Throw New Exception(restResponse.Content)
                End If

            End If

        Catch ex As Exception
            ErpEditaStatus(ErpSoftware.EVEREST, ex.Message, ErpSetor.FINANCEIRO, dataBase)
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Builds and posts the sales file for the day, then reads the service's reply to decide
    ''' whether the day counts as integrated. A reply reporting that the file already exists is
    ''' accepted as success.
    ''' </summary>
    Private Sub EverestVendas(ByVal dataBase As DateTime)

        Try

            Dim conteudoDoc As String = ""
            Dim conteudoVenda As String = ""

            Dim cnpj As String = licenca.Cliente.Item(0).DadosFiscais.Cnpj
            Dim requisicao As New RestRequest()
            Dim payload As String = ""
            Dim requisicaoObjeto As New Everest
            Dim nomeArquivo As String = "EXPORTACAO_EVRAFEN_" + licenca.Cliente.Item(0).DadosFiscais.Cnpj + "_" + dataBase.ToString("yyyyMMdd") + ".txt"
            ' Gives, for example, EXPORTACAO_EVRAFEN_ followed by the CNPJ, an underscore and the
            ' date as yyyyMMdd, with .txt at the end.
            nomeArquivo = "EXPORTACAO_EVRAFEN_" + cnpj + "_" + dataBase.ToString("yyyyMMdd") + ".txt"
            Dim authorization As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(configuracao.Geral.ErpUsuario & ":" & configuracao.Geral.ErpSenha))

            'carrega as vendas
            conteudoDoc = EverestVendasCabecalho(dataBase)

            'monta as linhas das vendas
            conteudoVenda = EverestVendasConta(dataBase)

            ' EverestVendasConta returns an empty string when the day has no orders. The day is
            ' then marked as integrated without writing a file or sending a request.
            If String.IsNullOrEmpty(conteudoVenda) Then
                ErpEditaStatus(ErpSoftware.EVEREST, "integrado com sucesso", ErpSetor.VENDAS, dataBase)
                Exit Sub
            End If

            ' The order lines follow the header, and the footer is computed from the combined text
            ' so its line count includes the header.
            conteudoDoc += conteudoVenda


            'carrega o conteúdo
            conteudoDoc += EverestVendasRodape(conteudoDoc)

            'preenche o conteúdo do documento com as informações no padrão do Everest
            If System.IO.File.Exists(Application.StartupPath & "\Temp\" & nomeArquivo) Then
                ' Deleted first so that AppendAllText writes a fresh file rather than extending an
                ' earlier export for the same day.
                System.IO.File.Delete(Application.StartupPath & "\Temp\" & nomeArquivo)
            End If

            System.IO.File.AppendAllText(Application.StartupPath & "\Temp\" & nomeArquivo, conteudoDoc)

            'codifica o conteúdo do arquivo para envio
            conteudoDoc = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(conteudoDoc))

            With requisicaoObjeto
                .cnpj = cnpj
                .dt_movimento = utilitarios.FormataDataMysql(dataBase)
                .dt_arquivo = utilitarios.FormataDataMysql(DateTime.Now)
                .nm_arquivo = nomeArquivo
                .arquivo = conteudoDoc
            End With

            'prepara a requisição
            payload = JsonConvert.SerializeObject(requisicaoObjeto, Formatting.Indented)

            requisicao = New RestRequest(Method.POST)
            requisicao.AddHeader("Authorization", "Basic " + authorization)
            requisicao.AddHeader("Content-Type", "application/json")
            requisicao.AddParameter("application/json", payload, ParameterType.RequestBody)

            'registrando as vendas de hoje
            Dim restResponse = utilitarios.WebService(GwEnum.Urls.everestVendas + configuracao.Geral.ErpEntidade + "/" + cnpj + "/" + utilitarios.FormataDataMysql(dataBase) + "/" + nomeArquivo, requisicao, 0, False)

            ' The comparison groups from the left as (StatusCode = OK) = False, so this branch
            ' runs for every status other than 200.
            If restResponse.StatusCode = Net.HttpStatusCode.OK = False Then
                requisicaoObjeto = New Everest
                requisicaoObjeto.erro = New List(Of EverestErro)
                ' The response body becomes the exception message; the Catch then stores it in the
                ' sales status and rethrows.
                _ocorrencia = restResponse.Content
                Throw New Exception("Vendas: " + vbCrLf + _ocorrencia)
            Else
                'avalia o retorno, para confirmar se foi gravado corretamente
                requisicaoObjeto = JsonConvert.DeserializeObject(Of Everest)(restResponse.Content)
            End If


            ' A missing erro list, and an empty one in the inner Else, both count as success.
            If Not IsNothing(requisicaoObjeto.erro) Then

                For Each erroItem In requisicaoObjeto.erro
                    ' All error messages are appended to _ocorrencia, one per line; the code-500
                    ' branch below searches this text.
                    _ocorrencia += erroItem.ds_mensagem + vbCrLf
                Next

                If requisicaoObjeto.erro.Count > 0 Then
                    ' For a first error code other than 500, a normalized message equal to the
                    ' fixed "already exists" text counts as success. Any other message is stored
                    ' together with its code as the status, and no exception is raised.
                    If requisicaoObjeto.erro(0).cd_erro <> 500 Then

                        If utilitarios.RemoveAcentuacao(requisicaoObjeto.erro(0).ds_mensagem, False, True, 0, True, True, False, False, False) = "VENDAS HTMLBODYB500 ARQUIVOCONTEUDO JA EXISTEBBODYHTML" Then

                            'altera o status para exportado
                            ErpEditaStatus(ErpSoftware.EVEREST, "integrado com sucesso", ErpSetor.VENDAS, dataBase)

                        Else

                            ErpEditaStatus(ErpSoftware.EVEREST, requisicaoObjeto.erro(0).ds_mensagem & " código: " & requisicaoObjeto.erro(0).cd_erro, ErpSetor.VENDAS, dataBase)

                        End If

                    Else

                        ' For code 500, success only when some message mentions "Arquivo/Conteudo
                        ' ja existe", meaning the file was already received; otherwise the
                        ' collected messages are thrown.
                        If _ocorrencia.Contains("Arquivo/Conteudo ja existe") Then

                            'altera o status para exportado
                            ErpEditaStatus(ErpSoftware.EVEREST, "integrado com sucesso", ErpSetor.VENDAS, dataBase)

                        Else

                            Throw New Exception("Vendas: " + vbCrLf + _ocorrencia)

                        End If

                    End If
                Else

                    'altera o status para exportado
                    ErpEditaStatus(ErpSoftware.EVEREST, "integrado com sucesso", ErpSetor.VENDAS, dataBase)

                End If
            Else
                'altera o status para exportado
                ErpEditaStatus(ErpSoftware.EVEREST, "integrado com sucesso", ErpSetor.VENDAS, dataBase)
            End If

        Catch ex As Exception
            ' Stores the message as the sales status, then rethrows with Throw, which keeps the
            ' original exception.
            ErpEditaStatus(ErpSoftware.EVEREST, ex.Message, ErpSetor.VENDAS, dataBase)
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' Writes a status message into gw_integracao for the given software and movement date,
    ''' affecting only rows still marked exportado=0. exportado becomes 1 only when the message is
    ''' exactly "integrado com sucesso". Once that is set, later calls for that date match no row,
    ''' whichever sector makes them. Software values other than EVEREST do nothing.
    ''' </summary>
    Private Sub ErpEditaStatus(ByVal software As ErpSoftware, ByVal erro As String, ByVal setor As ErpSetor, ByVal dataBase As DateTime)
        Try
            Select Case software

                Case ErpSoftware.EVEREST

                    Select Case setor

                        Case ErpSetor.FINANCEIRO

                            ' The message is normalized, then each backslash is doubled and each
                            ' single quote doubled before it is placed in the SQL text; for
                            ' example, it's becomes it''s. The financial sector writes to
                            ' retorno_financeiro.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_integracao set retorno_financeiro='" & Replace(Replace(utilitarios.RemoveAcentuacao(erro, False, True, 0, True, True, False, False, False), "\", "\\"), "'", "''") & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',exportado='" & IIf(erro = "integrado com sucesso", "1", "0") & "' where exportado=0 and nome_software='" & software.ToString() & "' and data_movimento='" & utilitarios.FormataDataMysql(dataBase) & "'", CytaRio.TipoConexaoBancoDados.GWACESSO, "", "evrafen")

                        Case ErpSetor.VENDAS

                            ' The sales sector writes to retorno, but shares the exportado flag
                            ' and the WHERE clause with the financial update.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_integracao set retorno='" & Replace(Replace(utilitarios.RemoveAcentuacao(erro, False, True, 0, True, True, False, False, False), "\", "\\"), "'", "''") & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',exportado='" & IIf(erro = "integrado com sucesso", "1", "0") & "' where exportado=0 and nome_software='" & software.ToString() & "' and data_movimento='" & utilitarios.FormataDataMysql(dataBase) & "'", CytaRio.TipoConexaoBancoDados.GWACESSO, "", "evrafen")

                    End Select

            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region "funções vendas"

    ''' <summary>
    ''' Returns the R99 line: a tab, the line count, a tab, then the store CNPJ.
    ''' </summary>
    Private Function EverestVendasRodape(ByVal conteudo As String) As String

        Try

            Dim conteudoVendasRodape As String = "R99" + vbTab
            Dim totalLinhas As String()

            totalLinhas = Split(conteudo, vbCrLf)
            ' Split on vbCrLf gives one more element than there are separators. For content made
            ' of two lines each ending in vbCrLf, Split returns 3 elements, the last one empty,
            ' and 4 is written. + binds tighter than &, so the addition happens before
            ' concatenation.
            conteudoVendasRodape += totalLinhas.Length + 1 & vbTab

            conteudoVendasRodape += licenca.Cliente.Item(0).DadosFiscais.Cnpj

            Return conteudoVendasRodape

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Loads the day's sales grouped by order number and writes one R02 line per order, followed by
    ''' its R03 item lines and R05 payment lines. Returns an empty string when there are no orders,
    ''' which EverestVendas treats as nothing to send.
    ''' </summary>
    Private Function EverestVendasConta(ByVal dataBase As DateTime) As String

        Try

            Dim conteudoLinhaVendaItem As String = ""
            Dim conteudoLinhaVendaRecebimento As String = ""
            Dim listaVendasProduto As DataTable

            ' EverestVendasItem later changes the filters on this same object, but the loop reads
            ' the table loaded here, so the loop itself is not affected.
            Relatorios.VendasProdutos.DataFinal = dataBase
            Relatorios.VendasProdutos.DataInicial = dataBase
            Relatorios.VendasProdutos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja

            listaVendasProduto = Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, False, False, True, False, "", 0, "")

            If listaVendasProduto.Rows.Count = 0 Then Return ""

            For i As Long = 0 To listaVendasProduto.Rows.Count - 1

                conteudoLinhaVendaItem += "R02" + vbTab
                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(i).Item("codigo_atendente"), False, True, 10, False, False, False, False, False) + vbTab
                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(i).Item("nome_atendente"), False, True, 70, False, False, False, False, False) + vbTab
                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(i).Item("numero_pedido"), False, True, 10, False, False, False, False, False) + vbTab
                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(i).Item("mesa"), False, True, 10, False, False, False, False, False) + vbTab

                ' "H:mm" gives a 24-hour time with no leading zero on the hour, such as 9:05 or
                ' 21:30. The same order time fills two consecutive columns.
                conteudoLinhaVendaItem += CDate(listaVendasProduto.Rows(i).Item("datahora_pedido")).ToString("H:mm") + vbTab
                conteudoLinhaVendaItem += CDate(listaVendasProduto.Rows(i).Item("datahora_pedido")).ToString("H:mm") + vbTab


                ' Maps the period to a code: MANHA gives 1, TARDE 2 and NOITE 3. Any other value
                ' is also written as 1.
                Select Case listaVendasProduto.Rows(i).Item("periodo")
                    Case "MANHA"
                        conteudoLinhaVendaItem += "1" + vbTab
                    Case "TARDE"
                        conteudoLinhaVendaItem += "2" + vbTab
                    Case "NOITE"
                        conteudoLinhaVendaItem += "3" + vbTab
                    Case Else
                        conteudoLinhaVendaItem += "1" + vbTab
                End Select

                ' The total including service and the service amount follow, each with every "."
                ' removed from the formatted text.
                conteudoLinhaVendaItem += Replace(utilitarios.FormataMoedaBrasil(listaVendasProduto.Rows(i).Item("total_com_servico"), True, 2), ".", "") + vbTab
                conteudoLinhaVendaItem += Replace(utilitarios.FormataMoedaBrasil(listaVendasProduto.Rows(i).Item("servico"), True, 2), ".", "") + vbTab

                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(i).Item("numero_pessoas"), False, True, 10, False, False, False, False, False) + vbTab
                ' The last column is the revenue center that ObterCentroRenda returns for the
                ' row's printing location and the store; it ends the R02 line.
                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(cadastro.Produtos.SetorImpressao.ObterCentroRenda(listaVendasProduto.Rows(i).Item("local_impressao"), licenca.Cliente.Item(0).DadosFiscais.IdLoja), False, True, 10, False, False, False, False, False) + vbCrLf

                ' The order's R03 item lines come first, then its R05 payment lines, directly
                ' under the R02 line they belong to.
                conteudoLinhaVendaItem += EverestVendasItem(listaVendasProduto.Rows(i).Item("numero_pedido"), dataBase)

                conteudoLinhaVendaItem += EverestVendasPagamento(listaVendasProduto.Rows(i).Item("numero_pedido"), dataBase)

            Next

            Return conteudoLinhaVendaItem

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Loads the receipts of a single order and writes one R05 line per row whose tipo is not null.
    ''' The columns are operator code and name, order number, time, ERP code, description and value.
    ''' Rows with a null tipo produce no line.
    ''' </summary>
    Private Function EverestVendasPagamento(ByVal numeroPedidoErp As Long, ByVal dataBase As DateTime) As String

        Try

            Dim conteudoLinhaVendaRecebimento As String = ""
            Dim listaFormasRecebimento As DataTable

            cadastro.FormasRecebimento.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja

            Relatorios.Recebimentos.DataFinal = dataBase
            Relatorios.Recebimentos.DataInicial = dataBase
            Relatorios.Recebimentos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja

            'filtra pelo numero do pedido
            Relatorios.Recebimentos.NumeroPedido = numeroPedidoErp
            ' Sets NumeroPedido and uses the per-order query option, so only this order's receipts
            ' are returned.
            listaFormasRecebimento = Relatorios.Recebimentos.CarregaRecebimentos(OpcaoConsultaRelatorioVendas.NUMERO_PEDIDO_SELECAO, OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO_SELECAO, False, True)

            For k As Long = 0 To listaFormasRecebimento.Rows.Count - 1

                If IsDBNull(listaFormasRecebimento.Rows(k).Item("tipo")) = False Then

                    cadastro.FormasRecebimento.Tipo = listaFormasRecebimento.Rows(k).Item("tipo")
                    cadastro.FormasRecebimento.Descricao = listaFormasRecebimento.Rows(k).Item("descricao")

                    cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(GwCadastro.OpcaoConsultaFormaRecebimentoEnum.DESCRICAO)

                    'atualiza as linhas dos recebimentos
                    conteudoLinhaVendaRecebimento += "R05" + vbTab

                    conteudoLinhaVendaRecebimento += utilitarios.RemoveAcentuacao(listaFormasRecebimento.Rows(k).Item("codigo_operador"), False, True, 10, False, False, False, False, False) + vbTab
                    conteudoLinhaVendaRecebimento += utilitarios.RemoveAcentuacao(listaFormasRecebimento.Rows(k).Item("nome_operador"), False, True, 70, False, False, False, False, False) + vbTab

                    conteudoLinhaVendaRecebimento += utilitarios.RemoveAcentuacao(listaFormasRecebimento.Rows(k).Item("numero_pedido"), False, True, 10, False, False, False, False, False) + vbTab
                    conteudoLinhaVendaRecebimento += CDate(listaFormasRecebimento.Rows(k).Item("datahora")).ToString("H:mm") + vbTab

                    ' Uses the ERP code of the form just looked up by tipo and description, or "0"
                    ' when that code is empty.
                    If Not String.IsNullOrEmpty(cadastro.FormasRecebimento.CodigoIntegracaoErp) Then
                        conteudoLinhaVendaRecebimento += utilitarios.RemoveAcentuacao(cadastro.FormasRecebimento.CodigoIntegracaoErp, False, True, 0, False, False, False, False, False) + vbTab
                    Else
                        conteudoLinhaVendaRecebimento += utilitarios.RemoveAcentuacao("0", False, True, 0, False, False, False, False, False) + vbTab
                    End If

                    conteudoLinhaVendaRecebimento += utilitarios.RemoveAcentuacao(listaFormasRecebimento.Rows(k).Item("descricao"), False, True, 10, False, False, False, False, False) + vbTab
                    ' The amount has every "." removed and ends the R05 line.
                    conteudoLinhaVendaRecebimento += Replace(utilitarios.FormataMoedaBrasil(listaFormasRecebimento.Rows(k).Item("valor"), True, 2), ".", "") + vbCrLf

                Else
                    System.Diagnostics.Debug.Print("")
                End If

            Next

            Return conteudoLinhaVendaRecebimento

        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Produces the R03 lines for one order in two passes over ProdutosVendidos. The first pass,
    ''' with jaPassouPedidoItens False, writes the real quantity, discount and cash register number.
    ''' The second pass calls the query with the flag True and writes quantity 1, discount 0 and
    ''' register 0 for each row. Both passes append to the same string, which is returned after the
    ''' second pass.
    ''' </summary>
    Private Function EverestVendasItem(ByVal numeroPedidoErp As Long, ByVal dataBase As DateTime) As String

        Try

            Dim conteudoLinhaVendaItem As String = ""
            Dim listaVendasProduto As DataTable
            ' Controls which pass is running and is passed to ProdutosVendidos as its third
            ' argument, so each pass returns a different set of rows.
            Dim jaPassouPedidoItens As Boolean = False

            Relatorios.VendasProdutos.DataFinal = dataBase
            Relatorios.VendasProdutos.DataInicial = dataBase
            Relatorios.VendasProdutos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            Relatorios.VendasProdutos.NumeroPedido = numeroPedidoErp

PassaNovamente:

            ' The query is repeated for each pass because the flag passed to it differs between
            ' them.
            listaVendasProduto = Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_PEDIDO_SELECAO, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO_SELECAO, jaPassouPedidoItens, False, True, False, "", 0, "")

            For j As Long = 0 To listaVendasProduto.Rows.Count - 1

                'linhas de conteudo dos itens deste pedido
                'adiciona as linhas dos produtos
                conteudoLinhaVendaItem += "R03" + vbTab

                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(j).Item("codigo_atendente"), False, True, 10, False, False, False, False, False) + vbTab
                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(j).Item("nome_atendente"), False, True, 70, False, False, False, False, False) + vbTab

                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(j).Item("numero_pedido"), False, True, 10, False, False, False, False, False) + vbTab
                conteudoLinhaVendaItem += CDate(listaVendasProduto.Rows(j).Item("datahora_pedido")).ToString("H:mm") + vbTab

                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(j).Item("codigo_produto"), False, True, 10, False, False, False, False, False) + vbTab
                conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(j).Item("descricao_produto"), False, True, 25, False, False, False, False, False) + vbTab

                conteudoLinhaVendaItem += "0" + vbTab

                ' The excluido value is concatenated as-is, with no formatting, between two fixed
                ' "0" columns.
                conteudoLinhaVendaItem += listaVendasProduto.Rows(j).Item("excluido") & vbTab

                conteudoLinhaVendaItem += "0" + vbTab

                ' The subtotal is formatted with 2 decimals and every "." is removed.
                conteudoLinhaVendaItem += Replace(utilitarios.FormataMoedaBrasil(listaVendasProduto.Rows(j).Item("subtotal"), True, 2), ".", "") + vbTab

                If jaPassouPedidoItens = False Then
                    ' The quantity is formatted with 4 decimals and every "." is removed.
                    ' Second-pass rows always carry 1.
                    conteudoLinhaVendaItem += Replace(utilitarios.FormataMoedaBrasil(listaVendasProduto.Rows(j).Item("quantidade"), True, 4), ".", "") + vbTab
                Else
                    conteudoLinhaVendaItem += "1" + vbTab
                End If


                If jaPassouPedidoItens = False Then
                    conteudoLinhaVendaItem += Replace(utilitarios.FormataMoedaBrasil(listaVendasProduto.Rows(j).Item("desconto"), True, 2), ".", "") + vbTab
                Else
                    'não puxa no vendas itens pois esta sendo acrescini ao item como guarnição
                    conteudoLinhaVendaItem += "0" + vbTab
                End If


                '0 acrescimo por item não é na verdade acréscimo, mas sim 1/2 meio a meio
                conteudoLinhaVendaItem += "0" + vbTab
                conteudoLinhaVendaItem += "0" + vbTab

                If jaPassouPedidoItens = False Then
                    ' The cash register number ends the line only in the first pass; second-pass
                    ' rows end with "0".
                    conteudoLinhaVendaItem += utilitarios.RemoveAcentuacao(listaVendasProduto.Rows(j).Item("numero_caixa"), False, True, 10, False, False, False, False, False) + vbCrLf
                Else
                    'não puxa no vendas itens pois esta sendo acrescini ao item como guarnição
                    conteudoLinhaVendaItem += "0" + vbCrLf
                End If

            Next

            'não puxa itens do pedido principal e não pede na adicional
            If jaPassouPedidoItens = True Then
                ' Reached only in the second pass, which guarantees that the GoTo below runs at
                ' most once.
                Return conteudoLinhaVendaItem
            End If

            ' Sets the flag and jumps back to the label to rerun the query for the second pass,
            ' appending to the text built so far.
            jaPassouPedidoItens = True
            GoTo PassaNovamente

        Catch ex As Exception
            Throw ex
        End Try

    End Function

#End Region

#End Region

End Class
