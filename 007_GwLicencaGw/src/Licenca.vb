' Keeps a per-machine software licence in step with a remote provider and a local encrypted
' settings file. Licence, branch and franchise data are fetched over HTTP with RestSharp, written
' as encrypted section/key/value triples by GravaArquivoLicenca, and read back by
' ObterDadosLicencaAsync into the Cliente list, where index 0 is the main company and later
' entries are branches. ValidacaoLicenca is the normal entry point: it loads the file, checks the
' stored machine identifier against this computer, then re-authenticates through SetAutenticacao,
' which is the only caller of the private file writer. Writing the file also registers the
' idloja/pc pair in a MySQL control table, which ControleValidaPcNaRedeEstaEmUsoPorOutroAsync
' later reads to detect another machine using the same pc slot. The DataTable properties are
' filled only by GetLicenca or ConsultaChaveSistema and feed the listing and formatting methods.
Imports System.IO
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports GwEnum
Imports System.Data.SqlClient
Imports CytaRio
Imports System.Runtime.InteropServices
Imports GwUtil.Model
Imports GwOffice.Models
Imports System
Imports System.Windows.Forms

''' <summary>
''' Each instance keeps its own copies of licence data in fields that methods overwrite in place, so
''' a call that fails midway can leave some fields from the new request and others from the previous
''' one; most public methods either return True or throw, and wrap the error in a new exception
''' carrying only the message.
''' </summary>
Public Class Licenca
    ''' <summary>
    ''' After a successful ObterDadosLicenca, index 0 holds the main licence record and each later
    ''' index one stored branch; the list is cleared and rebuilt on every load, and
    ''' AlteraDadosEmpresa swaps entries in memory only, so a later load undoes that swap.
    ''' </summary>
    Public Cliente As New List(Of cls_dados_gerais)
    ''' <summary>
    ''' Helper used for the encryption of every INI section, key and value, for reading and writing
    ''' the licence file, and for the local MAC address and computer name.
    ''' </summary>
    Public utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Helper used for the HTTP calls, the MySQL control-table queries, the public IP lookup and
    ''' error logging; ValidacaoLicenca recreates it if it has become Nothing before logging.
    ''' </summary>
    Private utilitariosDll As New CytaRio.Funcoes
    ''' <summary>
    ''' Filled only by ControleValidaPcNaRedeEstaEmUsoPorOutroAsync, which resets it to an empty
    ''' string at the start of each check and sets a description of the other machine only when that
    ''' check returns True.
    ''' </summary>
    Private _ocorrencia As String
    Public Property Ocorrencia() As String
        Set(value As String)
            _ocorrencia = value
        End Set
        Get
            Return _ocorrencia
        End Get
    End Property
    ''' <summary>
    ''' Holds the four-character value produced by GerarSenhaMaster; it stays Nothing until that
    ''' method runs.
    ''' </summary>
    Private _senhaMaster As String
    Public Property SenhaMaster() As String
        Set(value As String)
            _senhaMaster = value
        End Set
        Get
            Return _senhaMaster
        End Get
    End Property

    ''' <summary>
    ''' Must be set before ConsultaChaveSistema, which rejects an empty value and inserts it
    ''' unencoded into the query string of its request.
    ''' </summary>
    Private _chaveLicenca As String
    Public Property ChaveLicenca() As String
        Set(value As String)
            _chaveLicenca = value
        End Set
        Get
            Return _chaveLicenca
        End Get
    End Property
    ''' <summary>
    ''' Licence rows as a DataTable, built from the provider's licence list by GetLicenca or from
    ''' the key lookup in ConsultaChaveSistema; rows can carry different pc values, and
    ''' CarregaListagemLicencaPorPc filters them by NumeroPc.
    ''' </summary>
    Private _dtDadosLicenca As DataTable
    Public Property DtDadosLicenca() As DataTable
        Set(value As DataTable)
            _dtDadosLicenca = value
        End Set
        Get
            Return _dtDadosLicenca
        End Get
    End Property
    ''' <summary>
    ''' Selects which licence rows CarregaListagemLicencaPorPc reports; that method throws while it
    ''' is zero or negative.
    ''' </summary>
    Private _numeroPc As Integer
    Public Property NumeroPc() As Integer
        Set(value As Integer)
            _numeroPc = value
        End Set
        Get
            Return _numeroPc
        End Get
    End Property
    ''' <summary>
    ''' Branch rows as a DataTable; GetLicenca replaces it on every success, while
    ''' ConsultaChaveSistema keeps the previous value when the branch response cannot be parsed.
    ''' </summary>
    Private _dtFiliais As DataTable
    Public Property DtFiliais() As DataTable
        Set(value As DataTable)
            _dtFiliais = value
        End Set
        Get
            Return _dtFiliais
        End Get
    End Property
    ''' <summary>
    ''' The initial literal is replaced in the constructor by UrlProvedorBase; only
    ''' ConsultaChaveSistema reads this property, while every other HTTP call builds its address
    ''' from UrlProvedorBase directly, so changing the property affects that one method alone.
    ''' </summary>
    Private _linkProvedor As String = "http://www.evrafen.com.br"
    Public Property LinkProvedor() As String
        Set(value As String)
            _linkProvedor = value
        End Set
        Get
            Return _linkProvedor
        End Get
    End Property
    ''' <summary>
    ''' Set wholesale by GetLicenca and ConsultaChaveSistema, but ObterDadosLicencaAsync only
    ''' creates it when Nothing and then appends the stored franchises without clearing it first.
    ''' </summary>
    Private _franquias As List(Of FranquiaModel)
    Public Property Franquias() As List(Of FranquiaModel)
        Set(value As List(Of FranquiaModel))
            _franquias = value
        End Set
        Get
            Return _franquias
        End Get
    End Property
    ''' <summary>
    ''' Pointing _linkProvedor at UrlProvedorBase keeps ConsultaChaveSistema on the same provider as
    ''' the RestSharp calls unless a caller sets LinkProvedor afterwards.
    ''' </summary>
    Public Sub New()
        _linkProvedor = UrlProvedorBase
    End Sub
    ''' <summary>
    ''' Last model deserialized from GetLicenca or SetAutenticacao; both replace it with an empty
    ''' model before sending, so a failed request leaves an empty model rather than the previous
    ''' response.
    ''' </summary>
    Private _dadosLicenca As gw_clientes_licencaModel
    Public Property DadosLicenca() As gw_clientes_licencaModel
        Set(value As gw_clientes_licencaModel)
            _dadosLicenca = value
        End Set
        Get
            Return _dadosLicenca
        End Get
    End Property
    ''' <summary>
    ''' Loads the local licence, rejects a different machine, then re-authenticates: with fewer than
    ''' five days left a failure is shown and expiry is rechecked, otherwise a failure is only
    ''' logged and the current file stays in use; visualizarFormularioDeMensagem set to False
    ''' suppresses every dialog but not the expiry exception.
    ''' </summary>
    Public Sub ValidacaoLicenca(Optional visualizarFormularioDeMensagem As Boolean = True)
        Try
            'Consultar chave do cliente
            'Verificar se existe algum arquivo de licença no computador
            'Gravar arquivo de licença no computador caso eão 
            'Ascociar senha ao computador
            Dim hoje As Date = Date.Now.Date
            Dim diasRestantesParaExpiracao As Double = 0.0
            Dim frmMensagem As New frm_mensagem
            ' Throws when the licence file is missing or unreadable, which reaches the outer catch
            ' and aborts validation before any date is examined.
            Call ObterDadosLicenca() 'obtem todos os dados da licença se estiver salvo no computador
            'Aqui realiza a validação da alteração do hard do computador
            ValidaMacLicencaComMacPc()

            ' Worked example: a due date ten days after today gives Days = 10 and takes the Else
            ' branch; three days gives 3 and takes the renewal branch; two days overdue gives -2,
            ' which also takes the renewal branch.
            Dim diferencaEmDias As TimeSpan = Me.Cliente(0).Datas.VencimentoSoftware.Subtract(hoje)
            diasRestantesParaExpiracao = diferencaEmDias.Days

            ' The test is strictly below 5, so an already expired licence also enters this branch
            ' and gets one authentication attempt before the expiry exception is considered.
            If diferencaEmDias.Days < 5 Then 'Autenticar assim q esteja com 5 dias para expiração
                ' A failed authentication is shown or silently dropped here and never stops the
                ' method; the decision on expiry is taken afterwards from the reloaded file.
                Try
                    AutenticaPc(Me.Cliente(0).DadosFiscais.CodigoLicencaLetras, Me.Cliente(0).DadosFiscais.NumeroCaixa)
                Catch ex As Exception
                    If visualizarFormularioDeMensagem = True Then
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    End If
                End Try
                'Obtem novamente os dados da sessão
                Call ObterDadosLicenca()
                ' Recomputed from the reloaded date; if authentication failed the file is
                ' unchanged and this repeats the earlier value.
                diferencaEmDias = Me.Cliente(0).Datas.VencimentoSoftware.Subtract(hoje)
                ' The dialog appears whenever the reloaded due date is still 0 to 5 days away,
                ' including exactly 5 days, and regardless of whether the authentication call
                ' threw; example: a renewal that moved the date to four days ahead still shows the
                ' message with "Restam 4".
                If diferencaEmDias.Days >= 0 And diferencaEmDias.Days <= 5 Then
                    If visualizarFormularioDeMensagem = True Then
                        frmMensagem.lblMsg1.Text = "Sr(a) Operador," & vbNewLine &
                        "Não foi possível realizar a autenticação do Sistema" & vbNewLine &
                        "Restam " & diferencaEmDias.Days & " dia(s) para o sistema expirar!" & vbNewLine & vbNewLine &
                    "Entre em contato com o seu administrador da rede" & vbNewLine &
                    "ou com o suporte técnico do sistema!" & vbNewLine & vbNewLine &
                    "Click no botão para fechar esta mensagem!"
                        frmMensagem.ShowDialog()
                    End If
                End If

                ' Only a negative difference after the reload ends the run; with -1 the caller
                ' receives this message rewrapped by the outer catch, with the due date appended
                ' as text.
                If diferencaEmDias.Days < 0 Then
                    Throw New Exception("Sistema expirado" & vbNewLine & "Data do vencimento: " & Me.Cliente(0).Datas.VencimentoSoftware)
                End If
            Else
                ' With five or more days left, authentication is refreshed but any error is
                ' written to the error log only, so a provider outage does not block startup while
                ' the date is far enough away.
                Try
                    'Autenticar quando não falte 5 dias para expiração
                    SetAutenticacao(Me.Cliente(0).DadosFiscais.CodigoLicencaLetras, Me.Cliente(0).DadosFiscais.NumeroCaixa) 'Autenticando o pc com data pc certo
                Catch ex As Exception 'Nao foi possivel autenticar o sistema
                    ' Guards the logging call in case the helper field was cleared; GravaErroGeral
                    ' receives the original exception text embedded in a new exception.
                    If IsNothing(utilitariosDll) = True Then utilitariosDll = New CytaRio.Funcoes
                    utilitariosDll.GravaErroGeral(New Exception("Não foi possível autenticar o sistema na abertura! " & vbNewLine & ex.ToString), ModuloSistema.DesenvolvimentoGeral,
                                                False) 'Grava o erro na pasta do modulo de licença

                End Try 'Autenticando o pc com data pc certo
            End If

        Catch ex As Exception
            ' Rewrapping keeps only the message, so callers see the text of expiry, mismatch or
            ' missing-file errors but not their original stack or type.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Asks the provider for the full licence of a client key and fills DadosLicenca,
    ''' DtDadosLicenca, DtFiliais and Franquias from the reply; unlike SetAutenticacao it does not
    ''' write the local file or touch the control table.
    ''' </summary>
    Public Sub GetLicenca(chaveCliente As String)
        Try
            Dim licenca As New gw_clientes_licencaModel
            _dadosLicenca = New gw_clientes_licencaModel
            Dim json As String
            ' Only cod_user is filled in the request model; the other properties are serialized
            ' with whatever defaults the model has.
            licenca.cod_user = chaveCliente
            json = JsonConvert.SerializeObject(licenca, Formatting.Indented)
            Dim rest As New RestRequest(Method.POST)
            rest.AddParameter("application/json", json, ParameterType.RequestBody)
            Dim response As IRestResponse
            ' The body travels as raw JSON through utilitariosDll.WebService; the numeric and
            ' boolean arguments are passed through unchanged.
            response = utilitariosDll.WebService(UrlProvedorBase & "/api/sistema/GetLicenca", rest, 0, False)
            If response.StatusCode = Net.HttpStatusCode.OK Then
                Dim jss As New JsonSerializerSettings()
                ' With PreserveReferencesHandling.All, Json.NET resolves $id and $ref markers in
                ' the reply, so repeated objects sent by reference are rebuilt as shared
                ' instances.
                jss.PreserveReferencesHandling = PreserveReferencesHandling.All
                _dadosLicenca = JsonConvert.DeserializeObject(Of gw_clientes_licencaModel)(response.Content.ToString, jss)
                ' The provider can answer HTTP 200 and still report an error inside the body, so
                ' the status inside retorno is checked before any of the data is used.
                If _dadosLicenca.retorno.status = GwOffice.EnumGw.TiposRetornos.Erro Then
                    Throw New Exception(_dadosLicenca.retorno.msg)
                End If
                ' The list is serialized back to JSON and deserialized as a DataTable; Json.NET's
                ' DataTable converter takes its columns from the JSON property names, which is why
                ' later code can read columns such as pc and mod_mesa by name.
                json = JsonConvert.SerializeObject(_dadosLicenca.licenca, Formatting.Indented)
                _dtDadosLicenca = JsonConvert.DeserializeObject(Of DataTable)(json)
                json = JsonConvert.SerializeObject(_dadosLicenca.filiais, Formatting.Indented)
                _dtFiliais = JsonConvert.DeserializeObject(Of DataTable)(json)
                ' The DataTables are fresh copies, but Franquias receives the same list instance
                ' held by DadosLicenca, so changes through either property are visible in both.
                _franquias = _dadosLicenca.franquias

            Else
                ' Any non-200 status ends here with RestSharp's ErrorMessage as the exception
                ' text.
                Throw New Exception(response.ErrorMessage)
            End If
        Catch ex As Exception : Throw ex
        End Try
    End Sub
    'executa a criação do arquivo de licença
    Private Sub GravaArquivoLicenca()
        Try
            ' Only a bare file name is passed; where the file lands is decided by GravaArquivoINI,
            ' and the reader uses the same bare name.
            Dim arquivoSalvar As String = "Gwlicenca.gws"
            ' Becomes the totalmultempresa entry, which tells the reader how many EMPRESA sections
            ' to load.
            Dim contador As Integer = 0 'Indica a qtd de empresas cadastradas
            Dim qtdDeFranquias As Integer = 0
            ' These early exits also skip ControleLicencaGravarPc, so no control-table
            ' registration happens when the provider returned no licence rows.
            If IsNothing(_dadosLicenca) = True Then Exit Sub
            If _dadosLicenca.licenca.Count <= 0 Then Exit Sub
            'DADOS DA LICENCA
            'DADOS DO CLIENTE
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao_revenda", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).razao_revenda, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia_revenda", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).fantasia_revenda, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda_site", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).revenda_site, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda_email", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).revenda_email, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda_telefone", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).revenda_telefone, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda_master", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).revenda_master, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("regime_empresa", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).regime_empresa, Criptografia.CRIPTOGRAFAR))
            ' The codigo key is read back as IdLoja and the pc key as NumeroCaixa, the pair that
            ' identifies this installation in the control table.
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigo", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).codigo, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cod_user", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).cod_user, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("pc", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).pc, Criptografia.CRIPTOGRAFAR))
            ' Read back into Datas.VencimentoSoftware, which ValidacaoLicenca uses to count the
            ' days left; the reader converts it implicitly to a date, so a value that cannot be
            ' parsed makes the whole load throw.
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("vencimento", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).vencimento, Criptografia.CRIPTOGRAFAR))
            ' Read back into Datas.Identificacao1 and compared with the local MAC by
            ' ValidaMacLicencaComMacPc; the value written is the one inside licenca(0).
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("identificacao1", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).identificacao1, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("identificacao2", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).identificacao2, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("nome_maquina", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).nome_maquina, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).nome_fantasia, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).sobrenome_razao, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cep", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).cep, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("numero", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).numero, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("endereco", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).endereco, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("complemento", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).complemento, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("referencia", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).referencia, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("bairro", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).bairro, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cidade", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).cidade, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("estado", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).estado, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("uf", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).uf, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ddd1", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).ddd1, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("telefone", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).telefone1, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ddd2", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).ddd2, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("telefone2", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).telefone2, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("email_adm", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).email, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("email_financeiro", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).email_financeiro, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("site", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).site, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cnpj", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).cnpj, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ie", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).ie, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("contato", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).contato1, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cargo", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).cargo1, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ramo", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).ramo, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("versao", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).versao, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("dia_vencimento", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).dia_vencimento, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("qtd_licenca", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).qtd_licenca, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("senha_user", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).senha_user, Criptografia.CRIPTOGRAFAR))
            ' Stores the same cod_user value again under a second key name.
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("letras", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).cod_user, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("distancia", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).distancia, Criptografia.CRIPTOGRAFAR))
            ' The licence property is latlong but the key is latlng; the reader expects the two
            ' coordinates separated by a semicolon.
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("latlng", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).latlong, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("nome_operador", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).nome_operador, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigo_operador", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).codigo_operador, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("dataoperacao", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).datahora, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("im", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).im, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cnae", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).cnae, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).revenda, Criptografia.CRIPTOGRAFAR))
            'Modulos
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modbalcao", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_balcao = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modmesa", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_mesa = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("moddelivery", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_delivery = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modcentraldelivery", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_centradelivery = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            ' modtablet is stored as the raw value instead of SIM/NÃO; the reader first tests it
            ' against SIM and then overwrites the flag with the numeric value when the text is
            ' numeric, so a stored 3 ends as 3.
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modtablet", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).mod_tablet, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modecommerce", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_web = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modbackoffice", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_backoffice = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modbacklight", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_backlight = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modeventos", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_eventos = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modcompras", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_compras = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modfinanceiro", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_financeiro = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modcartao", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_cartao = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            ' The terminal count is stored raw and read back as MicroTerminalQtd, with a
            ' non-numeric value becoming 0.
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modterminal", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).mod_terminal, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modgerimpressao", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_gerimpressao = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modmultempresa", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).mod_multempresa, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigoportal", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).codigo_portal, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("moddeliverylancamento", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_delivery_lancamento = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modconsultapreco", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_consulta_preco = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modmesalancamento", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_mesa_lancamento = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modcartaolancamento", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_cartao_lancamento = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modposwifi", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_poswifi = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modorcamento", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_orcamento = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modreserva", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_reserva = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            ' The gwfast key carries the gw_qtd_gwfast quantity; ObterDadosLicencaAsync parses it
            ' into Modulos.Gwfast.
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("gwfast", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).gw_qtd_gwfast, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("gw_tablet_mesa", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).gw_tablet_mesa, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("gw_totem", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(_dadosLicenca.licenca(0).gw_totem, Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modbilheteiro", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).mod_bilheteiro = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            ' The key is spelled satcontigencia here and in ObterDadosLicencaAsync; both must
            ' change together or the flag reads back as disabled.
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("satcontigencia", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).sat_contingencia = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modogerencial", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).modo_gerencial = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("nfe", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).nfe = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("app_terceiro", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(IIf(_dadosLicenca.licenca(0).app_terceiro = 1, "SIM", "NÃO"), Criptografia.CRIPTOGRAFAR))
            'Empresas
            If IsNothing(_dadosLicenca.filiais) = False Then
                For i As Long = 0 To _dadosLicenca.filiais.Count - 1
                    ' Each element of filiais is cast to gw_empresasatende, so an element of
                    ' another type makes the cast throw and the whole write fails after the DADOS
                    ' entries were already written.
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("idloja", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).idloja, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).fantasia, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).razao, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cep", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).cep, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("endereco", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).endereco, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("numero", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).numero, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("complemento", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).complemento, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("referencia", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).referencia, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("bairro", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).bairro, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cidade", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).cidade, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("estado", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).estado, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("uf", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).uf, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("contato", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).contato, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("telefone", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).telefone, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("celular", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).celular, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("email", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).email, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("site", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).site, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ie", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).ie, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cnpj", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).cnpj, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("latlng", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).latlng, Criptografia.CRIPTOGRAFAR))
                    utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("regime", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(CType(_dadosLicenca.filiais(i), gw_empresasatende).regime, Criptografia.CRIPTOGRAFAR))
                Next
                ' Stays 0 when filiais is Nothing, which makes the reader load no branches.
                contador = _dadosLicenca.filiais.Count
            End If
            'FIM EMPRESAS
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("totalmultempresa", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(contador, Criptografia.CRIPTOGRAFAR))
            'Inserindo as Franquias
            If IsNothing(_dadosLicenca.franquias) = False Then
                If _dadosLicenca.franquias.Count > 0 Then
                    For Each franquia As FranquiaModel In _dadosLicenca.franquias
                        utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA" & qtdDeFranquias, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigo_franqueador", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(franquia.codigo_franqueador, Criptografia.CRIPTOGRAFAR))
                        utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA" & qtdDeFranquias, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia_franqueador", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(franquia.fantasia_franqueador, Criptografia.CRIPTOGRAFAR))
                        utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA" & qtdDeFranquias, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao_franqueador", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(franquia.razao_franqueador, Criptografia.CRIPTOGRAFAR))
                        utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA" & qtdDeFranquias, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigo_franqueado", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(franquia.codigo_franqueado, Criptografia.CRIPTOGRAFAR))
                        utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA" & qtdDeFranquias, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia_franqueado", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(franquia.fantasia_franqueado, Criptografia.CRIPTOGRAFAR))
                        utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA" & qtdDeFranquias, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao_franqueado", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(franquia.razao_franqueado, Criptografia.CRIPTOGRAFAR))
                        utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA" & qtdDeFranquias, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("datahora", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(franquia.datahora, Criptografia.CRIPTOGRAFAR))
                        utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA" & qtdDeFranquias, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigo_operador", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(franquia.codigo_operador, Criptografia.CRIPTOGRAFAR))
                        utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA" & qtdDeFranquias, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("nome_operador", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(franquia.nome_operador, Criptografia.CRIPTOGRAFAR))
                        qtdDeFranquias += 1
                    Next
                End If
            End If

            ' The total sits in a plain FRANQUIA section, separate from the numbered ones; it is
            ' written even when there are no franchises, so the reader finds 0.
            utilitarios.GravaArquivoINI(arquivoSalvar, utilitarios.Criptografia("FRANQUIA", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("total", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia(qtdDeFranquias, Criptografia.CRIPTOGRAFAR))

            'Grava Controle de pc
            ControleLicencaGravarPc()

        Catch ex As Exception : Throw ex
        End Try
    End Sub
    'Serve para verificar se o pc esta autenticado no sistema
    Public Sub SetAutenticacao(chaveCliente As String, pc As String)
        Try
            Dim licenca As New gw_clientes_licencaModel
            ' Cleared before sending, so a failed request leaves DadosLicenca empty.
            _dadosLicenca = New gw_clientes_licencaModel
            ' versaoBanco is computed here and not sent; the request carries
            ' VersaoSistemaSomenteNumero instead.
            Dim versaoBanco As String = utilitarios.ObterVersaoSistema
            Dim json As String
            licenca.cod_user = chaveCliente
            licenca.pc = pc
            ' The MAC is taken from the same getMacAddress call that ValidaMacLicencaComMacPc
            ' later compares with the stored identificacao1.
            licenca.identificacao1 = utilitarios.getMacAddress
            licenca.nome_maquina = utilitarios.GetComputerName
            licenca.versao = utilitarios.VersaoSistemaSomenteNumero
            licenca.ip_cliente = utilitariosDll.ObterIpDeInternet()
            json = JsonConvert.SerializeObject(licenca, Formatting.Indented)
            Dim rest As New RestRequest(Method.POST)
            rest.AddParameter("application/json", json, ParameterType.RequestBody)
            Dim response As IRestResponse
            response = utilitariosDll.WebService(UrlProvedorBase & "/api/sistema/SetAutenticar", rest, 0, False)
            If response.StatusCode = Net.HttpStatusCode.OK Then
                _dadosLicenca = JsonConvert.DeserializeObject(Of gw_clientes_licencaModel)(response.Content.ToString)
                ' As in GetLicenca, an HTTP 200 can still carry an error status inside retorno,
                ' which is raised with the provider's message.
                If _dadosLicenca.retorno.status = GwOffice.EnumGw.TiposRetornos.Erro Then
                    Throw New Exception(_dadosLicenca.retorno.msg)
                End If
                ' This copies the MAC onto the top-level identificacao1 of the reply model;
                ' GravaArquivoLicenca writes identificacao1 from licenca(0), a separate field.
                _dadosLicenca.identificacao1 = licenca.identificacao1
                'DADOS DA LICENCA
                'DADOS DO CLIENTE
                GravaArquivoLicenca()
            Else
                Throw New Exception(response.ErrorMessage)
            End If
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Posts a model carrying only the franchisor code and returns the provider's list of
    ''' franchises; ConsultaChaveSistema calls it and ignores its failures.
    ''' </summary>
    Public Function GetListagemFranquiasProvedor(codigoFranqueador As Long) As List(Of FranquiaModel)
        Try
            Dim mds As New List(Of FranquiaModel)
            Dim franquiaEnvio As New FranquiaModel
            franquiaEnvio.codigo_franqueador = codigoFranqueador
            Dim json As String
            json = JsonConvert.SerializeObject(franquiaEnvio, Formatting.Indented)


            Dim rest As New RestRequest(Method.POST)
            rest.AddParameter("application/json", json, ParameterType.RequestBody)
            Dim response As IRestResponse
            response = utilitariosDll.WebService(UrlProvedorBase & "/api/sistema/GetAllFranquias", rest, 0, False)
            If response.StatusCode = Net.HttpStatusCode.OK Then
                ' The body is deserialized directly as a list; this call has no retorno status to
                ' check, unlike the licence endpoints.
                mds = JsonConvert.DeserializeObject(Of List(Of FranquiaModel))(response.Content.ToString)
            Else
                Throw New Exception(response.ErrorMessage)
            End If
            Return mds
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when this computer matches the licence file and throws otherwise, so it never
    ''' returns False; checks run in order from the exact MAC match to the wider list comparison to
    ''' the development exception.
    ''' </summary>
    Public Function ValidaMacLicencaComMacPc() As Boolean
        Try
            ' Reloads Cliente from the file so the comparison always uses the stored value and not
            ' data from an earlier load.
            If ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            ' Exact string comparison with the MAC returned by getMacAddress.
            If Cliente(0).Datas.Identificacao1 = utilitarios.getMacAddress() Then Return True
            ' When the primary MAC differs, ComparaListagemMacs gets a second chance with the
            ' stored identifier, for example when the machine has more than one network interface.
            If utilitarios.ComparaListagemMacs(Cliente(0).Datas.Identificacao1) = True Then Return True
            If File.Exists(Application.StartupPath & "\GwVendas.exe") Then
                ' FileVersionInfo reads the version resource of the executable in the application
                ' folder; only its CompanyName is tested.
                Dim info = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\GwVendas.exe")
                If info.CompanyName = "Microsoft" Then    'só para desenvolvimento
                    Return True
                End If
            End If
            Throw New Exception("Registro diferente do autenticado o sistema será fechado!")
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Blocks the caller until the async check finishes; True means the pc slot is registered to
    ''' another machine and Ocorrencia describes it.
    ''' </summary>
    Public Function ControleValidaPcNaRedeEstaEmUsoPorOutro() As Boolean
        Try
            Return ControleValidaPcNaRedeEstaEmUsoPorOutroAsync.GetAwaiter().GetResult()
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Upserts the control-table row keyed by idloja and pc: it finds or inserts the row, then
    ''' stamps it with this computer's company names, MAC, machine name and time, so the last
    ''' machine to call becomes the registered owner of the slot.
    ''' </summary>
    Public Function ControleLicencaGravarPc() As Boolean
        Try
            'Esse código server para evitar que duas maquina com a licenca compartilhada na mesmo rede utilizando o mesmo pc
            Dim dtPesquisa As New DataTable
            Dim id As Integer = 0
            ' The store and pc numbers come from the licence file, so the file must exist and be
            ' readable before registration.
            If ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            ' Values are passed through EscapaTextoSql before being concatenated into the SQL
            ' text.
            Dim idLoja As String = EscapaTextoSql(CStr(Cliente(0).DadosFiscais.IdLoja))
            Dim numeroCaixa As String = EscapaTextoSql(CStr(Cliente(0).DadosFiscais.NumeroCaixa))
            ' The queries run through RealizaConecaoMysqlDataTable with a fixed database name; the
            ' lookup takes the first matching row if several exist.
            dtPesquisa = utilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_licenca_controle where idloja='" & idLoja & "' and pc='" & numeroCaixa & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtPesquisa.Rows.Count > 0 Then
                id = dtPesquisa.Rows(0).Item("id")
            Else
                ' After the insert the row is selected again to learn its id, because the insert
                ' call's return value is not used.
                utilitariosDll.RealizaConecaoMysqlDataTable("insert into gw_licenca_controle (idloja,pc) values ('" & idLoja & "','" & numeroCaixa & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                dtPesquisa = utilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_licenca_controle where idloja='" & idLoja & "' and pc='" & numeroCaixa & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                If dtPesquisa.Rows.Count > 0 Then
                    id = dtPesquisa.Rows(0).Item("id")
                Else
                    ' Reached only when the row cannot be found even after inserting it.
                    Throw New Exception("Não foi possível gravar o controle de pc!")
                End If
            End If
            ' The id is concatenated without escaping because it comes from the table's own id
            ' column; the mac written here is what ControleValidaPcNaRedeEstaEmUsoPorOutroAsync
            ' compares against.
            utilitariosDll.RealizaConecaoMysqlDataTable("update gw_licenca_controle set fantasia='" & EscapaTextoSql(Cliente(0).DadosFiscais.Fantasia) & "',razao='" & EscapaTextoSql(Cliente(0).DadosFiscais.RazaoSocial) & "',mac='" & EscapaTextoSql(utilitarios.getMacAddress()) & "',maquina='" & EscapaTextoSql(utilitarios.GetComputerName()) & "',datahora='" & utilitariosDll.ObterDataHoraPadraoMysql() & "' where id='" & id & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Return True
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the field itself, so it is Nothing until GetLicenca or ConsultaChaveSistema has
    ''' filled it, and callers share the same table instance.
    ''' </summary>
    Public Function CarregaFiliais() As DataTable
        Try
            Return _dtFiliais
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Builds a formatted block of company data with inline size, bold and color tags; with
    ''' carregarDadosLocais False it reads the first row of DtDadosLicenca, which must already be
    ''' loaded, and with True it reloads and reads Cliente(0) from the file.
    ''' </summary>
    Public Function FormataDadosEmpresa(Optional carregarDadosLocais As Boolean = False) As String
        Try
            Dim retorno As String = ""
            If carregarDadosLocais = False Then
                ' A table with no rows is rejected explicitly; a table that was never loaded is
                ' Nothing and the Rows access throws instead.
                If _dtDadosLicenca.Rows.Count <= 0 Then Throw New Exception("Dados da empresa não informado!")
                ' Column names here must match the provider's JSON property names, since the
                ' DataTable columns were created from them; an absent column makes Item throw.
                retorno = "<size=14>Dados da Empresa<br>" & vbNewLine & "<size=11><b>Fantasia:</b> " & _dtDadosLicenca.Rows(0).Item("nome_fantasia") & " </br>" &
                             "<b>Razão Social:</b> " & _dtDadosLicenca.Rows(0).Item("sobrenome_razao") & "<br>" &
                             "<b>Cep:</b> " & _dtDadosLicenca.Rows(0).Item("cep") & vbNewLine &
                             "<b>Endereço:</b> " & _dtDadosLicenca.Rows(0).Item("endereco") & " <b>Nº</b>: " & _dtDadosLicenca.Rows(0).Item("numero") & vbNewLine &
                             "<b>Bairro:</b> " & _dtDadosLicenca.Rows(0).Item("bairro") & " <b>Cidade:</b> " & _dtDadosLicenca.Rows(0).Item("cidade") & " <b>Estado:</b> " & _dtDadosLicenca.Rows(0).Item("uf") & vbNewLine &
                             "<b>Ddd:</b> " & _dtDadosLicenca.Rows(0).Item("ddd1") & " <b>Telefone:</b> " & _dtDadosLicenca.Rows(0).Item("telefone1") & vbNewLine &
                             "<b>Cnpj:</b> " & _dtDadosLicenca.Rows(0).Item("cnpj") & " <b>Ie:</b> " & _dtDadosLicenca.Rows(0).Item("ie") & " <b>Im:</b> " & _dtDadosLicenca.Rows(0).Item("im") & vbNewLine &
                             "<b>Regime:</b> " & _dtDadosLicenca.Rows(0).Item("regime_empresa") & vbNewLine &
                             "<b>Contato:</b> " & _dtDadosLicenca.Rows(0).Item("contato1") & vbNewLine &
                             "<b>Lat/Lng:</b> " & _dtDadosLicenca.Rows(0).Item("latlong") & vbNewLine &
                             "<b>Email:</b> " & _dtDadosLicenca.Rows(0).Item("email_financeiro") & vbNewLine &
                             "<size=12><b>Vencimento: </b><color=255, 0, 0>" & CDate(_dtDadosLicenca.Rows(0).Item("vencimento")) & "</color>" & vbNewLine &
                             "<size=11><b>Revenda:</b> " & IIf(_dtDadosLicenca.Rows(0).Item("fantasia_revenda") = "", "PERSONAL INFO", _dtDadosLicenca.Rows(0).Item("fantasia_revenda"))
            Else
                ' Loading again ensures Cliente(0) reflects the file, although it also discards
                ' any branch swap made by AlteraDadosEmpresa.
                Call ObterDadosLicenca()
                retorno = "<size=14>Dados da Empresa<br>" & vbNewLine & "<size=11><b>Fantasia:</b> " & Cliente(0).DadosFiscais.Fantasia & " </br>" &
                              "<b>Razão Social:</b> " & Cliente(0).DadosFiscais.RazaoSocial & "<br>" &
                              "<b>Cep:</b> " & Cliente(0).Endereco.Cep & vbNewLine &
                              "<b>Endereço:</b> " & Cliente(0).Endereco.Endereco & " <b>Nº</b>: " & Cliente(0).Endereco.Numero & vbNewLine &
                              "<b>Bairro:</b> " & Cliente(0).Endereco.Bairro & " <b>Cidade:</b> " & Cliente(0).Endereco.Cidade & " <b>Estado:</b> " & Cliente(0).Endereco.Uf & vbNewLine &
                              "<b>Ddd:</b> " & Cliente(0).DadosFiscais.DddFixo & " <b>Telefone:</b> " & Cliente(0).DadosFiscais.TelefoneFixo & vbNewLine &
                              "<b>Cnpj:</b> " & Cliente(0).DadosFiscais.Cnpj & " <b>Ie:</b> " & Cliente(0).DadosFiscais.InscricaoEstadual & " <b>Im:</b> " & Cliente(0).DadosFiscais.InscricaoMunicipal & vbNewLine &
                             "<b>Regime:</b> " & Cliente(0).DadosFiscais.RegimeEmpresa & vbNewLine &
                              "<b>Contato:</b> " & Cliente(0).DadosFiscais.Contato & vbNewLine &
                              "<b>Email:</b> " & Cliente(0).DadosFiscais.EmailFinanceiro & vbNewLine &
                              "<size=12><b>Vencimento: </b><color=255, 0, 0>" & Cliente(0).Datas.VencimentoSoftware & "</color>" & vbNewLine &
                              "<size=11><b>Revenda:</b> " & IIf(Cliente(0).DadosFiscais.Revenda = "", "PERSONAL INFO", Cliente(0).DadosFiscais.Revenda)
            End If
            Return retorno
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the modules and quantities licensed for the pc number in NumeroPc; example: a row with
    ''' pc = 2, mod_mesa = 1 and gw_tablet_mesa = 3 gives the rows Mesa with an empty quantity and
    ''' Tablet Mesa with 3 when NumeroPc is 2.
    ''' </summary>
    Public Function CarregaListagemLicencaPorPc() As DataTable
        Try
            Dim dtLicenca As New DataTable
            If _numeroPc <= 0 Then Throw New Exception("Numero do pc inválido!")
            'mod_balcao mod_mesa mod-delivery backlight  gwfast gw_tablet_mesa  mod_tablet terminal multimpresa consulta para mesa,consulta para cartão
            dtLicenca.Columns.Add("modulo", GetType(String))
            dtLicenca.Columns.Add("qtd", GetType(String))
            For i As Integer = 0 To _dtDadosLicenca.Rows.Count - 1
                ' Every row whose pc equals NumeroPc contributes, so two rows for the same pc
                ' produce two sets of module entries; CInt throws if a pc value is not numeric.
                If _numeroPc = CInt(_dtDadosLicenca.Rows(i).Item("pc")) Then
                    ' The first six flags are enabled only by exactly 1, while the later tests
                    ' accept any value above 0 and several of them also report the value as a
                    ' quantity.
                    If (_dtDadosLicenca.Rows(i).Item("mod_balcao")) = 1 Then dtLicenca.Rows.Add("Balcão", "")
                    If (_dtDadosLicenca.Rows(i).Item("mod_mesa")) = 1 Then dtLicenca.Rows.Add("Mesa", "")
                    If (_dtDadosLicenca.Rows(i).Item("mod_cartao")) = 1 Then dtLicenca.Rows.Add("Cartão", "")
                    If (_dtDadosLicenca.Rows(i).Item("mod_delivery")) = 1 Then dtLicenca.Rows.Add("Delivery", "")
                    If (_dtDadosLicenca.Rows(i).Item("mod_backlight")) = 1 Then dtLicenca.Rows.Add("Office-Light", "")
                    If (_dtDadosLicenca.Rows(i).Item("mod_backoffice")) = 1 Then dtLicenca.Rows.Add("Office", "")
                    ' gw_mod_gwfast is tested here and again below, so a positive value yields
                    ' both a Fast and a Gw Fast row carrying the same quantity, plus a third Gw
                    ' Fast row when gw_qtd_gwfast is also positive.
                    If (_dtDadosLicenca.Rows(i).Item("gw_mod_gwfast")) > 0 Then dtLicenca.Rows.Add("Fast", _dtDadosLicenca.Rows(i).Item("gw_mod_gwfast"))
                    If (_dtDadosLicenca.Rows(i).Item("gw_tablet_mesa")) > 0 Then dtLicenca.Rows.Add("Tablet Mesa", _dtDadosLicenca.Rows(i).Item("gw_tablet_mesa"))
                    If (_dtDadosLicenca.Rows(i).Item("mod_tablet")) > 0 Then dtLicenca.Rows.Add("Comanda", _dtDadosLicenca.Rows(i).Item("mod_tablet"))
                    If (_dtDadosLicenca.Rows(i).Item("gw_totem")) > 0 Then dtLicenca.Rows.Add("Totem", _dtDadosLicenca.Rows(i).Item("gw_totem"))
                    If (_dtDadosLicenca.Rows(i).Item("mod_web")) > 0 Then dtLicenca.Rows.Add("App Web", "")
                    If (_dtDadosLicenca.Rows(i).Item("mod_terminal")) > 0 Then dtLicenca.Rows.Add("Terminal", _dtDadosLicenca.Rows(i).Item("mod_terminal"))
                    If (_dtDadosLicenca.Rows(i).Item("mod_multempresa")) > 0 Then dtLicenca.Rows.Add("Mult-Empresa", "")
                    If (_dtDadosLicenca.Rows(i).Item("mod_delivery_lancamento")) > 0 Then dtLicenca.Rows.Add("Delivery-Lançamento", "")
                    If (_dtDadosLicenca.Rows(i).Item("mod_consulta_preco")) > 0 Then dtLicenca.Rows.Add("Consulta Preço", _dtDadosLicenca.Rows(i).Item("mod_consulta_preco"))
                    If (_dtDadosLicenca.Rows(i).Item("mod_mesa_lancamento")) > 0 Then dtLicenca.Rows.Add("Mesa Lançamento", "")
                    If (_dtDadosLicenca.Rows(i).Item("mod_cartao_lancamento")) > 0 Then dtLicenca.Rows.Add("Cartão Lançamento", "")
                    If (_dtDadosLicenca.Rows(i).Item("gw_mod_gwfast")) > 0 Then dtLicenca.Rows.Add("Gw Fast", _dtDadosLicenca.Rows(i).Item("gw_mod_gwfast"))
                    If (_dtDadosLicenca.Rows(i).Item("gw_qtd_gwfast")) > 0 Then dtLicenca.Rows.Add("Gw Fast", _dtDadosLicenca.Rows(i).Item("gw_qtd_gwfast"))
                    If (_dtDadosLicenca.Rows(i).Item("mod_bilheteiro")) > 0 Then dtLicenca.Rows.Add("Bilheteiro", "")
                    If (_dtDadosLicenca.Rows(i).Item("sat_contingencia")) > 0 Then dtLicenca.Rows.Add("Sat Contingência", "")
                    If (_dtDadosLicenca.Rows(i).Item("modo_gerencial")) > 0 Then dtLicenca.Rows.Add("Gerencial", "")
                    If (_dtDadosLicenca.Rows(i).Item("nfe")) > 0 Then dtLicenca.Rows.Add("Nfe", "")
                    If (_dtDadosLicenca.Rows(i).Item("app_terceiro")) > 0 Then dtLicenca.Rows.Add("App Terceiro", "")
                End If
            Next
            ' An empty table is returned when no row matches NumeroPc.
            Return dtLicenca
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the shared field without copying; it is Nothing until one of the loading methods has
    ''' run.
    ''' </summary>
    Public Function CarregaListagemPcs() As DataTable
        Try
            Return _dtDadosLicenca
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    'Carrega os dados da licença pela chave dos clientes
    Public Function ConsultaChaveSistema() As Boolean
        Try
            If _chaveLicenca = "" Then Throw New Exception("Chave da licença não foi informada!")
            Dim dtRecebe As New DataTable
            ' The key is appended to the address without encoding, so characters such as & or
            ' spaces in it change the query the provider receives.
            Dim retorno As String = utilitarios.ConexaoPadraoProvedorRetornoJson(_linkProvedor & "/funcoes/classe/operacoes.php?chave=" & _chaveLicenca & "&acao=CONSULTA CLIENTE POR CHAVE", True, metodoConexaoEnum.POST_PROT)
            ' The provider signals an unknown key through text in the body, so the check is a
            ' substring search rather than a status code.
            If InStr(retorno, "Licenca nao encontrada!") > 0 Then Throw New Exception("Licença não encontrada!")
            _dtDadosLicenca = JsonConvert.DeserializeObject(Of DataTable)(retorno)
            ' Rows(0) requires at least one licence row; the first row's codigo is the client code
            ' used by both follow-up requests.
            retorno = utilitarios.ConexaoPadraoProvedorRetornoJson(_linkProvedor & "/funcoes/classe/operacoes.php?codigoCliente=" & _dtDadosLicenca.Rows(0).Item("codigo") & "&acao=CARREGA MULT-EMPRESAS", True, metodoConexaoEnum.POST_PROT)
            Try
                ' A branch reply that cannot be parsed is ignored and the previous DtFiliais is
                ' kept.
                _dtFiliais = JsonConvert.DeserializeObject(Of DataTable)(retorno)
            Catch ex As Exception
            End Try
            Try
                ' A franchise failure is ignored as well, leaving _franquias unchanged, which the
                ' next line turns into an empty list if it was Nothing.
                _franquias = GetListagemFranquiasProvedor(_dtDadosLicenca.Rows(0).Item("codigo"))
            Catch ex As Exception
            End Try
            If IsNothing(_franquias) = True Then _franquias = New List(Of FranquiaModel)
            Return True
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Thin wrapper over SetAutenticacao that turns success into True; failures are rethrown with
    ''' the message only.
    ''' </summary>
    Public Function AutenticaPc(codigoLicencaLetras As String, pcLicenca As String) As Boolean
        Try
            SetAutenticacao(codigoLicencaLetras, pcLicenca)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reloads the file and lists store id, trade name and legal name for every Cliente entry, the
    ''' main company first and then each branch in file order.
    ''' </summary>
    Public Function ListagemEmpresas() As DataTable
        Try
            Dim dt As New DataTable
            dt.Columns.Add("idloja", GetType(Int64))
            dt.Columns.Add("fantasia", GetType(String))
            dt.Columns.Add("razao", GetType(String))
            Call ObterDadosLicenca()
            For Each c In Cliente
                dt.Rows.Add(c.DadosFiscais.IdLoja, c.DadosFiscais.Fantasia, c.DadosFiscais.RazaoSocial)
            Next
            Return dt
        Catch ex As Exception : Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Blocks on the async loader; it returns True or throws, since the loader has no path that
    ''' returns False.
    ''' </summary>
    Public Function ObterDadosLicenca() As Boolean
        Try
            Return ObterDadosLicencaAsync.GetAwaiter().GetResult()
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds a day-month-year string from two-digit day and month plus the last two digits of the
    ''' year, parses it as a number, triples it and keeps the first four characters as SenhaMaster.
    ''' </summary>
    Public Function GerarSenhaMaster() As Boolean
        Try
            Dim dia11 As Single = Date.Now.Day
            Dim mes11 As Single = Date.Now.Month
            Dim ano11 As Single = Date.Now.Year
            ' The Single values are formatted with padding masks so day and month always give two
            ' digits and the year four before Mid trims it.
            Dim dia_11 As String = dia11.ToString("00")
            Dim mes_11 As String = mes11.ToString("00")
            Dim ano_11 As String = ano11.ToString("0000")
            ano_11 = Mid(ano_11, 3, 2)
            Dim dt_11 As String = dia_11 & mes_11 & ano_11
            ' Parsing drops a leading zero of the day, so the tripled number can have five or six
            ' digits; Mid then keeps its first four characters either way.
            Dim dt1d As Double = dt_11
            dt1d = dt1d * 3
            dt_11 = dt1d
            dt_11 = Mid(dt_11, 1, 4)
            _senhaMaster = dt_11
            Return True
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Makes a branch the active company by swapping DadosFiscais and Endereco between Cliente(0)
    ''' and the entry whose IdLoja matches; Datas and Modulos stay with index 0, and the change
    ''' exists only in memory until the next load rebuilds Cliente.
    ''' </summary>
    Public Function AlteraDadosEmpresa(lojaAlterada As Integer) As Boolean
        Try
            Dim retorno As Boolean = False
            ' Zero or negative store numbers are rejected before the search.
            If lojaAlterada <= 0 Then Throw New Exception("Numero da empresa inválida!")
            For i As Integer = 0 To Cliente.Count - 1
                ' Only the first match is swapped; matching index 0 itself swaps an entry with
                ' itself and still returns True.
                If Cliente(i).DadosFiscais.IdLoja = lojaAlterada Then
                    ' The temporary object keeps the index-0 values while they are overwritten, so
                    ' the two assignments after it can put them into the matched entry.
                    Dim dadosFiscaisTemp As New cls_dados_gerais
                    dadosFiscaisTemp.DadosFiscais = Cliente(0).DadosFiscais
                    dadosFiscaisTemp.Endereco = Cliente(0).Endereco
                    retorno = True
                    Cliente(0).DadosFiscais = Cliente(i).DadosFiscais
                    Cliente(0).Endereco = Cliente(i).Endereco
                    Cliente(i).DadosFiscais = dadosFiscaisTemp.DadosFiscais
                    Cliente(i).Endereco = dadosFiscaisTemp.Endereco
                    Exit For
                End If
            Next
            ' False means no entry had that IdLoja and Cliente is unchanged.
            Return retorno
        Catch ex As Exception : Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Declared Async but every call inside is waited on with GetResult, so it runs synchronously
    ''' on the caller's thread; it returns True only when the slot's stored MAC belongs to another
    ''' machine, and it registers this machine when the slot has no row yet.
    ''' </summary>
    Public Async Function ControleValidaPcNaRedeEstaEmUsoPorOutroAsync() As Task(Of Boolean)
        Try
            Dim dtPesquisa As New DataTable
            _ocorrencia = ""
            ' The file is loaded only when Cliente is empty, so data from an earlier load is
            ' reused otherwise.
            If Cliente.Count <= 0 Then
                If ObterDadosLicencaAsync().GetAwaiter().GetResult() = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            ' This query passes only the connection type and an empty string, unlike
            ' ControleLicencaGravarPc, which also passes a database name.
            dtPesquisa = utilitariosDll.RealizaConecaoMysqlDataTableAsync("select id,maquina,datahora,mac from gw_licenca_controle where idloja='" & EscapaTextoSql(CStr(Cliente(0).DadosFiscais.IdLoja)) & "' and pc='" & EscapaTextoSql(CStr(Cliente(0).DadosFiscais.NumeroCaixa)) & "'", TipoConexaoBancoDados.MYSQL, "").GetAwaiter().GetResult()
            If dtPesquisa.Rows.Count > 0 Then
                ' A matching MAC means this machine already owns the slot; it returns False
                ' without refreshing the row's time.
                If dtPesquisa.Rows(0).Item("mac") <> utilitarios.getMacAddress() Then
                    ' A different MAC that still matches one of this computer's addresses through
                    ' ComparaListagemMacs is accepted as the same machine.
                    If utilitarios.ComparaListagemMacs(dtPesquisa.Rows(0).Item("mac")) = False Then
                        ' Example: with NumeroCaixa 2 the text starts with Pc: 2 and then names
                        ' the stored machine and time of the last registration.
                        _ocorrencia = "Pc: " & Cliente(0).DadosFiscais.NumeroCaixa & " em uso na Maquina: " & dtPesquisa.Rows(0).Item("maquina") & " Data: " & dtPesquisa.Rows(0).Item("datahora")
                        Return True
                    End If
                    Return False
                End If
                Return False
            End If
            ' No row exists for this store and pc, so this machine claims the slot and the check
            ' reports it as free.
            ControleLicencaGravarPc()
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds Cliente and appends Franquias from the licence file, decrypting each value looked
    ''' up by encrypted section and key names matching those GravaArquivoLicenca writes; it returns
    ''' True or throws, and converts non-numeric counts to 0 instead of failing.
    ''' </summary>
    Public Async Function ObterDadosLicencaAsync() As Task(Of Boolean)
        Try
            Dim totalEmpresas As Double = 0
            Dim totalFranquias As Long = 0
            Dim modTerminal As String = ""
            Dim modTablet As String = ""
            Dim regimeEmpresa As String = ""
            Dim revendaMaster As String = ""
            Dim gwFast As String = ""
            Dim gwTabletMesa As String = ""
            Dim gwTotem As String = ""
            Dim latLng As String()
            ' The existence check uses a fixed absolute path, while every read below passes only
            ' the bare file name to LeArquivoINI.
            If File.Exists("C:\EvraFen\Gwlicenca.gws") = False Then Throw New Exception("Arquivo de licença não foi encontrado!" & vbNewLine & Application.StartupPath)
            ' Cliente is cleared before reading and the main record is added only after all its
            ' keys are read, so an exception in between leaves Cliente empty and later Cliente(0)
            ' accesses fail.
            Cliente.Clear()
            Dim dadosGerais As New cls_dados_gerais
            ' Defaults to False; only a numeric value equal to 1 turns it on, so 0, 2 or text
            ' leave it False.
            dadosGerais.DadosFiscais.RevendaMaster = False
            revendaMaster = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda_master", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            If IsNumeric(revendaMaster) Then
                If CInt(revendaMaster) = 1 Then dadosGerais.DadosFiscais.RevendaMaster = True
            End If
            dadosGerais.DadosFiscais.RevendaTelefone = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda_telefone", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.RevendaEmail = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda_email", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.RevendaSite = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda_site", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.Revenda = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("revenda", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.RevendaAtiva = False
            ' Revenda keeps the raw text for display, while RevendaAtiva becomes True only when
            ' that text is numeric and equals 1.
            If IsNumeric(dadosGerais.DadosFiscais.Revenda) Then
                If CInt(dadosGerais.DadosFiscais.Revenda) = 1 Then dadosGerais.DadosFiscais.RevendaAtiva = True
            End If
            dadosGerais.DadosFiscais.RevendaFantasia = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia_revenda", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.RevendaRazao = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao_revenda", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            regimeEmpresa = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("regime_empresa", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            ' An unknown regime text falls back to SIMPLES_NACIONAL, just like the explicit match.
            Select Case regimeEmpresa
                Case "SIMPLES NACIONAL"
                    dadosGerais.DadosFiscais.RegimeEmpresa = RegimeEmpresaEnum.SIMPLES_NACIONAL
                Case "REGIME NORMAL"
                    dadosGerais.DadosFiscais.RegimeEmpresa = RegimeEmpresaEnum.REGIME_NORMAL
                Case Else
                    dadosGerais.DadosFiscais.RegimeEmpresa = RegimeEmpresaEnum.SIMPLES_NACIONAL
            End Select
            ' The licence key letters used by ValidacaoLicenca to re-authenticate come from
            ' cod_user.
            dadosGerais.DadosFiscais.CodigoLicencaLetras = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cod_user", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            ' IdLoja and NumeroCaixa are assigned from decrypted text with implicit conversion,
            ' and together they key the control-table row.
            dadosGerais.DadosFiscais.IdLoja = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigo", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.NumeroCaixa = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("pc", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.Fantasia = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.RazaoSocial = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.Contato = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("contato", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.TelefoneFixo = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("telefone", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.Celular = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("celular", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.EmailFinanceiro = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("email_financeiro", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.EmailAdm = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("email_adm", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.Site = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("site", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.InscricaoEstadual = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ie", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.Cnpj = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cnpj", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.Cargo = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cargo", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.Ramo = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ramo", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.DddFixo = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ddd1", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.DddCelular = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ddd2", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.DadosFiscais.InscricaoMunicipal = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("im", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Endereco.Endereco = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("endereco", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Endereco.Numero = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("numero", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Endereco.Bairro = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("bairro", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Endereco.Cidade = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cidade", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Endereco.Estado = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("estado", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Endereco.Uf = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("uf", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Endereco.Cep = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cep", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Endereco.Complemento = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("complemento", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Endereco.Referencia = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("referencia", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            ' The combined coordinate text is stored in Latitude first; example: -23.5;-46.6
            ' becomes Latitude -23.5 and Longitude -46.6, while text without a semicolon stays
            ' whole in Latitude and Longitude is left unset.
            dadosGerais.Endereco.Latitude = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("latlng", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            If dadosGerais.Endereco.Latitude <> "" Then
                latLng = Split(dadosGerais.Endereco.Latitude, ";")
                If latLng.Length > 1 Then
                    dadosGerais.Endereco.Latitude = latLng(0)
                    dadosGerais.Endereco.Longitude = latLng(1)
                End If
            End If
            dadosGerais.Endereco.DistanciaEmpresa = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("distancia", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            ' dia_vencimento is decrypted twice, once to test and once to assign, and is set only
            ' when numeric.
            If IsNumeric(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("dia_vencimento", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)) Then dadosGerais.Datas.DiaVencimento = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("dia_vencimento", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Datas.LetraEmpresa = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cod_user", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Datas.Identificacao1 = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("identificacao1", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Datas.Identificacao2 = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("identificacao2", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            ' This due date drives the expiry logic in ValidacaoLicenca; the implicit conversion
            ' from text throws on an unparsable value and aborts the load.
            dadosGerais.Datas.VencimentoSoftware = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("vencimento", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            dadosGerais.Datas.DataOperacao = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("dataoperacao", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            'Modulos
            dadosGerais.Modulos.Balcao = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modbalcao", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.Mesa = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modmesa", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            ' Mesa is set True regardless of the value just read, and only MesaLancamento at the
            ' end of the method can turn it off again.
            dadosGerais.Modulos.Mesa = True
            dadosGerais.Modulos.Delivery = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("moddelivery", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.CentralDelivery = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modcentraldelivery", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            ' This SIM comparison is overwritten further down by the numeric modtablet value, or 0
            ' when it is not numeric.
            dadosGerais.Modulos.Tablet = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modtablet", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.GerenciadorImpressao = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modgerimpressao", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.Ecommerce = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modecommerce", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.BackOffice = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modbackoffice", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.BackOfficeLight = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modbacklight", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.Cartao = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modcartao", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.Orcamento = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modorcamento", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.Assistencia = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modsuporte", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.Reserva = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modreserva", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.Bilheteiro = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modbilheteiro", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.DeliveryLancamento = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("moddeliverylancamento", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.MesaLancamento = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modmesalancamento", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.CartaoLancamento = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modcartaolancamento", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.ModoGerencial = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modogerencial", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.SatContingencia = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("satcontigencia", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            dadosGerais.Modulos.AppTerceiro = IIf(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("app_terceiro", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR) = "SIM", True, False)
            ' Quantities are parsed only when numeric; anything else, including a missing key,
            ' gives 0.
            gwFast = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("gwfast", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            If IsNumeric(gwFast) Then
                dadosGerais.Modulos.Gwfast = CInt(gwFast)
            Else
                dadosGerais.Modulos.Gwfast = 0
            End If
            gwTabletMesa = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("gw_tablet_mesa", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            If IsNumeric(gwTabletMesa) Then
                dadosGerais.Modulos.GwTabletMesa = CInt(gwTabletMesa)
            Else
                dadosGerais.Modulos.GwTabletMesa = 0
            End If
            gwTotem = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("gw_totem", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            If IsNumeric(gwTotem) Then
                dadosGerais.Modulos.GwTotem = CInt(gwTotem)
            Else
                dadosGerais.Modulos.GwTotem = 0
            End If
            modTablet = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modtablet", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            If IsNumeric(modTablet) Then
                dadosGerais.Modulos.Tablet = CDbl(modTablet)
            Else
                dadosGerais.Modulos.Tablet = 0
            End If
            modTerminal = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("modterminal", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            If IsNumeric(modTerminal) Then
                dadosGerais.Modulos.MicroTerminalQtd = CInt(modTerminal)
            Else
                dadosGerais.Modulos.MicroTerminalQtd = 0
            End If
            ' The main record is added before any branch so that it always sits at index 0.
            Cliente.Add(dadosGerais)
            'Empresas
            If IsNumeric(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("totalmultempresa", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)) Then totalEmpresas = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("totalmultempresa", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            For i As Integer = 0 To totalEmpresas - 1
                ' Each branch starts from a new cls_dados_gerais; only DadosFiscais and Endereco
                ' are filled, so its Datas and Modulos keep the class defaults.
                dadosGerais = New cls_dados_gerais
                dadosGerais.DadosFiscais.IdLoja = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("idloja", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                Dim regimeFilial As String = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("regime", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                Select Case regimeFilial
                    ' For branches an empty regime is listed explicitly with SIMPLES NACIONAL; the
                    ' Case Else gives the same result for any other text.
                    Case "SIMPLES NACIONAL", ""
                        dadosGerais.DadosFiscais.RegimeEmpresa = RegimeEmpresaEnum.SIMPLES_NACIONAL
                    Case "REGIME NORMAL"
                        dadosGerais.DadosFiscais.RegimeEmpresa = RegimeEmpresaEnum.REGIME_NORMAL
                    Case Else
                        dadosGerais.DadosFiscais.RegimeEmpresa = RegimeEmpresaEnum.SIMPLES_NACIONAL
                End Select
                dadosGerais.DadosFiscais.Fantasia = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.RazaoSocial = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.Contato = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("contato", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.TelefoneFixo = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("telefone", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.Celular = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("celular", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                ' Both the financial and the administrative e-mail of a branch come from the
                ' single email key written for it.
                dadosGerais.DadosFiscais.EmailFinanceiro = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("email", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.EmailAdm = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("email", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.Site = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("site", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.InscricaoEstadual = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ie", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.Cnpj = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cnpj", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.Cargo = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cargo", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.Ramo = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ramo", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.DddFixo = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ddd1", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.DddCelular = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("ddd2", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.DadosFiscais.InscricaoMunicipal = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("im", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Endereco = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("endereco", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Numero = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("numero", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Bairro = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("bairro", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Cidade = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cidade", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Estado = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("estado", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Uf = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("uf", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Cep = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("cep", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Complemento = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("complemento", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Referencia = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("referencia", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                dadosGerais.Endereco.Latitude = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("EMPRESA" & i, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("latlng", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                If dadosGerais.Endereco.Latitude <> "" Then
                    latLng = Split(dadosGerais.Endereco.Latitude, ";")
                    ' Branch coordinates accept a comma as well: -23.5,-46.6 yields one part when
                    ' split on semicolon, so it is split again on comma into two parts.
                    If latLng.Length <= 1 Then latLng = Split(dadosGerais.Endereco.Latitude, ",")
                    If latLng.Length > 1 Then
                        dadosGerais.Endereco.Latitude = latLng(0)
                        dadosGerais.Endereco.Longitude = latLng(1)
                    End If
                End If
                Cliente.Add(dadosGerais)
            Next
            'Franquias
            If IsNumeric(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("total", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)) Then totalFranquias = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA", Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("total", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
            If IsNothing(Franquias) = True Then Franquias = New List(Of FranquiaModel)
            If totalFranquias > 0 Then
                For j As Long = 0 To totalFranquias - 1
                    Dim franquia As New FranquiaModel
                    With franquia
                        ' CLng throws when a stored code is missing or not numeric, which aborts
                        ' the whole load even though Cliente is already filled.
                        .codigo_franqueador = CLng(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA" & j, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigo_franqueador", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR))
                        .fantasia_franqueador = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA" & j, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia_franqueador", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                        .razao_franqueador = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA" & j, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao_franqueador", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                        .codigo_franqueado = CLng(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA" & j, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigo_franqueado", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR))
                        .fantasia_franqueado = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA" & j, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("fantasia_franqueado", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                        .razao_franqueado = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA" & j, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("razao_franqueado", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                        .codigo_operador = CLng(utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA" & j, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("codigo_operador", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR))
                        .nome_operador = utilitarios.Criptografia(utilitarios.LeArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("FRANQUIA" & j, Criptografia.CRIPTOGRAFAR), utilitarios.Criptografia("nome_operador", Criptografia.CRIPTOGRAFAR), ""), Criptografia.DESCRIPTOGRAFAR)
                    End With
                    ' Franchises are appended to the existing list, not placed into a new one.
                    Franquias.Add(franquia)
                Next
            End If
            ' Paired modules exclude each other: SAT contingency switches off ModoGerencial, and
            ' each launch-only module switches off its full counterpart, so MesaLancamento set to
            ' True ends with Mesa False even though Mesa was forced True earlier.
            If Cliente(0).Modulos.SatContingencia Then Cliente(0).Modulos.ModoGerencial = False
            If Cliente(0).Modulos.MesaLancamento Then Cliente(0).Modulos.Mesa = False
            If Cliente(0).Modulos.CartaoLancamento Then Cliente(0).Modulos.Cartao = False
            If Cliente(0).Modulos.DeliveryLancamento Then Cliente(0).Modulos.Delivery = False
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes before a value is concatenated into MySQL text, and
    ''' turns Nothing into an empty string; example: a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function EscapaTextoSql(valor As String) As String
        If IsNothing(valor) = True Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
