' Exports sales data to a semicolon-separated BI file and to one of two ERP targets chosen by
' configuration. GeraArquivoBiVendas switches the licence to a given store, writes one line per
' row of the supplied table, then switches back. ErpIntegracao dispatches to either a per-closing
' file writer or a per-day export loop. Both ERP paths read pending rows from local tables, write
' or send their data, and then mark those rows exported so later runs skip them. Per-day and
' per-document error text is collected in the shared _ocorrencia field.
Imports System.IO
Imports System.Text
Imports GwLicenca
Imports CytaRio
Imports Newtonsoft.Json
Imports MireVel.Configuracao
Imports MireVel.Configuracao.Funcoes
Imports GwFiscal.Emissor
Imports GwEnum.Enuns
Imports System.Threading
Imports RestSharp
Imports GwEnum
Imports System.Xml.Linq
Imports System.Net
Imports GwEnum.Requisicoes
Imports DevExpress.XtraEditors.Filtering.Templates
Imports GwFiscal
Imports GwCadastro

Partial Public Class Vendas

#Region "BI Vendas"
    ''' <summary>
    ''' Captures the current store before AlteraDadosEmpresa so that both the normal path and the
    ''' catch block can restore it. The CNPJ written into each line is read after the switch, so it
    ''' belongs to idLoja and not to the original store.
    ''' </summary>
    Private Sub GeraArquivoBiVendas(idLoja As Long, dtDados As DataTable, nomeArquivo As String)
        Dim idLojaAtual As Long = 0
        Try
            Dim conteudoArquivo As String = ""
            Inicializar()
            ' If Inicializar or this read throws, idLojaAtual is still 0 and the catch block
            ' passes 0 to AlteraDadosEmpresa.
            idLojaAtual = licenca.Cliente(0).DadosFiscais.IdLoja
            licenca.AlteraDadosEmpresa(idLoja)
            If String.IsNullOrEmpty(configuracao.Geral.BiDiretorio) Then Throw New Exception("Diretório não informado!")
            ' When BiArquivoAcumulado is false, any existing file is deleted so the file holds
            ' only this call's rows. When it is true, new rows are appended after the old ones.
            If File.Exists(configuracao.Geral.BiDiretorio & "\" & nomeArquivo) Then
                If Not configuracao.Geral.BiArquivoAcumulado Then File.Delete(configuracao.Geral.BiDiretorio & "\" & nomeArquivo)
            End If
            For i = 0 To dtDados.Rows.Count - 1
                ' Each row becomes one line of 39 semicolon-separated fields. Money fields are
                ' formatted by FormataMoedaMysql with 2 decimals and quantity with 4. CRLF is
                ' added after every row except the last, so three rows give two line breaks and no
                ' trailing break.
                conteudoArquivo += dtDados.Rows(i)("id") & ";" & dtDados.Rows(i)("idloja") & ";" & dtDados.Rows(i)("fantasia") & ";" & dtDados.Rows(i)("razao") & ";" &
                    licenca.Cliente(0).DadosFiscais.Cnpj & ";" & dtDados.Rows(i)("codigo_atendente") & ";" & dtDados.Rows(i)("nome_atendente") & ";" & dtDados.Rows(i)("setor_lancamento") & ";" & dtDados.Rows(i)("modulo") & ";" &
                    dtDados.Rows(i)("periodo") & ";" & dtDados.Rows(i)("numero_pedido") & ";" & dtDados.Rows(i)("numero_abertura_caixa") & ";" & dtDados.Rows(i)("datahora_pedido") & ";" & dtDados.Rows(i)("codigo_produto") & ";" & dtDados.Rows(i)("descricao_produto") & ";" &
                    dtDados.Rows(i)("grupo") & ";" & dtDados.Rows(i)("subgrupo") & ";" & dtDados.Rows(i)("unidade_venda") & ";" & utilitarios.FormataMoedaMysql(dtDados.Rows(i)("valor_unitario"), 2, True) & ";" & utilitarios.FormataMoedaMysql(dtDados.Rows(i)("quantidade"), 4, True) & ";" &
                    utilitarios.FormataMoedaMysql(dtDados.Rows(i)("subtotal"), 2, True) & ";" & utilitarios.FormataMoedaMysql(dtDados.Rows(i)("desconto"), 2, True) & ";" & utilitarios.FormataMoedaMysql(dtDados.Rows(i)("acrescimo"), 2, True) & ";" &
                    utilitarios.FormataMoedaMysql(dtDados.Rows(i)("total"), 2, True) & ";" & utilitarios.FormataMoedaMysql(dtDados.Rows(i)("servico"), 2, True) & ";" & utilitarios.FormataMoedaMysql(dtDados.Rows(i)("total_com_servico"), 2, True) & ";" &
                    dtDados.Rows(i)("numero_pessoas") & ";" & dtDados.Rows(i)("codigo_cliente") & ";" & dtDados.Rows(i)("nome_cliente") & ";" & dtDados.Rows(i)("sobrenome_cliente") & ";" & dtDados.Rows(i)("endereco") & ";" & dtDados.Rows(i)("endereco_numero") & ";" & dtDados.Rows(i)("obs_endereco") & ";" &
                    dtDados.Rows(i)("bairro") & ";" & dtDados.Rows(i)("cidade") & ";" & dtDados.Rows(i)("ddd") & ";" & dtDados.Rows(i)("telefone") & ";" & dtDados.Rows(i)("cpf_cnpj") & ";" & dtDados.Rows(i)("mesa") & IIf(i = dtDados.Rows.Count - 1, "", vbCrLf)
            Next
            ' A leading CRLF is added only when the file already exists with content, which
            ' happens in accumulated mode, so the new block starts on its own line. A deleted or
            ' empty file gets the content alone, and an empty dtDados writes nothing.
            If Not String.IsNullOrEmpty(conteudoArquivo) Then File.AppendAllText(configuracao.Geral.BiDiretorio & "\" & nomeArquivo, If(File.Exists(configuracao.Geral.BiDiretorio & "\" & nomeArquivo) AndAlso New FileInfo(configuracao.Geral.BiDiretorio & "\" & nomeArquivo).Length > 0, vbCrLf, "") & conteudoArquivo)
            licenca.AlteraDadosEmpresa(idLojaAtual)
        Catch ex As Exception
            licenca.AlteraDadosEmpresa(idLojaAtual)
            Throw ex
        End Try
    End Sub
#End Region

#Region "Esphera"
    ''' <summary>
    ''' Returns without work when integration is disabled. Errors are logged with GravaErroGeral and
    ''' then rethrown, and any ErpSoftware value other than the two cases does nothing.
    ''' </summary>
    Public Sub ErpIntegracao()
        Try
            Inicializar()
            If Not configuracao.Geral.ErpIntegracao Then Exit Sub
            utilitarios.CriaPastaPadraoSistema()
            Select Case configuracao.Geral.ErpSoftware
                Case ErpSoftware.Esphera
                    EspheraGeraArquivo()
                Case ErpSoftware.Everest
                    EverestGeraArquivo()
            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, False)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Here ErpEntidade is used as a directory path, and one file named after numero_fechamento is
    ''' written into it per closed, unexported cash opening.
    ''' </summary>
    Private Sub EspheraGeraArquivo()
        Try
            Dim dtAbertura As DataTable
            Dim dtVendas As DataTable
            Dim dtDataBase As DataTable
            Dim conteudoArquivo As String = ""
            Dim nomeArquivo As String = ""
            Dim dataHora As DateTime

            If String.IsNullOrEmpty(configuracao.Geral.ErpEntidade) Then Throw New Exception("Diretório inválido integração erp: " & configuracao.Geral.ErpSoftware.ToString)
            If Not Directory.Exists(configuracao.Geral.ErpEntidade) Then Throw New Exception("Diretório configurado inválido: " & configuracao.Geral.ErpEntidade)

            ' Selects only closed (fechado=1) and unexported openings of the current store, oldest
            ' id first.
            dtAbertura = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where fechado=1 and exportado=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id asc", TipoConexaoBancoDados.Local, "", "evrafen")
            For i = 0 To dtAbertura.Rows.Count - 1
                ' DoEvents lets the UI process messages during the long loop.
                Application.DoEvents()
                Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                Relatorios.VendasProdutos.NumeroFechamento = dtAbertura.Rows(i)("numero_fechamento")
                dtVendas = Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, False, False, True, True, dtAbertura.Rows(i)("numero_Fechamento"), 0L, "")
                ' Openings without sales are neither written nor marked exported, so they are
                ' queried again on every run.
                If dtVendas.Rows.Count > 0 Then
                    conteudoArquivo = ""
                    nomeArquivo = dtAbertura.Rows(i)("numero_fechamento") & ".txt"
                    For x = 0 To dtVendas.Rows.Count - 1
                        Application.DoEvents()
                        ' ErpDataBase chooses which timestamp goes on each line.
                        Select Case configuracao.Geral.ErpDataBase
                            Case DataMovimento.data_base
                                dataHora = dtVendas.Rows(x)("datahora_base_abertura")
                            Case DataMovimento.data_pedido
                                dataHora = dtVendas.Rows(x)("datahora_pedido")
                            Case DataMovimento.UltimoAcumulado
                                ' For UltimoAcumulado, the first matching accumulated row gives
                                ' the timestamp. When no row matches, it falls back to
                                ' datahora_pedido.
                                dtDataBase = utilitarios.RealizaConecaoMysqlDataTable("select datahora from gw_caixa_detalha_acumulado where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & dtVendas.Rows(x)("numero_pedido") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                                If dtDataBase.Rows.Count > 0 Then
                                    dataHora = dtDataBase.Rows(0)("datahora")
                                Else
                                    dataHora = dtVendas.Rows(x)("datahora_pedido")
                                End If
                        End Select
                        ' Line format is order number, total with 2 decimals, then the timestamp
                        ' converted to text by concatenation. A CRLF goes before every line except
                        ' the first.
                        conteudoArquivo += IIf(String.IsNullOrEmpty(conteudoArquivo), "", vbCrLf) & dtVendas.Rows(x)("numero_pedido") & ";" & utilitarios.FormataMoedaMysql(dtVendas.Rows(x)("total"), 2, True) & ";" & dataHora
                    Next
                    ' Deleting first makes a re-export replace the file instead of appending
                    ' duplicate lines.
                    If File.Exists(configuracao.Geral.ErpEntidade & "\" & nomeArquivo) Then File.Delete(configuracao.Geral.ErpEntidade & "\" & nomeArquivo)
                    File.AppendAllText(configuracao.Geral.ErpEntidade & "\" & nomeArquivo, conteudoArquivo)
                    ' The opening is marked exported only after its file is written. If writing
                    ' throws, this update is skipped, the opening stays pending, and the exception
                    ' stops the remaining openings.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set exportado=1 where id='" & dtAbertura.Rows(i)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                    conteudoArquivo = ""
                    nomeArquivo = ""
                    dtVendas = Nothing
                End If
            Next
            dtAbertura = Nothing
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "Everest"
    Private Sub EverestGeraArquivo()
        Try
            ' Refreshes DataHoraServidor so the cutoff below uses the server date rather than the
            ' local clock.
            utilitarios.ObterDataHoraServidor(False)
            Dim rsIntegracao As DataTable
            Dim rsAbertura As DataTable
            Dim dataServidor As Date = utilitarios.DataHoraServidor

            _ocorrencia = ""
            ' Grouping by data_movimento yields one row per pending day across both software
            ' names.
            rsIntegracao = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_integracao where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and exportado=0 and nome_software='EVEREST' or (idloja ='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and exportado=0 and nome_software='ACOM') group by data_movimento", TipoConexaoBancoDados.Local, "", "evrafen")
            If rsIntegracao.Rows.Count <= 0 Then Exit Sub

            ' Each day's messages are moved here, so a later day cannot wipe them.
            Dim ocorrenciaDias As String = ""
            For i = 0 To rsIntegracao.Rows.Count - 1
                Try
                    ' Only days before the server date are exported. Today's pending row is
                    ' skipped silently and stays exported=0.
                    If CDate(rsIntegracao.Rows(i)("data_movimento")).Date < dataServidor.Date Then

                        rsAbertura = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_abertura_caixa where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and data_base='" & utilitarios.FormataDataMysql(rsIntegracao.Rows(i)("data_movimento")) & "' and fechado=0", TipoConexaoBancoDados.Local, "", "evrafen")
                        ' A day that still has an open cash opening (fechado=0) is skipped with a
                        ' message and stays pending.
                        If rsAbertura.Rows.Count = 0 Then

                            ' These pauses block the calling thread for about 6 seconds per
                            ' exported day.
                            Thread.Sleep(2000)
                            EverestVendas(rsIntegracao.Rows(i)("data_movimento"))
                            Thread.Sleep(2000)
                            EverestFinanceiro(rsIntegracao.Rows(i)("data_movimento"))
                            Thread.Sleep(2000)

                            ' Reached only when both export calls return without throwing. It
                            ' marks every integration row for that date and store, whichever
                            ' software name it has. A throw jumps to the inner catch and leaves
                            ' the day pending.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_integracao set exportado=1,datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "' where data_movimento='" & utilitarios.FormataDataMysql(rsIntegracao.Rows(i)("data_movimento")) & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                        Else
                            _ocorrencia += vbCrLf & "Movimento pendente de fechamento: " & rsIntegracao.Rows(i)("data_movimento")
                        End If
                    End If
                Catch ex As Exception
                    ' Catching per day lets the remaining days still run.
                    _ocorrencia += vbCrLf & ex.Message
                End Try
                ocorrenciaDias &= _ocorrencia
                _ocorrencia = ""

            Next
            _ocorrencia = ocorrenciaDias
            ' Raised only after every day was attempted. Days already marked exported stay marked
            ' even though the method throws.
            If Not String.IsNullOrEmpty(_ocorrencia) Then Throw New Exception(_ocorrencia)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Sends each fiscal document of one day separately. Failures inside the loop are appended to
    ''' _ocorrencia and the next document is tried, while only failures outside the loop are
    ''' recorded through ErpEditaStatus.
    ''' </summary>
    Private Sub EverestDfe(dataBase As DateTime)
        Try
            Dim rsFiscal As DataTable
            Dim idLoja As String() = {licenca.Cliente(0).DadosFiscais.IdLoja}
            Dim arquivo As String
            Dim json As String = ""
            Dim response As RestResponse
            Dim dfe As XDocument
            Dim tamanhoAquivoAtual As Decimal = 0
            Dim cnpj As String = licenca.Cliente(0).DadosFiscais.Cnpj
            Dim request As New RestRequest
            Dim Everest As New Everest
            ' Pattern is EXPORTACAO_EVRAFEN_<cnpj>_<yyyyMMdd>.txt and is the same for every
            ' document of the day.
            Dim NomeArquivo As String = "EXPORTACAO_EVRAFEN_" & licenca.Cliente(0).DadosFiscais.Cnpj & "_" & dataBase.ToString("yyyyMMdd") & ".txt"
            ' Basic authentication value: ASCII bytes of "user:password" encoded in Base64.
            Dim authEverest As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(configuracao.Geral.ErpUsuario & ":" & configuracao.Geral.ErpSenha))
            Dim arquivoCodificado As String = ""

            rsFiscal = fiscal.PesquisaFiscal(FiltroFiscalEnum.dataFiscal, idLoja, "", dataBase, dataBase, False, False)
            For i = 0 To rsFiscal.Rows.Count - 1
                Try
                    Thread.Sleep(2000)
                    ' Downloads the stored XML into the Integracao folder under the startup path,
                    ' named by the document key.
                    utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & rsFiscal.Rows(i)("caminho_servidor"), Application.StartupPath & "\Integracao\" & rsFiscal.Rows(i)("chave_nfe_nfce") & ".xml")
                    dfe = XDocument.Load(Application.StartupPath & "\Integracao\" & rsFiscal.Rows(i)("chave_nfe_nfce") & ".xml")
                    ' The loaded XDocument is serialised with JsonConvert, and below the JSON text
                    ' is wrapped in Base64 of its UTF-8 bytes.
                    json = JsonConvert.SerializeObject(dfe)
                    ' The local copy is removed before posting, so a failed post leaves no
                    ' temporary file behind.
                    If File.Exists(Application.StartupPath & "\Integracao\" & rsFiscal.Rows(i)("chave_nfe_nfce") & ".xml") Then File.Delete(Application.StartupPath & "\Integracao\" & rsFiscal.Rows(i)("chave_nfe_nfce") & ".xml")
                    arquivoCodificado = Convert.ToBase64String(Encoding.UTF8.GetBytes(json))
                    ' The same payload object is reused, and all five fields are overwritten on
                    ' each iteration.
                    With Everest
                        .cnpj = cnpj
                        .dt_movimento = utilitarios.FormataDataMysql(dataBase)
                        .dt_arquivo = utilitarios.FormataDataMysql(Date.Now)
                        .nm_arquivo = NomeArquivo
                        .arquivo = arquivoCodificado
                    End With
                    json = JsonConvert.SerializeObject(Everest, Formatting.Indented)
                    request = New RestRequest(Method.POST)
                    request.AddHeader("Authorization", "Basic " & authEverest)
                    request.AddHeader("Content-Type", "application/json")
                    request.AddParameter("application/json", json, ParameterType.RequestBody)
                    ' Here ErpEntidade is a URL path segment, followed by cnpj, date and file
                    ' name. Any status other than 200 raises the response body as the error.
                    response = utilitarios.WebService(Urls.everestDFe & configuracao.Geral.ErpEntidade & "/" & cnpj & "/" & utilitarios.FormataDataMysql(dataBase) & "/" & NomeArquivo, request, 0, False)
                    If response.StatusCode <> HttpStatusCode.OK Then Throw New Exception(response.Content)
                    ' Records a success status after each document is accepted.
                    ErpEditaStatus(ErpSoftware.Everest, "integrado com sucesso", ErpSetor.DFe, dataBase)
                Catch ex As Exception
                    _ocorrencia += vbCrLf & ex.Message
                End Try
            Next
        Catch ex As Exception
            ' Reached only by errors outside the per-document loop, such as from PesquisaFiscal.
            ErpEditaStatus(ErpSoftware.Everest, ex.Message, ErpSetor.DFe, dataBase)
        End Try
    End Sub
#End Region

End Class
