' Sends non-fiscal print jobs either to a fiscal printer (ECF) as a managerial report or, for
' other emitters, into MySQL tables for later printing. Callers fill Conteudo with cls_impressao
' blocks and call ImprimeDocumentoNaoFiscal, which picks the path from the cash-register
' configuration. On the database path it draws a print number from GeraNumeroImpressaoDocumento
' and stores each block through GravaImpressaoDocumentosNaoFiscal. After the last block,
' GravaImpressor writes a gw_impressor row and AcionaImpressor raises the INI flag. The licence,
' configuration and utility objects are shared fields that most methods reload before use, and
' caught failures are rethrown as a plain Exception carrying only the message.
Imports MireVel
Imports MireVel.Configuracao
Imports CytaRio
Imports GwLicenca
Imports GwFiscal
Imports GwFiscal.Emissor

Public Class cls_impressao_doc_nao_fiscal
    ''' <summary>
    ''' Blocks are processed in list order; ImprimeDocumentoNaoFiscal refuses to run when the list
    ''' is empty.
    ''' </summary>
    Public Conteudo As List(Of cls_impressao)
    Private utilitarios As New CytaRio.Funcoes
    Private licenca As New Gw.Licenca
    Private configuracao As New MireVel.Configuracao.Funcoes
    Public Abertura As cls_abertura_caixa

    Public Sub New()
        Conteudo = New List(Of cls_impressao)
        Abertura = New cls_abertura_caixa
    End Sub

    ''' <summary>
    ''' Escapes a value for embedding between single quotes in the MySQL strings built here:
    ''' backslashes and quotes are doubled, so O'Brien becomes O''Brien. Nothing yields an empty
    ''' string instead of failing.
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        If IsNothing(valor) Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Copies serial-port settings (data bits, stop bits, flow control, model, parity, port, speed)
    ''' from the cash-register configuration into the ECF driver, turning stored names into driver
    ''' values through its lookup methods. ImprimeDocumentoNaoFiscal calls it before AtivarEcf so
    ''' activation uses these values.
    ''' </summary>
    Public Sub ConfiguraECF(ByVal fiscal As GwFiscal.Emissor.Funcoes)
        Try
            ' Configuration index 0 is reloaded on every call; if the load fails, the method stops
            ' before the driver is touched.
            If configuracao.ObterConfiguracao(0) = False Then
                Throw New Exception("Não foi possível obter as configurações!")
            End If
            fiscal.Ecf.Configuracao.BitDados = configuracao.Caixa.EcfBitPorDados
            fiscal.Ecf.Configuracao.BitParada = fiscal.Ecf.Configuracao.ObtemBitParadaPeloNome(configuracao.Caixa.EcfBitDeParada)
            fiscal.Ecf.Configuracao.ControlFluxo = fiscal.Ecf.Configuracao.ObtemControleFluxoPeloNome(configuracao.Caixa.EcfControleFluxo)
            fiscal.Ecf.Configuracao.Modelo = fiscal.Ecf.Configuracao.ObtemModeloPeloNome(configuracao.Caixa.EcfModelo)
            fiscal.Ecf.Configuracao.Paridade = fiscal.Ecf.Configuracao.ObtemParidadePeloNome(configuracao.Caixa.EcfParidade)
            fiscal.Ecf.Configuracao.Porta = configuracao.Caixa.EcfPorta
            fiscal.Ecf.Configuracao.Velocidade = configuracao.Caixa.EcfVelocidade
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Records the print outcome of a sale by setting impressao and impressao_log on this store's
    ''' gw_vendas rows whose sequencia matches. Rows with excluido or baixa set are left alone, and
    ''' zero matching rows still returns True.
    ''' </summary>
    Public Function GravaStatusImpressao(ByVal numeroSequencia As Integer, ByVal valorStatus As Integer, ByVal logStatus As String) As Boolean
        Try
            ' Licence data is loaded only when it is missing: once when Cliente is Nothing and
            ' again when the list is empty, so an already populated licence is reused. Item(0)
            ' below assumes at least one client after this.
            If IsNothing(licenca.Cliente) Then
                licenca.ObterDadosLicenca()
            End If
            If licenca.Cliente.Count = 0 Then
                licenca.ObterDadosLicenca()
            End If
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set impressao=" & valorStatus & ",impressao_log='" & TextoSql(logStatus) & "' where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and sequencia='" & numeroSequencia & "' and excluido=0 and baixa=0", TipoConexaoBancoDados.GwCliente, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Stores one block as a gw_impressao row under this caixa's number and numeroImpressao, with
    ''' numeroReferencia alongside. Only when acionarImpressor is True does it go on to
    ''' GravaImpressor, passing numeroImpressao as the coupon reference. This lets several blocks
    ''' share one number while the printer is triggered once.
    ''' </summary>
    Public Function GravaImpressaoDocumentosNaoFiscal(ByVal numeroImpressao As Integer, ByVal dadosImpressao As String, ByVal acionarImpressor As Boolean, ByVal setor As SetorImpressor, ByVal solicitacao As String, Optional ByVal versao As VesaoSistemaEnum = VesaoSistemaEnum.NOVO, Optional ByVal local_impressao As String = "", Optional ByVal numeroReferencia As Integer = 0) As Boolean
        Try
            licenca.ObterDadosLicenca()
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressao (numero_caixa,numero_impressao,dados_impressao,numero_referencia) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & numeroImpressao & "','" & TextoSql(dadosImpressao) & "','" & numeroReferencia & "')", TipoConexaoBancoDados.GwCliente, "", "evrafen")
            If acionarImpressor = True Then
                GravaImpressor(setor, numeroImpressao, solicitacao, OpcaoArquivoIni.IMPRESSAO, versao, local_impressao)
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Queues a print request in gw_impressor, then raises the printer flag through AcionaImpressor
    ''' with opcao. The ANTIGA layout writes fixed sector and module labels and puts cupomReferencia
    ''' in both cupom and numero_pedido. The NOVO layout fills a cls_dados_consulta_impressora and
    ''' writes its enum names instead. Any other versao inserts nothing but still calls
    ''' AcionaImpressor.
    ''' </summary>
    Public Function GravaImpressor(ByVal setorImpressao As SetorImpressor, ByVal cupomReferencia As String, Optional solicitacao As String = "", Optional ByVal opcao As OpcaoArquivoIni = OpcaoArquivoIni.IMPRESSAO, Optional ByVal versao As VesaoSistemaEnum = VesaoSistemaEnum.NOVO, Optional ByVal local_impressao As String = "") As Boolean
        Try
            Dim idLoja As String = "0"
            Dim dadosImpressora As MireVel.cls_dados_consulta_impressora = New MireVel.cls_dados_consulta_impressora
            licenca.ObterDadosLicenca()
            Select Case versao
                Case VesaoSistemaEnum.ANTIGA
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico,numero_pedido,setor_comanda,periferico,numero_terminal,local_impressao) values ('" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "','IMPRESSAO GERAL SISTEMA','DELIVERY','" & TextoSql(cupomReferencia) & "','" & utilitarios.ObterDataHoraPadraoMysql & "','0','','','0','" & TextoSql(cupomReferencia) & "','','','0','" & TextoSql(local_impressao) & "')", CytaRio.TipoConexaoBancoDados.GwCliente, "", "evrafen")
                Case VesaoSistemaEnum.NOVO
                    With dadosImpressora
                        .IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
                        .LocalImpressao = "CAIXA"
                        .LocalTrabalho = ""
                        .MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.MASTER
                        ' A numeric reference such as "42" becomes the control number; anything
                        ' else, for example "A42", becomes 0.
                        .NumeroControle = IIf(IsNumeric(cupomReferencia) = True, cupomReferencia, 0)
                        .OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.NORMAL
                        .SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.IMPRESSAO_GERAL_SISTEMA
                        .SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.SETOR_CAIXA
                    End With
                    ' Makes sure LocalTrabalho is not Nothing before ToString is called on it in
                    ' the insert.
                    If IsNothing(dadosImpressora.LocalTrabalho) = True Then dadosImpressora.LocalTrabalho = ""
                    ' ModuloVenda and NumeroTerminal are not assigned above, so the row takes
                    ' whatever values the new object already holds for them.
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico,numero_pedido,setor_comanda,periferico,numero_terminal,local_impressao) values ('" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "','" & dadosImpressora.SetorOperacaoImpressao.ToString & "','" & dadosImpressora.ModuloVenda.ToString & "','0','" & utilitarios.ObterDataHoraPadraoMysql & "','0','','" & dadosImpressora.OperacaoSolicitada.ToString & "','0','" & TextoSql(dadosImpressora.NumeroControle) & "','" & TextoSql(dadosImpressora.LocalTrabalho.ToString) & "','" & dadosImpressora.SetorSolicitacao.ToString & "','" & dadosImpressora.NumeroTerminal & "','" & TextoSql(local_impressao) & "')", CytaRio.TipoConexaoBancoDados.GwCliente, "", "evrafen")
            End Select

            AcionaImpressor(opcao)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' GERENCIADOR_WEB does nothing, while IMPRESSAO writes status=1 under Operacoes in
    ''' GwImpressor.ini. True is returned in both cases and for any other option.
    ''' </summary>
    Public Function AcionaImpressor(Optional ByVal opcao As OpcaoArquivoIni = OpcaoArquivoIni.IMPRESSAO) As Boolean
        Try
            Select Case opcao
                Case OpcaoArquivoIni.GERENCIADOR_WEB
                Case OpcaoArquivoIni.IMPRESSAO
                    utilitarios.GravaArquivoINI("GwImpressor.ini", "Operacoes", "status", "1")
            End Select
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints every block in Conteudo. On the ECF path the blocks are sent line by line inside one
    ''' managerial report; otherwise they are stored in gw_impressao under a single print number. A
    ''' missing fiscal object is created here, so callers may pass Nothing.
    ''' </summary>
    Public Function ImprimeDocumentoNaoFiscal(ByVal fiscal As GwFiscal.Emissor.Funcoes, Optional ByVal versao As VesaoSistemaEnum = VesaoSistemaEnum.NOVO, Optional ByVal local_impressao As String = "", Optional ByVal numeroTransferencia As Integer = 0) As Boolean
        Try
            Dim numeroImpressao As Double = 0
            Dim relatorioAberto As Boolean = False
            If IsNothing(fiscal) = True Then
                fiscal = New GwFiscal.Emissor.Funcoes
            End If
            If configuracao.ObterConfiguracao(0) = False Then
                Throw New Exception("Não foi possível obter as confugurações do sistema!")
            End If
            If Conteudo.Count > 0 Then
                If licenca.ObterDadosLicenca() = False Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
                ' Non-ECF emitters get their print number up front; the ECF branch below draws one
                ' only if the device cannot be activated.
                If configuracao.Caixa.EmissorAtivo <> MireVel.ModeloEmissor.ECF Then
                    numeroImpressao = GeraNumeroImpressaoDocumento()
                End If
                If configuracao.Caixa.EmissorAtivo = MireVel.ModeloEmissor.ECF Then
                    ConfiguraECF(fiscal)
                    ' If activation fails, the job falls back to the database path instead of
                    ' failing. On success the device is deactivated, the managerial report index
                    ' is looked up and the device is activated again; relatorioAberto then marks
                    ' the ECF path.
                    If fiscal.Ecf.AtivarEcf() = False Then
                        relatorioAberto = False
                        numeroImpressao = GeraNumeroImpressaoDocumento()
                    Else
                        relatorioAberto = True
                        fiscal.Ecf.Desativar()
                        If fiscal.Ecf.LocalizaIndiceRelatorioGerencial() = False Then
                            Throw New Exception(fiscal.Ecf.Ocorrencia)
                        End If
                        If (fiscal.Ecf.AtivarEcf()) = False Then
                            Throw New Exception(fiscal.Ecf.Ocorrencia)
                        End If
                    End If
                End If
                Try
                ' Example with three blocks on the database path: blocks 0 and 1 are only
                ' inserted, and block 2 is inserted and then queues the gw_impressor row and sets
                ' the INI flag. The printer is therefore signalled once, after all lines exist. On
                ' the ECF path the report is opened at block 0 and each block is printed as a
                ' line.
                For id As Integer = 0 To Conteudo.Count - 1
                    If relatorioAberto = True Then
                        If configuracao.Caixa.EmissorAtivo = MireVel.ModeloEmissor.ECF Then
                            If id = 0 Then
                                If fiscal.Ecf.AbreRelatorioNaoFiscal(fiscal.Ecf.IndiceRelatorioGerencialProduto) = False Then
                                    Throw New Exception(fiscal.Ecf.Ocorrencia)
                                End If
                            End If
                        End If
                        If fiscal.Ecf.ImprimeLinhaDocumentoNaoFiscal(Conteudo(id).Documento) = False Then
                            Throw New Exception(fiscal.Ecf.Ocorrencia)
                        End If
                    Else
                        If id = Conteudo.Count - 1 Then
                            ' numeroImpressao is a Double and is converted implicitly to the
                            ' Integer parameter.
                            GravaImpressaoDocumentosNaoFiscal(numeroImpressao, Conteudo.Item(id).Documento, True, SetorImpressor.IMPRESSAO_GERAL_SISTEMA, "", versao, local_impressao, numeroTransferencia)
                        Else
                            GravaImpressaoDocumentosNaoFiscal(numeroImpressao, Conteudo.Item(id).Documento, False, SetorImpressor.IMPRESSAO_GERAL_SISTEMA, "", versao, local_impressao, numeroTransferencia)
                        End If
                    End If
                Next
                Catch When relatorioAberto = True
                    fiscal.Ecf.FechaRelatorioNaoFiscal()
                    fiscal.Ecf.Desativar()
                    Throw
                End Try
                ' Unlike in the error handler, the results of closing and deactivating are checked
                ' here, so a failure surfaces the driver's Ocorrencia text.
                If relatorioAberto = True Then
                    If fiscal.Ecf.FechaRelatorioNaoFiscal() = False Then
                        Throw New Exception(fiscal.Ecf.Ocorrencia)
                    End If
                    If fiscal.Ecf.Desativar() = False Then
                        Throw New Exception(fiscal.Ecf.Ocorrencia)
                    End If
                End If
                Return True
            Else
                Throw New Exception("Nenhum documento informado!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Draws the next print number for this caixa from gw_impressao_numero. It inserts a row, reads
    ''' the highest id for the caixa, deletes that caixa's lower ids and returns the id read.
    ''' Example: with ids 5 and 6 present, if the insert creates 7, then 7 is read, 5 and 6 are
    ''' deleted and 7 is returned. If no row is found, an error is raised.
    ''' </summary>
    Private Function GeraNumeroImpressaoDocumento() As Double
        Try
            Dim dt As DataTable = New DataTable
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressao_numero (numero_caixa) values ('" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "')", TipoConexaoBancoDados.GwCliente, "", "evrafen")
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_impressao_numero where numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "' order by id desc limit 0,1", TipoConexaoBancoDados.GwCliente, "", "evrafen")
            If dt.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_impressao_numero where numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "' and id<'" & dt.Rows.Item(0)("id") & "'", TipoConexaoBancoDados.GwCliente, "", "evrafen")
                Return dt.Rows.Item(0)("id")
            End If
            Throw New Exception("Não foi possível obter o numero da impressão!")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Formats one grid cell as text for a printed line. With tamanhoCampo and midMaximo both 0 the
    ''' value is returned unpadded, and currency goes through FormataMoedaBrasil with 2 decimals.
    ''' Otherwise the text is padded with spaces up to tamanhoCampo, and a missing row returns
    ''' Nothing.
    ''' </summary>
    Public Function RetornaValorColunaFormatado(ByVal nomeColunaBd As String, ByVal tamanhoCampo As Integer, ByVal midMaximo As Integer, ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal indiceLinha As Integer, Optional ByVal CampoMoeda As Boolean = False, Optional ByVal invertePosicaoEspaco As Boolean = False, Optional ByVal CampoData As Boolean = False) As String
        Try
            Dim valor As String
            Dim qtdEspaco As Integer = 0
            If IsNothing(gridView.GetDataRow(indiceLinha)) Then Return Nothing
            If tamanhoCampo = 0 And midMaximo = 0 Then
                If CampoMoeda = True Then
                    valor = utilitarios.FormataMoedaBrasil(gridView.GetRowCellValue(indiceLinha, nomeColunaBd), True, 2)
                    Return valor
                Else
                    valor = gridView.GetRowCellValue(indiceLinha, nomeColunaBd).ToString
                    Return valor
                End If
            Else
                If CampoMoeda = True Then
                    ' Currency is cut to midMaximo and right-aligned by default, with spaces
                    ' first; invertePosicaoEspaco left-aligns it, the reverse of the date and text
                    ' branches. tamanhoCampo must be at least the cut length, because Space raises
                    ' an ArgumentException for a negative count.
                    valor = Mid(utilitarios.FormataMoedaBrasil(gridView.GetRowCellValue(indiceLinha, nomeColunaBd), True, 2), 1, midMaximo)
                    qtdEspaco = tamanhoCampo - Len(Mid(valor, 1, midMaximo))
                    RetornaValorColunaFormatado = Space(qtdEspaco) & valor
                    If invertePosicaoEspaco = True Then
                        RetornaValorColunaFormatado = valor & Space(qtdEspaco)
                    End If
                    Return RetornaValorColunaFormatado
                ElseIf CampoData = True Then
                    ' The Date is turned into text by the default conversion for the current
                    ' culture. It is left-aligned by default, and invertePosicaoEspaco
                    ' right-aligns it.
                    valor = CDate(gridView.GetRowCellValue(indiceLinha, nomeColunaBd))
                    qtdEspaco = tamanhoCampo - Len(Mid(valor, 1, midMaximo))
                    RetornaValorColunaFormatado = valor & Space(qtdEspaco)
                    If invertePosicaoEspaco = True Then
                        RetornaValorColunaFormatado = Space(qtdEspaco) & valor
                    End If
                    Return RetornaValorColunaFormatado
                Else
                    ' Example: "ABCDEFGH" with midMaximo 5 and tamanhoCampo 8 gives "ABCDE"
                    ' followed by three spaces, or three spaces and then "ABCDE" when inverted.
                    valor = Mid(gridView.GetRowCellValue(indiceLinha, nomeColunaBd).ToString, 1, midMaximo)
                    qtdEspaco = tamanhoCampo - Len(Mid(valor, 1, midMaximo))
                    RetornaValorColunaFormatado = valor & Space(qtdEspaco)
                    If invertePosicaoEspaco = True Then
                        RetornaValorColunaFormatado = Space(qtdEspaco) & valor
                    End If
                    Return RetornaValorColunaFormatado
                End If

            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
