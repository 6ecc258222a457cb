' Issues and cancels service invoices (NFS-e) through the ACBrLib ACBrNFSe component for the
' company held in the license, and keeps their state in MySQL tables. The constructor loads
' license, store configuration and server settings, then CarregaConfig points the component at the
' certificate, issuer data and the Sat\NFSe folders. Gravar validates customer and service, draws
' the lote, series and RPS numbers and stores a draft row in gw_nfse_notas. Emissao then sends an
' INI file and reads the provider reply from the log folder; TratamentoRetorno updates that draft
' row (matched on store and control number), uploads the XML and PDF and registers the note in the
' main fiscal table. CancelamentoNota reads both tables, writes a cancellation INI, calls the
' provider and marks both rows through TratamentoRetornoCancelamento.
Imports ACBrLib.Core
Imports ACBrLib.Core.Config
Imports ACBrLib.Core.DFe
Imports ACBrLib.Core.NFSe
Imports ACBrLib.NFSe
Imports GwCadastro
Imports MireVel.Configuracao
Imports GwEnum.Enuns
Imports GwLicenca.Gw
Imports CytaRio
Imports Newtonsoft.Json

''' <summary>
''' One instance wraps one ACBrNFSe component. Most public methods call Close on it when they finish
''' or fail, so a new instance is needed for each emission.
''' </summary>
Public Class cls_nfse
    ''' <summary>
    ''' The ACBr component shared by every method here. CancelamentoNota replaces it with a fresh
    ''' instance, and the other paths close it.
    ''' </summary>
    Private NFSe As ACBrNFSe
    ''' <summary>
    ''' License data. Cliente(0) supplies the issuer's CNPJ, address, city and contact data to both
    ''' CarregaConfig and GravaNFSe.
    ''' </summary>
    Private licenca As Licenca
    Private configuracao As MireVel.Configuracao.Funcoes
    Private utilitarios As CytaRio.Funcoes
    ''' <summary>
    ''' Customer and product lookups used by Gravar; GravaNFSe and the validators read the records
    ''' Gravar loaded here.
    ''' </summary>
    Private cadastro As Operacoes
    ''' <summary>
    ''' Series and RPS numbers last used by Gravar, exposed through NumSerie and NumerRps.
    ''' </summary>
    Private _numSerie As Integer
    Private _numerRps As Integer

    ''' <summary>
    ''' Path of the INI file most recently passed to Emissao.
    ''' </summary>
    Private _caminhoArquivoTemp As String
    Public Property CaminhoArquivoTemp As String
        Get
            Return _caminhoArquivoTemp
        End Get
        Set(value As String)
            _caminhoArquivoTemp = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by Gravar with the RPS number it used, whether it was passed in or drawn by
    ''' GetNumeroRps.
    ''' </summary>
    Public Property NumerRps As Integer
        Get
            Return _numerRps
        End Get
        Set(value As Integer)
            _numerRps = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by Gravar with the RPS series it used, whether it was passed in or drawn by
    ''' GetSerieRps.
    ''' </summary>
    Public Property NumSerie As Integer
        Get
            Return _numSerie
        End Get
        Set(value As Integer)
            _numSerie = value
        End Set
    End Property

    ''' <summary>
    ''' The order matters: licenca and configuracao must be loaded before CarregaConfig, because
    ''' CarregaConfig reads the city, certificate and issuer data from them. On a new object every
    ''' field is still Nothing, so each IsNothing branch runs. Any failure, including an unsupported
    ''' city, propagates to the caller.
    ''' </summary>
    Public Sub New(parametros As cls_fiscal_parametro, nomeArquivo As String)
        Try
            If IsNothing(NFSe) Then
                NFSe = New ACBrNFSe("", "")
            End If

            If IsNothing(licenca) Then
                licenca = New Licenca
                licenca.ObterDadosLicenca()
            End If

            ' Store-specific settings, including certificate file name and password, are loaded
            ' for parametros.IdLoja.
            If IsNothing(configuracao) Then
                configuracao = New MireVel.Configuracao.Funcoes
                configuracao.ObterConfiguracao(parametros.IdLoja)
            End If

            If IsNothing(utilitarios) Then
                utilitarios = New CytaRio.Funcoes
                utilitarios.ObterConfigServidor()
            End If

            If IsNothing(cadastro) Then
                cadastro = New Operacoes
            End If

            CarregaConfig()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the configuration and then gives the caller this class's own component through the
    ''' ByRef argument, so printing can use the same configured component.
    ''' </summary>
    Public Sub CarregaConfig(ByRef NfseImpressao As ACBrNFSe)
        Try
            CarregaConfig()
            NfseImpressao = NFSe
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Copies license and store data into the ACBr configuration and saves it with ConfigGravar.
    ''' The component is closed if any step fails, so it cannot be used afterwards.
    ''' </summary>
    Public Sub CarregaConfig()
        Try


            NFSe.Config.AdicionarLiteral = True
            ' Production is set here and again in Emissao after the INI is loaded.
            NFSe.Config.Ambiente = TipoAmbiente.taProducao
            ' Only a license whose city is exactly "SAO PAULO" is accepted; every other value,
            ' including a different spelling or accented form, aborts the configuration.
            Select Case licenca.Cliente(0).Endereco.Cidade
                Case "SAO PAULO"
                    NFSe.Config.CodigoMunicipio = 3550308
                Case Else
                    Throw New Exception("Cidade não homologada!")
            End Select

            NFSe.Config.ConsultaAposCancelar = True
            NFSe.Config.ConsultaLoteAposEnvio = True
            ' The certificate file is looked up under the application's Certificado folder, by the
            ' file name kept in the store configuration.
            NFSe.Config.DFe.ArquivoPFX = Application.StartupPath & "\Certificado\" & configuracao.Geral.CertificadoProvedor
            NFSe.Config.DFe.Senha = configuracao.Geral.CertificadoSenha
            NFSe.Config.DFe.NumeroSerie = ""
            NFSe.Config.DFe.SSLCryptLib = SSLCryptLib.cryWinCrypt
            NFSe.Config.DFe.SSLHttpLib = SSLHttpLib.httpWinHttp
            NFSe.Config.DFe.SSLXmlSignLib = SSLXmlSignLib.xsLibXml2
            NFSe.Config.DFe.UF = licenca.Cliente(0).Endereco.Estado

            NFSe.Config.Emissor.CNPJ = licenca.Cliente(0).DadosFiscais.Cnpj
            NFSe.Config.Emissor.Email = licenca.Cliente(0).DadosFiscais.EmailAdm
            NFSe.Config.Emissor.NomeFantasia = licenca.Cliente(0).DadosFiscais.Fantasia
            NFSe.Config.Emissor.RazaoSocial = licenca.Cliente(0).DadosFiscais.RazaoSocial
            ' The DDD and the landline are joined with no separator.
            NFSe.Config.Emissor.Telefone = licenca.Cliente(0).DadosFiscais.DddFixo + licenca.Cliente(0).DadosFiscais.TelefoneFixo
            NFSe.Config.Emissor.WebSite = licenca.Cliente(0).DadosFiscais.Site

            ' The Emitente block repeats the CNPJ and corporate name already set on Emissor.
            NFSe.Config.Emitente.CNPJ = licenca.Cliente(0).DadosFiscais.Cnpj
            NFSe.Config.Emitente.InscMun = licenca.Cliente(0).DadosFiscais.InscricaoMunicipal
            NFSe.Config.Emitente.RazSocial = licenca.Cliente(0).DadosFiscais.RazaoSocial
            NFSe.Config.Emitente.Dados.Bairro = licenca.Cliente(0).Endereco.Bairro
            NFSe.Config.Emitente.Dados.CEP = licenca.Cliente(0).Endereco.Cep
            NFSe.Config.Emitente.Dados.Complemento = licenca.Cliente(0).Endereco.Complemento
            NFSe.Config.Emitente.Dados.Endereco = licenca.Cliente(0).Endereco.Endereco

            NFSe.Config.SalvarArq = True
            NFSe.Config.PathSchemas = Application.StartupPath & "\Sat\NFSe\Schemas\NFSe"
            ' Emissao later reads the provider reply from this folder as "<lote>-rec.xml", so this
            ' path and the one in Emissao must stay the same.
            NFSe.Config.PathSalvar = Application.StartupPath & "\Sat\NFSe\Log"
            NFSe.Config.PathNFSe = Application.StartupPath & "\Sat\NFSe\Recibos"

            ' TratamentoRetorno uploads "<numeroNota>-nfse.xml" and "-nfse.pdf" from this folder,
            ' so the PDF path must match it.
            NFSe.Config.DANFSe.PathPDF = Application.StartupPath & "\Sat\NFSe\Recibos\Notas"

            ' A logo is set only when a JPG named after the store id exists in TempImg; without
            ' one, PathLogo keeps whatever value it had before.
            If IO.File.Exists(Application.StartupPath & "\TempImg\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg") Then
                NFSe.Config.DANFSe.PathLogo = Application.StartupPath & "\TempImg\" & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"
            End If

            NFSe.Config.LayoutNFSe = LayoutNFSe.lnfsProvedor

            NFSe.Config.Principal.LogNivel = NivelLog.logNenhum
            NFSe.Config.Principal.LogPath = Application.StartupPath & "\Sat\NFSe\Log"

            ' Writes the settings above to the component's configuration file.
            NFSe.ConfigGravar("")

        Catch ex As Exception
            NFSe.Close()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends one RPS described by the INI file at caminhoArquivo and returns the server paths of
    ''' the resulting XML and PDF. Any failure closes the component and propagates; a provider
    ''' rejection surfaces as an exception from TratamentoRetorno after the rejection has been
    ''' recorded.
    ''' </summary>
    Public Function Emissao(caminhoArquivo As String, parametros As cls_fiscal_parametro) As retornoDFe
        Try

            Dim xmlDoc As New Xml.XmlDocument
            Dim mRetEnv As NFSeRetornoRPS
            Dim numLote As Long
            Dim mJSONString As String

            ' Each emission takes a new lote number from GetLote. The same number names the reply
            ' file read below and is saved in numero_lote.
            numLote = GetLote()

            _caminhoArquivoTemp = caminhoArquivo
            NFSe.CarregarINI(caminhoArquivo)
            NFSe.Config.Ambiente = TipoAmbiente.taProducao

            ' The text returned by Emitir is not used. The result is read from the reply XML that
            ' the component writes to the log folder.
            Dim resp As String = NFSe.Emitir(numLote, 0, False)
            ' Waits three seconds before opening the reply file for this lote.
            Threading.Thread.Sleep(3000)
            xmlDoc.Load(Application.StartupPath & "\Sat\NFSe\Log\" & numLote & "-rec.xml")
            ' Json.NET turns the XmlDocument into JSON whose property names are the XML element
            ' names. Deserializing that JSON into NFSeRetornoRPS therefore only fills properties
            ' whose names match the reply's elements, such as RetornoEnvioLoteRPS.
            mJSONString = JsonConvert.SerializeObject(xmlDoc)
            mRetEnv = JsonConvert.DeserializeObject(Of NFSeRetornoRPS)(mJSONString)

            Dim ret As retornoDFe = TratamentoRetorno(mRetEnv, parametros, numLote)

            Return ret
        Catch ex As Exception
            NFSe.Close()
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Records the provider reply in gw_nfse_notas, and on success uploads the files and registers
    ''' the note in the main fiscal table. The database update runs before any error is thrown, so
    ''' both outcomes are saved.
    ''' </summary>
    Private Function TratamentoRetorno(retorno As NFSeRetornoRPS, parametros As cls_fiscal_parametro, numeroLote As Long) As retornoDFe
        Try
            Dim msgError As String = ""
            Dim codError As String = ""
            Dim notaGerada As Boolean = False
            Dim numeroNota As Long = 0
            Dim codigoVerificacao As String = ""
            Dim linkNota As String = ""

            Dim pathRelativoPdf As String
            Dim caminhoRelativoXml As String
            Dim arquivos As New List(Of String)


            ' A missing reply, or one without a RetornoEnvioLoteRPS element, is rejected before
            ' anything is written.
            If IsNothing(retorno) Then
                Throw New Exception("Retorno do provedor inválido!")
            End If

            If IsNothing(retorno.RetornoEnvioLoteRPS) Then
                Throw New Exception("Retorno do provedor inválido!")
            End If

            ' When the reply has both an alert and an error, the alert's code and description are
            ' the ones saved.
            If Not IsNothing(retorno.RetornoEnvioLoteRPS.Erro) Or Not IsNothing(retorno.RetornoEnvioLoteRPS.Alerta) Then
                If Not IsNothing(retorno.RetornoEnvioLoteRPS.Alerta) Then
                    codError = retorno.RetornoEnvioLoteRPS.Alerta.Codigo
                    msgError = utilitarios.RemoveAcentuacao(retorno.RetornoEnvioLoteRPS.Alerta.Descricao, False, True, 200, False, False, False, False, False)
                Else
                    codError = retorno.RetornoEnvioLoteRPS.Erro.Codigo
                    msgError = utilitarios.RemoveAcentuacao(retorno.RetornoEnvioLoteRPS.Erro.Descricao, False, True, 200, False, False, False, False, False)
                End If
            Else
                notaGerada = True
                ' Only on this branch are the note number and verification code read, the PDF
                ' printed and the public link built. Otherwise numeroNota stays 0.
                numeroNota = retorno.RetornoEnvioLoteRPS.ChaveNFeRPS.ChaveNFe.NumeroNFe
                codigoVerificacao = retorno.RetornoEnvioLoteRPS.ChaveNFeRPS.ChaveNFe.CodigoVerificacao
                NFSe.ImprimirPDF()
                ' The total service value is formatted with two decimals and all "." characters
                ' are removed before it is passed to LinkNFSe. The "LinkNFSe: " prefix, including
                ' the space, is then stripped from the result.
                linkNota = NFSe.LinkNFSe(numeroNota, codigoVerificacao, "", utilitarios.FormataMoedaMysql(retorno.RetornoEnvioLoteRPS.Cabecalho.InformacoesLote.ValorTotalServicos, 2, True).Replace(".", ""))
                linkNota = linkNota.Replace("LinkNFSe: ", "")
            End If

            ' The component is closed here on both success and failure, before the database work.
            NFSe.Close()

            ' The paths are built from the store id and note number. After a rejection numeroNota
            ' is 0, so the stored paths end in "/0-nfse.pdf" and "/0-nfse.xml".
            pathRelativoPdf = "/GwApiPdv/content/gwfiscal/nfse/emitidas" & "/" & parametros.IdLoja & "/" & numeroNota & "-nfse.pdf"
            caminhoRelativoXml = "/GwApiPdv/content/gwfiscal/nfse/emitidas" & "/" & parametros.IdLoja & "/" & numeroNota & "-nfse.xml"


            ' The update targets the non-deleted row for this store whose numero_controle equals
            ' parametros.NumeroPedido, which is the draft that Gravar created. gerado becomes 1
            ' only on success. The date and the provider's lote number are read from the reply
            ' header on both branches.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_nfse_notas set codigo_erro='" & TextoSql(codError) & "',descricao_erro='" & TextoSql(msgError) & "'," &
                                                     "data_hora_geracao='" & utilitarios.FormataDataHoraMysql(retorno.RetornoEnvioLoteRPS.Cabecalho.InformacoesLote.DataEnvioLote) & "'," &
                                                     "numero_lote_retorno='" & TextoSql(CStr(retorno.RetornoEnvioLoteRPS.Cabecalho.InformacoesLote.NumeroLote)) & "'," &
                                                     "numero_lote='" & numeroLote & "'," &
                                                     "numero_nfse='" & numeroNota & "'," &
                                                     "codigo_verificacao='" & TextoSql(codigoVerificacao) & "'," &
                                                     "link_nota='" & TextoSql(linkNota) & "'," &
                                                     "caminho_pdf='" & TextoSql(pathRelativoPdf) & "'," &
                                                     "caminho_xml='" & TextoSql(caminhoRelativoXml) & "'," &
                                                     "gerado='" & IIf(notaGerada, 1, 0) & "'" &
                                                     " where excluido=0 and idloja='" & TextoSql(CStr(parametros.IdLoja)) & "' and numero_controle='" & TextoSql(CStr(parametros.NumeroPedido)) & "'",
                                                     CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")


            ' The exception message is the accent-stripped description already saved in the row.
            If Not String.IsNullOrEmpty(codError) Then
                Throw New Exception(msgError)
            End If

            'UPLOAD DOS DADOS PARA O SERVIDOR
            arquivos.Add("GwFiscal")
            ' These segments, followed by the store id, become the folder path on the server.
            ' CriaPastaProvedorIIS must run before the two uploads that write into it.
            arquivos.Add("NFSE")
            arquivos.Add("EMITIDAS")
            arquivos.Add(parametros.IdLoja)
            utilitarios.CriaPastaProvedorIIS(arquivos)
            utilitarios.SalvaArquivoParaServidor("GwFiscal\NFSE\EMITIDAS\" & parametros.IdLoja & "\", Application.StartupPath & "\Sat\NFSe\Recibos\Notas\" & numeroNota & "-nfse.xml")
            utilitarios.SalvaArquivoParaServidor("GwFiscal\NFSE\EMITIDAS\" & parametros.IdLoja & "\", Application.StartupPath & "\Sat\NFSe\Recibos\Notas\" & numeroNota & "-nfse.pdf")


            'grava dados na tabela principal de notas fiscais
            utilitarios.FiscalGravaDadosFiscal(parametros.IdLoja,
                                               licenca.Cliente(0).DadosFiscais.Fantasia,
                                               licenca.Cliente(0).DadosFiscais.RazaoSocial,
                                               licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                               parametros.NumeroPedido,
                                               Nothing,
                                               parametros.CodigoOperador,
                                               parametros.NomeOperador,
                                               utilitarios.FormataDataHoraMysql(retorno.RetornoEnvioLoteRPS.Cabecalho.InformacoesLote.DataEnvioLote),
                                               utilitarios.FormataDataMysql(retorno.RetornoEnvioLoteRPS.Cabecalho.InformacoesLote.DataEnvioLote),
                                               EmissorFiscalEnum.NFSE,
                                               parametros.NfeSerie,
                                               parametros.NfeNumero,
                                               "",
                                               retorno.RetornoEnvioLoteRPS.Cabecalho.InformacoesLote.ValorTotalServicos,
                                               StatusOperacaoEnum.Aprovado,
                                               numeroNota,
                                               pathRelativoPdf,
                                               retorno.RetornoEnvioLoteRPS.Cabecalho.InformacoesLote.NumeroLote,
                                               retorno.RetornoEnvioLoteRPS.ChaveNFeRPS.ChaveNFe.CodigoVerificacao,
                                               HambienteTrabalhoEnum.Producao,
                                               "", ModuloVendaEnum.PDV,
                                               0, 0, "", "")

            ' Only the two server paths are set on the result. The note number and link are
            ' reported through the database.
            Dim ret As New retornoDFe
            ret.caminhoServidor = caminhoRelativoXml
            ret.caminhoServidorPdf = pathRelativoPdf

            Return ret
        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Cancels a previously issued note, identified by store and control number, and returns True
    ''' once the provider has accepted it. A provider refusal, a missing record or any file error
    ''' closes the component and throws.
    ''' </summary>
    Public Function CancelamentoNota(idLoja As Integer, numeroControle As Long, motivo As String, codigoOperador As Integer, nomeOperador As String) As Boolean
        Try
            Dim dtDados As DataTable
            ' A GUID-based name keeps concurrent cancellations from sharing files. For
            ' "<guid>.ini" the method uses Sat\NFSe\Tmp\<guid>.ini, result<guid>.ini and
            ' result<guid>.xml.
            Dim nomeArquivoIni As String = utilitarios.GetGuid() & ".ini"
            Dim xmlDoc As New Xml.XmlDocument
            Dim mJSONString As String
            Dim mRetCancela As NFSeRetornoCancelamento
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where idloja='" & idLoja & "' and numero_pedido='" & numeroControle & "' and emissor='NFSE'",
                                                               CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            ' The note must exist in gw_fiscal as an NFSE record before the NFS-e table is
            ' checked.
            If dtDados.Rows.Count = 0 Then
                Throw New Exception("Não foi possível encontrar a nota fiscal na tb gw_fiscal")
            End If
            ' dtDados is replaced by the generated, non-deleted gw_nfse_notas row. From here on,
            ' row 0 of this table feeds the INI and both updates.
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfse_notas where gerado=1 and excluido=0 and idloja='" & idLoja & "' and numero_controle='" & numeroControle & "'",
                                                               CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            If dtDados.Rows.Count = 0 Then
                Throw New Exception("Não foi possível encontrar a nota fiscal na tb gw_nfse_notas")
            End If
            GeraArquivoCancelamento(nomeArquivoIni, dtDados, motivo)
            NFSe.Close()
            ' The previous component is closed and a new one is created just for this
            ' cancellation.
            NFSe = New ACBrNFSe("", "")
            Dim resp As String = NFSe.Cancelar(Application.StartupPath & "\Sat\NFSe\Tmp\" & nomeArquivoIni)

            ' The text returned by Cancelar is appended to result<guid>.ini. The XmlRetorno key of
            ' its CancelarNFSe section is then copied into result<guid>.xml, which is the file
            ' parsed below.
            IO.File.AppendAllText(Application.StartupPath & "\Sat\NFSe\Tmp\" & "result" & nomeArquivoIni,
                                                    Environment.NewLine & resp)

            IO.File.AppendAllText(Application.StartupPath & "\Sat\NFSe\Tmp\" & "result" & nomeArquivoIni.Replace(".ini", ".xml"),
                                                    Environment.NewLine & utilitarios.LeArquivoINI("Sat\NFSe\Tmp\" & "result" & nomeArquivoIni, "CancelarNFSe", "XmlRetorno", ""))

            NFSe.Close()
            'carrega o xml retornado
            xmlDoc.Load(Application.StartupPath & "\Sat\NFSe\Tmp\" & "result" & nomeArquivoIni.Replace(".ini", ".xml"))
            mJSONString = JsonConvert.SerializeObject(xmlDoc)
            ' The XML-to-JSON-to-object conversion works as in Emissao, here into
            ' NFSeRetornoCancelamento.
            mRetCancela = JsonConvert.DeserializeObject(Of NFSeRetornoCancelamento)(mJSONString)
            TratamentoRetornoCancelamento(mRetCancela, dtDados, motivo, codigoOperador, nomeOperador)
            ' The three temporary files are deleted only when every step above succeeded. On an
            ' exception they stay in Sat\NFSe\Tmp.
            System.IO.File.Delete(Application.StartupPath & "\Sat\NFSe\Tmp\" & nomeArquivoIni)
            System.IO.File.Delete(Application.StartupPath & "\Sat\NFSe\Tmp\" & "result" & nomeArquivoIni)
            System.IO.File.Delete(Application.StartupPath & "\Sat\NFSe\Tmp\" & "result" & nomeArquivoIni.Replace(".ini", ".xml"))
            Return True
        Catch ex As Exception
            NFSe.Close()
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Saves the cancellation result in both tables and throws the provider's message if the
    ''' cancellation was refused. Here notaGerada means the cancellation succeeded: it sets excluido
    ''' to 1 in gw_fiscal and gw_nfse_notas, and a refusal writes 0.
    ''' </summary>
    Public Sub TratamentoRetornoCancelamento(retorno As NFSeRetornoCancelamento, dtDados As DataTable, motivo As String, codigoOperador As Integer, nomeOperador As String)
        Try

            Dim msgError As String = ""
            Dim codError As String = ""
            Dim notaGerada As Boolean = False
            Dim numeroNota As Long = 0
            Dim codigoVerificacao As String = ""
            Dim linkNota As String = ""


            If IsNothing(retorno) Then
                Throw New Exception("Retorno do provedor inválido!")
            End If


            ' A reply without a RetornoCancelamentoNFe element is rejected before either table is
            ' touched.
            If IsNothing(retorno.RetornoCancelamentoNFe) Then
                Throw New Exception("Retorno do provedor inválido!")
            End If


            If Not IsNothing(retorno.RetornoCancelamentoNFe.Erro) Or Not IsNothing(retorno.RetornoCancelamentoNFe.Alerta) Then
                ' As in TratamentoRetorno, an alert takes precedence over an error when both are
                ' present.
                If Not IsNothing(retorno.RetornoCancelamentoNFe.Alerta) Then
                    codError = retorno.RetornoCancelamentoNFe.Alerta.Codigo
                    msgError = utilitarios.RemoveAcentuacao(retorno.RetornoCancelamentoNFe.Alerta.Descricao, False, True, 200, False, False, False, False, False)
                Else
                    codError = retorno.RetornoCancelamentoNFe.Erro.Codigo
                    msgError = utilitarios.RemoveAcentuacao(retorno.RetornoCancelamentoNFe.Erro.Descricao, False, True, 200, False, False, False, False, False)
                End If
            Else
                'sucesso
                msgError = ""
                notaGerada = True
            End If

            ' The gw_fiscal record is found through the numero_controle and idloja of the
            ' gw_nfse_notas row, and numero_nfse is saved as the cancellation document number. The
            ' operator, motivo and current date/time are written even when the provider refused.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set numero_cupom_cancelamento='" & TextoSql(CStr(dtDados.Rows(0)("numero_nfse"))) & "'," &
                                                     "cancelamento_codigo_operador='" & codigoOperador & "'," &
                                                     "cancelamento_nome_operador='" & TextoSql(nomeOperador) & "'," &
                                                     "cancelamento_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                     "cancelamento_data='" & utilitarios.ObterDataAtualPadraoMysql() & "'," &
                                                     "excluido='" & IIf(notaGerada, 1, 0) & "'," &
                                                     "cancelamento_motivo='" & TextoSql(motivo) & "'" &
                                                     " where numero_pedido='" & TextoSql(CStr(dtDados.Rows(0)("numero_controle"))) & "' and idloja='" & TextoSql(CStr(dtDados.Rows(0)("idloja"))) & "' and emissor='NFSE'",
                                                     CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")


            ' The gw_nfse_notas row is updated by its id. A refused cancellation keeps excluido=0,
            ' so the note can be cancelled again.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_nfse_notas set excluido=" & IIf(notaGerada, 1, 0) & "," &
                                                     "cancelamento_codigo_erro='" & TextoSql(codError) & "'," &
                                                     "cancelamento_error='" & TextoSql(msgError) & "'," &
                                                     "cancelamento_data_hora='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                     "cancelamento_motivo='" & TextoSql(motivo) & "'," &
                                                     "cancelamento_codigo_operador='" & codigoOperador & "'," &
                                                     "cancelamento_nome_operador='" & TextoSql(nomeOperador) & "'" &
                                                     " where id='" & TextoSql(CStr(dtDados.Rows(0)("id"))) & "'",
                                                     CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")

            ' Both updates are already saved when this exception is raised.
            If notaGerada = False Then
                Throw New Exception(msgError)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Writes the CancelarNFSe section that Cancelar reads. Each value comes from row 0 of the
    ''' gw_nfse_notas table passed in. The path here is relative, while CancelamentoNota passes the
    ''' component an absolute path under Application.StartupPath, and both must name the same file.
    ''' </summary>
    Private Sub GeraArquivoCancelamento(nomeArquivo As String, dtDados As DataTable, motivo As String)
        Try
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "NumeroNFSe", dtDados.Rows(0)("numero_nfse"))
            ' The emission date is written in the format produced by FormataDataBrasil.
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "DataEmissaoNFSe", utilitarios.FormataDataBrasil(dtDados.Rows(0)("data_emissao")))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "CodCancelamento", "1")
            ' The motivo passes through RemoveAcentuacao with a limit argument of 100.
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "MotCancelamento", utilitarios.RemoveAcentuacao(motivo, False, True, 100, True, True, False, False, False))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "NumeroLote", dtDados.Rows(0)("numero_lote"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "NumeroRps", dtDados.Rows(0)("numero_rps"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "SerieRps", dtDados.Rows(0)("serie_rps"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "ValorNFSe", utilitarios.FormataMoedaMysql(dtDados.Rows(0)("valores_valor_servico"), 2, True))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "CodVerificacao", dtDados.Rows(0)("codigo_verificacao"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "email", dtDados.Rows(0)("prestador_email"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "CodServ", dtDados.Rows(0)("servico_codigo_servico"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "CancelarNFSe", "Tipo", "1")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Produces a unique number by inserting a GUID-tagged row into gw_nfse_lote and reading back
    ''' the id the table assigned. The row is deleted right away, so the table holds only rows in
    ''' use. Looking the row up by GUID lets concurrent callers each find their own id.
    ''' </summary>
    Public Function GetLote() As Integer
        Try
            Dim guid As String = utilitarios.GetGuid()
            Dim dt As DataTable

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfse_lote (guid) values ('" & guid & "')",
                                                     CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")

            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfse_lote where guid='" & guid & "'",
                                                          CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")

            ' If the insert left no row to find, no number is returned.
            If dt.Rows.Count = 0 Then
                Throw New Exception("Error ao gera o numero do lote!")
            End If

            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nfse_lote where id='" & dt.Rows(0)("id") & "'",
                                                     CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")

            Return CLng(dt.Rows(0)("id"))
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Sub ValidacaoDados()
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Validates the customer and service, fills in any missing control, series or RPS numbers, and
    ''' saves the draft note. It returns the control number, which Emissao's parameters must carry
    ''' as NumeroPedido for the later update to find this row. Any value of 0 or less counts as
    ''' missing. For example, numCtrl=0, numSerieRps=5 and numRps=0 keep series 5 and draw the other
    ''' two from GetLote and GetNumeroRps.
    ''' </summary>
    Public Function Gravar(idLoja As Long, codigoOperador As Integer, nomeOperador As String, numCtrl As Long, numSerieRps As Integer, numRps As Integer, dataEmissao As Date,
                     codigoCliente As Long, codigoServico As Long, descricao As String, numVendas As Long, setorVendas As SetorReferencia, valorNFSe As Decimal, mesAno As Date) As Integer
        Try

            ' Switches the license data to the given store, so every later Cliente(0) read
            ' reflects that store.
            licenca.AlteraDadosEmpresa(idLoja)

            Dim dadosPrestador As cls_cep = utilitarios.ConsultaCep(licenca.Cliente(0).Endereco.Cep)

            If IsNothing(dadosPrestador) Then
                Throw New Exception("Erro ao consultar o cep do prestador")
            End If

            ' cadastro.Cliente and cadastro.Produtos keep the loaded records. GravaNFSe and the
            ' two validators read them, so they must be called only after these loads.
            cadastro.Cliente.IdLoja = idLoja
            cadastro.Cliente.CodigoCliente = codigoCliente
            If Not cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then
                Throw New Exception("Cliente não encontrado no cadastro!")
            End If
            ValidaCliente()

            cadastro.Produtos.IdLoja = idLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoServico
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Mysql, True, True, False, False, "", False) Then
                Throw New Exception("Produto/Serviço não cadastrado!")
            End If

            ValidaServico()

            'DADOS DINAMICOS
            If numCtrl <= 0 Then
                numCtrl = GetLote()
            End If

            If numSerieRps <= 0 Then
                numSerieRps = GetSerieRps(idLoja)
            End If

            If numRps <= 0 Then
                numRps = GetNumeroRps(idLoja)
            End If

            ' The numbers actually used are kept for NumerRps and NumSerie before the draft is
            ' written.
            _numerRps = numRps
            _numSerie = numSerieRps

            GravaNFSe(idLoja, codigoOperador, nomeOperador, numCtrl, numSerieRps, numRps, dataEmissao, descricao, numVendas, setorVendas, valorNFSe, mesAno)

            Return numCtrl
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Finds or creates the draft row for this store, control number, series and RPS, then
    ''' overwrites all of its provider, customer, service and value columns. Calling it again with
    ''' the same numbers updates the same draft and adds no row, as long as the draft is still
    ''' ungenerated and not deleted.
    ''' </summary>
    Private Sub GravaNFSe(idLoja As Long, codigoOperador As Integer, nomeOperador As String, numCtrl As Long, numSerieRps As Integer, numRps As Integer, dataEmissao As Date,
                     descricao As String, numVendas As Long, setorVendas As SetorReferencia, valorNFSe As Decimal, mesAno As Date)
        Try
            Dim dt As DataTable
            Dim tipoTomador As TipoPessoaNFSe

            'VERIFICA SE O CLIENTE É DE SÃO PAULO OU DE FORA
            Select Case cadastro.Cliente.TipoPessoaEnum
                Case TipoPessoaEnum.juridica
                    tipoTomador = TipoPessoaNFSe.JuridicoFora
                Case TipoPessoaEnum.fisica
                    If utilitarios.RemoveAcentuacao(cadastro.Cliente.EnderecoAtivoCidade) = utilitarios.RemoveAcentuacao(licenca.Cliente(0).Endereco.Cidade) Then
                        tipoTomador = TipoPessoaNFSe.PF
                    Else
                        tipoTomador = TipoPessoaNFSe.FisicoFora
                    End If
            End Select

            ' Both CEP lookups must succeed, because their ibge values fill the municipality
            ' columns.
            Dim dadosTomador As cls_cep = utilitarios.ConsultaCep(cadastro.Cliente.EnderecoAtivoCep)
            Dim dadosPrestador As cls_cep = utilitarios.ConsultaCep(licenca.Cliente(0).Endereco.Cep)

            If IsNothing(dadosTomador) Then
                Throw New Exception("Erro ao consultar o cep do tomador")
            End If

            If IsNothing(dadosPrestador) Then
                Throw New Exception("Erro ao consultar o cep do prestador")
            End If

            ' descricao must not be Nothing. Text longer than 199 characters is cut to its first
            ' 199, so a 250-character description keeps 199.
            If descricao.Length > 199 Then
                descricao = descricao.Substring(0, 199)
            End If

            ' Only a draft (gerado=0, excluido=0) matches, so an issued or deleted note with the
            ' same numbers leads to a new row.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfse_notas where excluido=0 and idloja='" & idLoja & "' and numero_controle='" & numCtrl & "' and gerado=0 and serie_rps='" & numSerieRps & "' and numero_rps='" & numRps & "'",
                                                          CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            If dt.Rows.Count = 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfse_notas (idloja,numero_controle,serie_rps,numero_rps) values ('" & idLoja & "','" & numCtrl & "','" & numSerieRps & "','" & numRps & "')",
                                                         CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfse_notas where excluido=0 and idloja='" & idLoja & "' and numero_controle='" & numCtrl & "' and gerado=0 and serie_rps='" & numSerieRps & "' and numero_rps='" & numRps & "'",
                                                              CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            End If

            If dt.Rows.Count = 0 Then
                Throw New Exception("Erro ao gera e obter os dados da nota fiscal!")
            End If

            ' Numeric values are concatenated directly and text goes through TextoSql.
            ' prestador_regime is 9 and prestador_optante_sn is 1 for a Simples company, and 7 and
            ' 0 otherwise. iss_retido is 1 only when the product's NfseIssRetido is exactly "SIM",
            ' and 2 otherwise. mes_ano pads the month to two digits, so month 3 becomes "03/"
            ' followed by the year. Both data_emissao and data_competencia use the date part of
            ' dataEmissao.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_nfse_notas set fantasia='" & TextoSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "'," &
                                                     "razao='" & TextoSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "'," &
                                                     "data_hora='" & utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                     "codigo_operador='" & codigoOperador & "'," &
                                                     "nome_operador='" & TextoSql(nomeOperador) & "'," &
                                                     "serie_rps='" & numSerieRps & "'," &
                                                     "numero_rps='" & numRps & "'," &
                                                     "tipo_cupom=3," &
                                                     "numero_venda='" & numVendas & "'," &
                                                     "setor_venda='" & setorVendas.ToString & "'," &
                                                     "data_emissao='" & utilitarios.FormataDataMysql(dataEmissao.Date) & "'," &
                                                     "data_competencia='" & utilitarios.FormataDataMysql(dataEmissao.Date) & "'," &
                                                     "prestador_regime=" & IIf(licenca.Cliente(0).DadosFiscais.RegimeEmpresa = GwLicenca.RegimeEmpresaEnum.Simples, 9, 7) & "," &
                                                     "prestador_optante_sn=" & IIf(licenca.Cliente(0).DadosFiscais.RegimeEmpresa = GwLicenca.RegimeEmpresaEnum.Simples, 1, 0) & "," &
                                                     "prestador_cnpj='" & TextoSql(licenca.Cliente(0).DadosFiscais.Cnpj) & "'," &
                                                     "prestador_inscricao_municipal='" & TextoSql(licenca.Cliente(0).DadosFiscais.InscricaoMunicipal) & "'," &
                                                     "prestador_razao_social='" & TextoSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "'," &
                                                     "prestador_fantasia='" & TextoSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "'," &
                                                     "prestador_logradouro='" & TextoSql(licenca.Cliente(0).Endereco.Endereco) & "'," &
                                                     "prestador_logradouro_numero='" & TextoSql(licenca.Cliente(0).Endereco.Numero) & "'," &
                                                     "prestador_logradouro_complemento='" & TextoSql(licenca.Cliente(0).Endereco.Complemento) & "'," &
                                                     "prestador_logradouro_bairro='" & TextoSql(licenca.Cliente(0).Endereco.Bairro) & "'," &
                                                     "prestador_logradouro_cidade='" & TextoSql(licenca.Cliente(0).Endereco.Cidade) & "'," &
                                                     "prestador_logradouro_uf='" & TextoSql(licenca.Cliente(0).Endereco.Uf) & "'," &
                                                     "prestador_logradouro_cep='" & TextoSql(licenca.Cliente(0).Endereco.Cep) & "'," &
                                                     "prestador_codigo_municipio='" & TextoSql(dadosPrestador.ibge) & "'," &
                                                     "prestador_telefone='" & TextoSql(licenca.Cliente(0).DadosFiscais.DddFixo & licenca.Cliente(0).DadosFiscais.TelefoneFixo) & "'," &
                                                     "prestador_email='" & TextoSql(licenca.Cliente(0).DadosFiscais.EmailAdm) & "'," &
                                                     "tomador_tipo=" & tipoTomador & "," &
                                                     "tomador_cnpj_cpf='" & TextoSql(cadastro.Cliente.CpfCnpj) & "'," &
                                                     "tomador_inscricao_municipal='" & TextoSql(cadastro.Cliente.InscricaoMunicipal) & "'," &
                                                     "tomador_inscricao_estadual='" & TextoSql(cadastro.Cliente.InscricaoEstadual) & "'," &
                                                     "tomador_razao_social='" & TextoSql(cadastro.Cliente.Sobrenome) & "'," &
                                                     "tomador_fantasia='" & TextoSql(cadastro.Cliente.Nome) & "'," &
                                                     "tomador_logradouro='" & TextoSql(cadastro.Cliente.EnderecoAtivoEndereco) & "'," &
                                                     "tomador_logradouro_numero='" & TextoSql(cadastro.Cliente.EnderecoAtivoNumero) & "'," &
                                                     "tomador_logradouro_complemento='" & TextoSql(cadastro.Cliente.EnderecoAtivoComplemento) & "'," &
                                                     "tomador_logradouro_bairro='" & TextoSql(cadastro.Cliente.EnderecoAtivoBairro) & "'," &
                                                     "tomador_logradouro_cidade='" & TextoSql(cadastro.Cliente.EnderecoAtivoCidade) & "'," &
                                                     "tomador_logradouro_uf='" & TextoSql(cadastro.Cliente.EnderecoAtivoUf) & "'," &
                                                     "tomador_logradouro_cep='" & TextoSql(cadastro.Cliente.EnderecoAtivoCep) & "'," &
                                                     "tomador_codigo_municipio='" & TextoSql(dadosTomador.ibge) & "'," &
                                                     "tomador_telefone='" & TextoSql(cadastro.Cliente.DddAtivo & cadastro.Cliente.TelefoneAtivo) & "'," &
                                                     "tomador_email='" & TextoSql(cadastro.Cliente.EmailEmpresa) & "'," &
                                                     "servico_codigo_servico='" & cadastro.Produtos.DadosGerais.CodigoProduto & "'," &
                                                     "servico_item_servico='" & TextoSql(cadastro.Produtos.DadosFiscal.NfseCodigoServico) & "'," &
                                                     "servico_descricao='" & TextoSql(descricao) & "'," &
                                                     "valores_valor_servico='" & utilitarios.FormataMoedaMysql(valorNFSe, 2, True) & "'," &
                                                     "servico_valor_deducoes=0,servico_aliquota_deducoes=0" &
                                                     ",servico_desconto_incodicionado=0,servico_desconto_condicionado=0" &
                                                     ",servico_valor_recebido='" & utilitarios.FormataMoedaMysql(valorNFSe, 2, True) & "'," &
                                                     "iss_retido='" & IIf(cadastro.Produtos.DadosFiscal.NfseIssRetido = "SIM", 1, 2) & "'," &
                                                     "mes_ano='" & utilitarios.PreencheValorComCaracter(mesAno.Month, "0", 2, PosicaoConteudo.A_esquerda) & "/" & mesAno.Year & "'," &
                                                     "tomador_codigo_cliente='" & cadastro.Cliente.CodigoCliente & "' where id='" & dt.Rows(0)("id") & "'",
                                                     CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' The service's NFS-e code is required, because GravaNFSe writes it to servico_item_servico.
    ''' </summary>
    Private Sub ValidaServico()
        Try
            If String.IsNullOrEmpty(cadastro.Produtos.DadosFiscal.NfseCodigoServico) Then
                Throw New Exception("Código do serviço não preenchido!")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' For individuals and legal entities the CPF/CNPJ must pass ValidacaoCPFCNPJ; other person
    ''' types skip that check. The customer's CEP must resolve in every case.
    ''' </summary>
    Private Sub ValidaCliente()
        Try

            Select Case cadastro.Cliente.TipoPessoaEnum
                Case TipoPessoaEnum.fisica
                    If Not utilitarios.ValidacaoCPFCNPJ(cadastro.Cliente.CpfCnpj) Then
                        Throw New Exception("Cpf inválido!")
                    End If
                Case TipoPessoaEnum.juridica
                    If Not utilitarios.ValidacaoCPFCNPJ(cadastro.Cliente.CpfCnpj) Then
                        Throw New Exception("Cnpj inválido!")
                    End If
            End Select

            Dim dadosTomador As cls_cep = utilitarios.ConsultaCep(cadastro.Cliente.EnderecoAtivoCep)

            If IsNothing(dadosTomador) Then
                Throw New Exception("Erro ao consultar o cep do tomador")
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the id of the store's newest gw_nfse_serie row, creating a GUID-tagged row when the
    ''' store has none. The id column is returned, not the serie column, and the row is kept.
    ''' </summary>
    Private Function GetSerieRps(idLoja As Long) As Integer
        Try
            Dim guid As String = utilitarios.GetGuid()
            Dim dtDados As DataTable

            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select id, serie from gw_nfse_serie where idloja='" & idLoja & "' order by id desc",
                                                               CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            If dtDados.Rows.Count = 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfse_serie (guid,idloja) values ('" & guid & "','" & idLoja & "')",
                                                         CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select id,serie from gw_nfse_serie where guid='" & guid & "' order by id desc",
                                                                   CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            End If

            Return dtDados.Rows(0)("id")
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Like GetLote, it takes the id of a freshly inserted GUID-tagged row in gw_nfse_numero, but
    ''' this row is not deleted, so each call leaves one row behind. The id is returned, not the
    ''' aliased numero column.
    ''' </summary>
    Public Function GetNumeroRps(idLoja As Long) As Integer
        Try
            Dim quid As String = utilitarios.GetGuid()

            Dim dtRps As DataTable

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfse_numero (guid) values ('" & quid & "')",
                                                     CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            dtRps = utilitarios.RealizaConecaoMysqlDataTable("select id,numero as serie from gw_nfse_numero where guid='" & quid & "'",
                                                             CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")

            If dtRps.Rows.Count > 0 Then
                Return dtRps.Rows(0)("id")
            End If

            Throw New Exception("erro ao gera o numero rps")

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds the public link for an issued note, found in gw_fiscal by chave_nfe_nfce equal to
    ''' numeroNota; the oldest match is used. dig_val is passed as the verification code. Without a
    ''' match it returns an empty string. Only "LinkNFSe:" without the following space is stripped
    ''' here, so the result can start with a space.
    ''' </summary>
    Public Function GetLinkPrefeitura(idLoja As Integer, numeroNota As Integer) As String
        Try
            Dim dtDados As New DataTable
            Dim linkNFSE As String = ""

            'obtem dados da nota fiscal
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select valor,dig_val,data_emissor,chave_nfe_nfce,emissor from gw_fiscal " &
                          "where idloja='" & idLoja & "' and emissor='NFSE' and chave_nfe_nfce='" & numeroNota & "' order by data_emissor asc",
                          CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")

            If dtDados.Rows.Count > 0 Then
                linkNFSE = NFSe.LinkNFSe(dtDados.Rows(0)("chave_nfe_nfce"),
                              dtDados.Rows(0)("dig_val"),
                              "",
                              utilitarios.FormataMoedaMysql(dtDados.Rows(0)("valor"), 2, True))
            End If

            Return linkNFSE.Replace("LinkNFSe:", "")

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Prepares text for a single-quoted MySQL literal by doubling backslashes and then single
    ''' quotes, so "it's" becomes "it''s" and "a\b" becomes "a\\b". Nothing becomes an empty string.
    ''' </summary>
    Private Function TextoSql(valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
