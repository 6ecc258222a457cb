' Keeps the state of one operator record and of the signed-in operator's session, checks
' credentials and profile permissions, opens the registration dialogs behind those permissions,
' and reads and writes the gw_usuarios, gw_perfil_novo, gw_perfil_empresas and gw_contatos_gerais
' tables. The private fields serve as both input and output: callers set IdLoja, SetorPermissao,
' Perfil and the codes before a call, and VerificaPerfil, ValidacaoAcesso, AbreTelaLogin and
' CarregaDadosOperador overwrite them with results. The four permission flags filled by a profile
' check gate the AbreTela openers and Excluir, GravarOperador, ExcluirContato and
' AlterarSenhaUsuario, so a check must run first. Option Compare Text makes String = and <>
' comparisons here case-insensitive.
Option Compare Text

#Region "Imports"
Imports GwLicenca.Gw
Imports CytaRio
Imports DevExpress.XtraEditors
Imports RestSharp
Imports GwOffice
Imports GwOffice.Models
Imports System.IO
#End Region

Public Class cls_operadores

#Region "Propriedades"
    ''' <summary>
    ''' Shared with VerificaPerfil, CarregaComboPerfilUsuario and GravaOperadoresLive.
    ''' VerificaPerfil stores the current sector in its Perfil and takes the descricao_perfil text
    ''' from its ObterNomePerfil, so its state changes on every profile check.
    ''' </summary>
    Public PerfilCadastro As New cls_operadores_perfil
    ''' <summary>
    ''' AbreTelaLogin passes this value unchanged to the login dialog's ativarBiometria. It starts
    ''' True.
    ''' </summary>
    Public ativarBiometria As Boolean = True

    ''' <summary>
    ''' Every database query and web request issued directly by this class goes through this one
    ''' instance.
    ''' </summary>
    Dim utilitarios As New Funcoes
    ''' <summary>
    ''' Supplies the master credential (GerarSenhaMaster, then SenhaMaster) and the store's fiscal
    ''' data in Cliente(0). VerificaPerfil and CarregaComboPerfilUsuario recreate it if it has been
    ''' set to Nothing.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Holds the code of the operator being loaded, saved or deleted. Several write methods
    ''' temporarily replace it with the logged operator's code while logging, then restore it from a
    ''' local copy.
    ''' </summary>
    Dim _codigoOperador As Integer
    ''' <summary>
    ''' Holds the password typed at login or read from the row by CarregaDadosOperadorAsyncrona.
    ''' VerificaPerfil and ValidacaoAcesso compare it, together with _codigoOperador, to the master
    ''' credential.
    ''' </summary>
    Dim _senhaOperador As String
    ''' <summary>
    ''' VerificaPerfil matches this profile name against gw_perfil_novo.nome_perfil.
    ''' ValidacaoAcesso, the login dialog and CarregaDadosOperadorAsyncrona fill it from the
    ''' operator's row.
    ''' </summary>
    Dim _perfil As String
    Dim _moduloSistema As ModuloSistemaAcesso
    ''' <summary>
    ''' Holds the sector whose permissions VerificaPerfil looks up. It must be set before
    ''' VerificaPerfil or ValidacaoAcesso runs, because both use whatever value is present.
    ''' </summary>
    Dim _setorPermissao As EnumGw.DescricaoPerfilEnum
    Dim _nome As String
    Dim _idLoja As Integer

    ''' <summary>
    ''' Holds the message for outcomes reported without an exception: bad credentials or no profile
    ''' row in ValidacaoAcesso, and a failed photo upload in GravarOperador. It is written only on
    ''' those paths, so callers that read it should clear it before the call.
    ''' </summary>
    Dim _ocorrencia As String
    Dim _sobreNome As String
    Dim _nomeCompleto As String
    Dim _confirmacaoSenha As Boolean
    Dim _cancelamentoPeloOperador As Boolean

    ''' <summary>
    ''' Only the master branch of ValidacaoAcesso sets this True, and AbreTelaLogin copies it from
    ''' the login dialog.
    ''' </summary>
    Dim _usuarioMasterAtivo As Boolean

    ''' <summary>
    ''' VerificaPerfil fills these flags from the first matching gw_perfil_novo row. The master
    ''' credential makes all four True, and no matching row makes all four False. AbreTelaLogin
    ''' copies them back from the login dialog instead.
    ''' </summary>
    Dim _perfilVisualizar As Boolean
    Dim _perfilGravar As Boolean
    Dim _perfilEditar As Boolean
    Dim _perfilExcluir As Boolean

    Dim _numeroDoCaixa As Integer

    ''' <summary>
    ''' This field is declared String but compared with &lt;= 0 in the write methods, so it must
    ''' hold numeric text. Otherwise the implicit conversion raises an error, which is reported as
    ''' that method's exception.
    ''' </summary>
    Dim _codigoOperadorLogado As String
    ''' <summary>
    ''' CarregaGridHistoricoExcluido passes both history dates as text to
    ''' utilitarios.FormataDataHoraMysql. An empty value makes that method throw before it queries.
    ''' </summary>
    Dim _dataInicialHistorico As String
    Dim _datafinalHistorico As String
    ''' <summary>
    ''' CarregaFotoUsuario appends this server-side photo path to the download URL. GravarOperador
    ''' uses a non-empty value only as the signal to upload the local TempImg file.
    ''' </summary>
    Dim _caminhoFoto As String

    ''' <summary>
    ''' DesabilitarUsuario writes this value to the desabilitado column. ValidacaoAcesso accepts
    ''' only rows with desabilitado=0, so 0 allows login and any other stored number blocks it.
    ''' </summary>
    Dim _usuarioDesabilitado As Integer
    Dim _tipoContrato As String

    Dim _cpf As String
    Dim _rg As String
    Dim _carteira As String
    Dim _salario As Double
    Dim _dataNascimento, _dataAdmissao, _dataDispensa As Date
    ''' <summary>
    ''' _senhaOperadorCadastrado is the password AlterarSenhaUsuario stores for the edited operator.
    ''' CarregaComboPerfilUsuario also compares it with the master credential, and
    ''' AbreTelaCadastroOperadorNovo passes it on as the logged operator's password.
    ''' </summary>
    Dim _senhaOperadorCadastrado, _senhaPortal As String
    Dim _idPortal As Integer
    Dim _idPortalVar As String
    Dim _plano1 As String
    Dim _plano2 As String
    Dim _plano3 As String
    Dim _plano4 As String
    Dim _setorTrabalho As String
    Dim _pontos As Double
    ''' <summary>
    ''' CarregaDadosOperadorAsyncrona does not fill _orcamentoComissao. It puts the
    ''' orcamento_comissao column into _grupoOrcamentoComissao instead.
    ''' </summary>
    Dim _orcamentoComissao, _observacao, _cnh As String
    Dim _comissaoGw, _comissaoMensal, _comissaoApp As String
    ''' <summary>
    ''' _biometriaNome is the file name looked up in BIOMETRIA mode and downloaded by
    ''' CarregaTodosArquivosBiometricosLocais. _biometriCaminho backs BiometriaCaminho and is only
    ''' written to biometria_caminho.
    ''' </summary>
    Dim _biometriaNome, _biometriCaminho As String
    Dim _cep As String
    Dim _endereco As String
    Dim _numero As String
    Dim _complemento As String
    Dim _referencia As String
    Dim _bairro As String
    Dim _municipio As String
    Dim _cidade As String
    Dim _estado As String

    Dim _celular As String

    Dim _perfilOperadorCadastrado As String

    ''' <summary>
    ''' CarregaDadosOperadorAsyncrona reads this from the row's desabilitado column, and it is
    ''' handed to the new-operator dialog. DesabilitarUsuario writes _usuarioDesabilitado instead,
    ''' so the two values are set separately.
    ''' </summary>
    Dim _desabilitado As Integer
    Dim _funcao As String
    Dim _ddd As String
    Dim _ramal As String
    Dim _telefoneFixo As String
    Dim _email As String
    Dim _redeSocial As String
    Dim _nomeContato As String
    Dim _emailSmtp As String
    Dim _emailSenha As String
    Dim _emailPorta As String
    ''' <summary>
    ''' Stored as 0 or 1. The EmailRequerAutenticacao property converts it to and from Boolean, and
    ''' GravarContato writes the number.
    ''' </summary>
    Dim _emailRequerAutenticacao As Integer
    Dim _descricaoSetor As String
    Dim _idContato As Integer
    ''' <summary>
    ''' Holds the screen found by the most recent AjustarTelaCheia call.
    ''' </summary>
    Dim scr As System.Windows.Forms.Screen
    ''' <summary>
    ''' Holds the signed-in operator's profile. The login dialog and CarregaDadosOperadorAsyncrona
    ''' set it, and ObterLojasPermitidas and the operator dialogs read it. Loading another
    ''' operator's data overwrites it with that operator's profile.
    ''' </summary>
    Dim _perfilOperadorLogado As String

    ''' <summary>
    ''' ObterLojasPermitidas fills this table. It stays Nothing until that method runs.
    ''' </summary>
    Dim _lojasPermitidas As DataTable

    Dim _grupoOrcamentoComissao As String

    ''' <summary>
    ''' CarregaDadosOperadorAsyncrona builds this from plano1 to plano4 joined with '|'. It is reset
    ''' to empty on each successful load.
    ''' </summary>
    Dim _planoDespesaConcatenado As String

    Property PlanoDespesaConcatenado As String
        Get
            Return _planoDespesaConcatenado
        End Get
        Set(value As String)
            _planoDespesaConcatenado = value
        End Set
    End Property

    Property GrupoOrcamentoComissao As String
        Get
            Return _grupoOrcamentoComissao
        End Get
        Set(value As String)
            _grupoOrcamentoComissao = value
        End Set
    End Property

    Property LojasPermitidas As DataTable
        Get
            Return _lojasPermitidas
        End Get
        Set(value As DataTable)
            _lojasPermitidas = value
        End Set
    End Property

    Property PerfilOperadorLogado As String
        Get
            Return _perfilOperadorLogado
        End Get
        Set(value As String)
            _perfilOperadorLogado = value
        End Set
    End Property

    Property DescricaoSetor As String
        Get
            Return _descricaoSetor
        End Get
        Set(value As String)
            _descricaoSetor = value
        End Set
    End Property

    Property TipoContrato As String
        Get
            Return _tipoContrato
        End Get
        Set(value As String)
            _tipoContrato = value
        End Set
    End Property


    Property CaminhoFoto As String
        Get
            Return _caminhoFoto
        End Get
        Set(value As String)
            _caminhoFoto = value
        End Set
    End Property

    Property DataFinalHistorico As String
        Get
            Return _datafinalHistorico
        End Get
        Set(value As String)
            _datafinalHistorico = value
        End Set
    End Property

    Property DataInicialHistorico As String
        Get
            Return _dataInicialHistorico
        End Get
        Set(value As String)
            _dataInicialHistorico = value
        End Set
    End Property

    Property CodigoOperadorLogado As String
        Get
            Return _codigoOperadorLogado
        End Get
        Set(value As String)
            _codigoOperadorLogado = value
        End Set
    End Property

    Property NumeroDoCaixa As Integer
        Get
            Return _numeroDoCaixa
        End Get
        Set(value As Integer)
            _numeroDoCaixa = value
        End Set
    End Property


    Property UsuarioDesabilitado As Integer
        Get
            Return _usuarioDesabilitado
        End Get
        Set(value As Integer)
            _usuarioDesabilitado = value
        End Set
    End Property

    Property PerfilExcluir As Boolean
        Get
            Return _perfilExcluir
        End Get
        Set(value As Boolean)
            _perfilExcluir = value
        End Set
    End Property


    Property PerfilEditar As Boolean
        Get
            Return _perfilEditar
        End Get
        Set(value As Boolean)
            _perfilEditar = value
        End Set
    End Property


    Property PerfilGravar As Boolean
        Get
            Return _perfilGravar
        End Get
        Set(value As Boolean)
            _perfilGravar = value
        End Set
    End Property

    Property PerfilVisualizar As Boolean
        Get
            Return _perfilVisualizar
        End Get
        Set(value As Boolean)
            _perfilVisualizar = value
        End Set
    End Property

    Property UsuarioMasterAtivo As Boolean
        Get
            Return _usuarioMasterAtivo
        End Get
        Set(value As Boolean)
            _usuarioMasterAtivo = value
        End Set
    End Property

    Property CancelamentoPeloOperador As Boolean
        Get
            Return _cancelamentoPeloOperador
        End Get
        Set(value As Boolean)
            _cancelamentoPeloOperador = value
        End Set
    End Property

    Property ConfirmacaoSenha As Boolean
        Get
            Return _confirmacaoSenha
        End Get
        Set(value As Boolean)
            _confirmacaoSenha = value
        End Set
    End Property


    Property NomeCompleto As String
        Get
            Return _nomeCompleto
        End Get
        Set(value As String)
            _nomeCompleto = value
        End Set
    End Property

    Property SobreNome As String
        Get
            Return _sobreNome
        End Get
        Set(value As String)
            _sobreNome = value
        End Set
    End Property
    Property Nome As String
        Get
            Return _nome
        End Get
        Set(value As String)
            _nome = value
        End Set
    End Property

    Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    Property IdLoja As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property

    Property SetorPermissao As EnumGw.DescricaoPerfilEnum
        Get
            Return _setorPermissao
        End Get
        Set(value As EnumGw.DescricaoPerfilEnum)
            _setorPermissao = value
        End Set
    End Property

    Property ModuloSistema As ModuloSistemaAcesso
        Get
            Return _moduloSistema
        End Get
        Set(value As ModuloSistemaAcesso)
            _moduloSistema = value
        End Set
    End Property

    Property Perfil As String
        Get
            Return _perfil
        End Get
        Set(value As String)
            _perfil = value
        End Set
    End Property

    Property SenhaOperador As String
        Get
            Return _senhaOperador
        End Get
        Set(value As String)
            _senhaOperador = value
        End Set
    End Property

    Property CodigoOperador As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property

    Property BiometriaCaminho As String
        Get
            Return _biometriCaminho
        End Get
        Set(value As String)
            _biometriCaminho = value
        End Set
    End Property


    Property BiometriaNome As String
        Get
            Return _biometriaNome
        End Get
        Set(value As String)
            _biometriaNome = value
        End Set
    End Property

    Property ComissaoApp As String
        Get
            Return _comissaoApp
        End Get
        Set(value As String)
            _comissaoApp = value
        End Set
    End Property

    Property ComissaoMensal As String
        Get
            Return _comissaoMensal
        End Get
        Set(value As String)
            _comissaoMensal = value
        End Set
    End Property


    Property ComissaoGw As String
        Get
            Return _comissaoGw
        End Get
        Set(value As String)
            _comissaoGw = value
        End Set
    End Property

    Property Cnh As String
        Get
            Return _cnh
        End Get
        Set(value As String)
            _cnh = value
        End Set
    End Property

    Property Observacao As String
        Get
            Return _observacao
        End Get
        Set(value As String)
            _observacao = value
        End Set
    End Property

    Property OrcamentoComissao As String
        Get
            Return _orcamentoComissao
        End Get
        Set(value As String)
            _orcamentoComissao = value
        End Set
    End Property

    Property Pontos As Double
        Get
            Return _pontos
        End Get
        Set(value As Double)
            _pontos = value
        End Set
    End Property

    Property SetorTrabalho As String
        Get
            Return _setorTrabalho
        End Get
        Set(value As String)
            _setorTrabalho = value
        End Set
    End Property

    Property Plano4 As String
        Get
            Return _plano4
        End Get
        Set(value As String)
            _plano4 = value
        End Set
    End Property

    Property Plano3 As String
        Get
            Return _plano3
        End Get
        Set(value As String)
            _plano3 = value
        End Set
    End Property

    Property Plano2 As String
        Get
            Return _plano2
        End Get
        Set(value As String)
            _plano2 = value
        End Set
    End Property


    Property Plano1 As String
        Get
            Return _plano1
        End Get
        Set(value As String)
            _plano1 = value
        End Set
    End Property

    Property IdPortalVar As String
        Get
            Return _idPortalVar
        End Get
        Set(value As String)
            _idPortalVar = value
        End Set
    End Property

    Property IdPortal As Integer
        Get
            Return _idPortal
        End Get
        Set(value As Integer)
            _idPortal = value
        End Set
    End Property

    Property SenhaPortal As String
        Get
            Return _senhaPortal
        End Get
        Set(value As String)
            _senhaPortal = value
        End Set
    End Property


    Property SenhaOperadorCadastrado As String
        Get
            Return _senhaOperadorCadastrado
        End Get

        Set(value As String)
            _senhaOperadorCadastrado = value
        End Set

    End Property


    Property DataDispensa As Date
        Get
            Return _dataDispensa
        End Get
        Set(value As Date)
            _dataDispensa = value
        End Set
    End Property


    Property DataAdmissao As Date
        Get
            Return _dataAdmissao
        End Get
        Set(value As Date)
            _dataAdmissao = value
        End Set
    End Property

    Property DataNascimento As Date
        Get
            Return _dataNascimento
        End Get
        Set(value As Date)
            _dataNascimento = value
        End Set
    End Property

    Property Salario As Double
        Get
            Return _salario
        End Get
        Set(value As Double)
            _salario = value
        End Set
    End Property

    Property Carteira As String
        Get
            Return _carteira
        End Get
        Set(value As String)
            _carteira = value
        End Set
    End Property

    Property Rg As String
        Get
            Return _rg
        End Get
        Set(value As String)
            _rg = value
        End Set
    End Property

    Property CPF As String
        Get
            Return _cpf
        End Get
        Set(value As String)
            _cpf = value
        End Set
    End Property
    Property Cep As String
        Get
            Return _cep
        End Get
        Set(value As String)
            _cep = value
        End Set
    End Property

    Property Endereco As String
        Get
            Return _endereco
        End Get
        Set(value As String)
            _endereco = value
        End Set
    End Property


    Property Numero As String

        Get

            Return _numero

        End Get

        Set(value As String)

            _numero = value

        End Set

    End Property


    Property Complemento As String
        Get
            Return _complemento
        End Get
        Set(value As String)
            _complemento = value
        End Set
    End Property

    Property Referencia As String
        Get
            Return _referencia
        End Get
        Set(value As String)
            _referencia = value
        End Set
    End Property

    Property Bairro As String
        Get
            Return _bairro
        End Get
        Set(value As String)
            _bairro = value
        End Set
    End Property
    Property Municipio As String
        Get
            Return _municipio
        End Get
        Set(value As String)
            _municipio = value
        End Set
    End Property

    Property Cidade As String
        Get
            Return _cidade
        End Get
        Set(value As String)
            _cidade = value
        End Set
    End Property

    Property Estado As String
        Get
            Return _estado
        End Get
        Set(value As String)
            _estado = value
        End Set
    End Property

    Property Celular As String
        Get
            Return _celular
        End Get
        Set(value As String)
            _celular = value
        End Set
    End Property

    Property PerfilOperadorCadastrado As String
        Get
            Return _perfilOperadorCadastrado
        End Get
        Set(value As String)
            _perfilOperadorCadastrado = value
        End Set
    End Property

    Property Desabilitado As Integer
        Get
            Return _desabilitado
        End Get
        Set(value As Integer)
            _desabilitado = value
        End Set
    End Property

    Property Funcao As String
        Get
            Return _funcao
        End Get
        Set(value As String)
            _funcao = value
        End Set
    End Property

    Property IdContato As Integer
        Get
            Return _idContato
        End Get
        Set(value As Integer)
            _idContato = value
        End Set
    End Property

    ''' <summary>
    ''' The getter converts the stored integer implicitly, so any nonzero value reads as True. The
    ''' setter stores True as 1 and False as 0.
    ''' </summary>
    Property EmailRequerAutenticacao As Boolean
        Get
            Return _emailRequerAutenticacao
        End Get
        Set(value As Boolean)
            _emailRequerAutenticacao = If(value, 1, 0)
        End Set
    End Property

    Property EmailPorta As String
        Get
            Return _emailPorta
        End Get
        Set(value As String)
            _emailPorta = value
        End Set
    End Property
    Property EmailSenha As String
        Get
            Return _emailSenha
        End Get
        Set(value As String)
            _emailSenha = value
        End Set
    End Property

    Property EmailSmtp As String
        Get
            Return _emailSmtp
        End Get
        Set(value As String)
            _emailSmtp = value
        End Set
    End Property

    Property NomeContato As String
        Get
            Return _nomeContato
        End Get
        Set(value As String)
            _nomeContato = value
        End Set
    End Property

    Property Email As String
        Get
            Return _email
        End Get
        Set(value As String)
            _email = value
        End Set
    End Property


    Property Ramal As String
        Get
            Return _ramal
        End Get
        Set(value As String)
            _ramal = value
        End Set
    End Property

    Property TelefoneFixo As String

        Get
            Return _telefoneFixo
        End Get
        Set(value As String)
            _telefoneFixo = value
        End Set
    End Property

    Property DDD As String

        Get
            Return _ddd
        End Get
        Set(value As String)
            _ddd = value
        End Set
    End Property

    Property RedeSocial As String

        Get
            Return _redeSocial
        End Get
        Set(value As String)
            _redeSocial = value
        End Set
    End Property

#End Region

#Region "Sub e funções"

    ''' <summary>
    ''' Publishes the store's operators to the remote login service. For each gw_usuarios row whose
    ''' profile grants visualizar in the Gw_Live sector, it sends a CADASTRO request, with one
    ''' EXCLUIR request sent once before the first. Any non-OK response aborts with the response
    ''' body as the message. A run that sends no CADASTRO also fails. Example: profiles A
    ''' (visualizar 1), B (no row) and C (visualizar 1) give EXCLUIR with A's data, CADASTRO for A,
    ''' B skipped, CADASTRO for C, and contador 2.
    ''' </summary>
    Public Sub GravaOperadoresLive()
        Try

            Dim dtb As New DataTable
            Dim contador As Integer = 0
            Dim empresaMasterID As String = ""
            Dim empresaFilialID As String = ""
            Dim operadorID As String = ""

            Dim requisicao As RestRequest
            Dim resposta As IRestResponse
            Dim deletado As Boolean = False

            ' Cliente(0) is read below, so the license is loaded when no client is cached. If
            ' loading still leaves the list empty, the index raises an error.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' Both identifiers are pipe-joined. The master one is
            ' IdLoja|Fantasia|RazaoSocial|Cnpj, and the branch one drops the Cnpj. Example: store
            ' 7 gives '7|fantasia|razao|cnpj' and '7|fantasia|razao'; each is escaped later by
            ' Uri.EscapeDataString.
            empresaMasterID = licenca.Cliente(0).DadosFiscais.IdLoja & "|" & licenca.Cliente(0).DadosFiscais.Fantasia & "|" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "|" & licenca.Cliente(0).DadosFiscais.Cnpj

            empresaFilialID = licenca.Cliente(0).DadosFiscais.IdLoja & "|" & licenca.Cliente(0).DadosFiscais.Fantasia & "|" & licenca.Cliente(0).DadosFiscais.RazaoSocial

            ' Setting the store id here lets CarregaGridListaOperadores pass its IdLoja check and
            ' lets VerificaPerfil filter profiles by this store.
            _idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            PerfilCadastro.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            ' Server settings are loaded once before the loop's requests. The same GET request
            ' object is reused for every call below.
            utilitarios.ObterConfigServidor()

            requisicao = New RestRequest(Method.GET)

            dtb = CarregaGridListaOperadores(TipoContratoOperadorEnum.TODOS)

            If dtb.Rows.Count <= 0 Then
                Throw New Exception("Nenhum operador cadastrado!")
            End If

            For i = 0 To dtb.Rows.Count - 1

                ' VerificaPerfil reads _setorPermissao and _perfil from the instance, so both are
                ' set for each row. After the loop, they and the four permission flags reflect the
                ' last row checked.
                _setorPermissao = EnumGw.DescricaoPerfilEnum.Gw_Live

                _perfil = dtb.Rows(i)("perfil")

                ' The master test inside VerificaPerfil uses the instance's _codigoOperador and
                ' _senhaOperador, not the row's values. While those fields hold the master
                ' credential, every row passes with all flags True.
                If VerificaPerfil() = True Then
                    If _perfilVisualizar = True Then
                        ' deletado limits the EXCLUIR call to once per run. It is sent before the
                        ' first CADASTRO and carries the first qualifying operator's fields.
                        If deletado = False Then
                            resposta = utilitarios.WebService("http://servidor.example/app/login.php?codigoOperador=" & Uri.EscapeDataString(dtb.Rows(i)("codigo").ToString()) &
                                                          "&nomeOperador=" & Uri.EscapeDataString(dtb.Rows(i)("nome").ToString()) & "&sobreNomeOperador=" & Uri.EscapeDataString(dtb.Rows(i)("sobrenome").ToString()) &
                                                          "&senha=" & Uri.EscapeDataString(dtb.Rows(i)("senha").ToString()) & "&acao=EXCLUIR&empresaMaster=" & Uri.EscapeDataString(empresaMasterID) &
                                                          "&empresaFilial=" & Uri.EscapeDataString(empresaFilialID), requisicao, 0, False)

                            If resposta.StatusCode <> Net.HttpStatusCode.OK Then
                                Throw New Exception(resposta.Content)
                            Else
                                deletado = True
                            End If
                        End If

                        operadorID = dtb.Rows(i)("codigo") & "|" & dtb.Rows(i)("nome") & "|" & dtb.Rows(i)("sobrenome")

                        ' Each value is escaped with Uri.EscapeDataString, so spaces, '&' and the
                        ' '|' separators in the identifiers stay inside their own query parameter.
                        resposta = utilitarios.WebService("http://servidor.example/app/login.php?codigoOperador=" & Uri.EscapeDataString(dtb.Rows(i)("codigo").ToString()) &
                                                          "&nomeOperador=" & Uri.EscapeDataString(dtb.Rows(i)("nome").ToString()) & "&sobreNomeOperador=" & Uri.EscapeDataString(dtb.Rows(i)("sobrenome").ToString()) &
                                                          "&senha=" & Uri.EscapeDataString(dtb.Rows(i)("senha").ToString()) & "&acao=CADASTRO&empresaMaster=" & Uri.EscapeDataString(empresaMasterID) &
                                                          "&empresaFilial=" & Uri.EscapeDataString(empresaFilialID), requisicao, 0, False)

                        ' Only an OK status counts. Any other status ends the whole run, so
                        ' operators after a failing one are not sent.
                        If resposta.StatusCode = Net.HttpStatusCode.OK Then

                            contador += 1

                        Else

                            Throw New Exception(resposta.Content)

                        End If

                    End If
                End If

            Next

            ' When no row qualified, no request was sent at all, and that case is reported as an
            ' error.
            If contador <= 0 Then
                Throw New Exception("Nenhum operador com perfil habilitado, operação cancelada!")
            End If

        Catch ex As Exception
            ' The rethrow keeps only the message, so callers receive a plain Exception without the
            ' original type or stack.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Logs through GravaLogSistemaSyncrona, which builds the entry from _idLoja, _codigoOperador
    ''' and _nomeCompleto at call time. That is why callers swap in the logged operator's code
    ''' before calling and restore it afterwards.
    ''' </summary>
    Public Sub GravaLogSistema(operacao As String, Optional acao As OperacoesFormularioEnum = OperacoesFormularioEnum.INSERIR, Optional setorOperacao As SetorOperacaoLogEnum = SetorOperacaoLogEnum.OUTROS, Optional codigoReferencia As Integer = 0, Optional codigoTransacao As Integer = 0)
        Try

            GravaLogSistemaSyncrona(operacao, acao, setorOperacao, codigoReferencia, codigoTransacao)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sizes the control to the working area of the monitor that holds it; the working area
    ''' excludes taskbars and docked toolbars. The control's location is not changed, and the screen
    ''' found is kept in scr.
    ''' </summary>
    Public Sub AjustarTelaCheia(formulario As Control)
        Try

            scr = Screen.FromControl(formulario)
            formulario.Width = scr.WorkingArea.Width
            formulario.Height = scr.WorkingArea.Height

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the shared password dialog modally for the current store and sector, then copies its
    ''' outcome into this instance. The copied values are the confirmation and cancel flags, the
    ''' master flag, names, profile, code, password and the four permission flags.
    ''' </summary>
    Sub AbreTelaLogin()
        Try
            ' The dialog instance is created on first use and then reused, so its inputs are reset
            ' below on every call.
            If IsNothing(form_login_vendas) Then
                form_login_vendas = New frm_teclado_senha_acesso()
            End If

            ' Cleared first so that, if showing the dialog fails, the instance does not keep a
            ' confirmation from an earlier login.
            _confirmacaoSenha = False

            form_login_vendas.idLoja = _idLoja
            form_login_vendas.setorTabelaPerfil = _setorPermissao
            ' The dialog's permission outputs are zeroed before it is shown again. Any flag the
            ' dialog does not set comes back False rather than carrying the previous operator's
            ' rights.
            form_login_vendas.perfilVisualizar = False
            form_login_vendas.perfilEditar = False
            form_login_vendas.PerfilExcluir = False
            form_login_vendas.perfilGravar = False
            form_login_vendas.ativarBiometria = ativarBiometria

            form_login_vendas.ShowDialog()

            _cancelamentoPeloOperador = form_login_vendas.cancelamentoPeloOperador
            _confirmacaoSenha = form_login_vendas.confirmacaoSenhaLogin
            _usuarioMasterAtivo = form_login_vendas.usuarioMasterAtivo
            _nome = form_login_vendas.nomeUsuarioLogado
            _sobreNome = form_login_vendas.sobreNomeUsuarioLogado
            _nomeCompleto = form_login_vendas.nomeCompletoUsuarioLogado
            ' The profile goes into both _perfil and _perfilOperadorLogado. This method does not
            ' set _codigoOperadorLogado.
            _perfil = form_login_vendas.perfilUsuarioLogado
            _codigoOperador = form_login_vendas.codigoUsuarioLogado
            _senhaOperador = form_login_vendas.senhaOperadorLogado
            _perfilVisualizar = form_login_vendas.perfilVisualizar
            _perfilEditar = form_login_vendas.perfilEditar
            _perfilExcluir = form_login_vendas.PerfilExcluir
            _perfilGravar = form_login_vendas.perfilGravar
            _perfilOperadorLogado = form_login_vendas.perfilUsuarioLogado

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the operator registration dialog only when _perfilVisualizar is True, passing it the
    ''' logged operator's identity, store and gravar/editar/excluir flags. The dialog is created and
    ''' resized before the permission check, so a denied call still leaves a sized instance behind.
    ''' The denial reaches the caller as an exception carrying the access-denied message.
    ''' </summary>
    Public Sub AbreTelaOperadorCadastro()
        Try

            If IsNothing(form_operadores_cadastro) Then
                form_operadores_cadastro = New frm_operadores_cadastro
            End If

            form_operadores_cadastro.WindowState = FormWindowState.Normal
            AjustarTelaCheia(form_operadores_cadastro)

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_operadores_cadastro.CodigoOperadorLogado = _codigoOperador
            form_operadores_cadastro.NomeOperadorLogado = _nomeCompleto
            form_operadores_cadastro.idLojaCadastro = _idLoja
            form_operadores_cadastro.PerfilGravar = _perfilGravar
            form_operadores_cadastro.PerfilEditar = _perfilEditar
            form_operadores_cadastro.PerfilExcluir = _perfilExcluir
            form_operadores_cadastro.perfilOperadorLogado = _perfilOperadorLogado
            ' Unlike the product and fiscal openers, this one also passes the logged profile and
            ' password.
            form_operadores_cadastro.senhaOperadorLogado = _senhaOperador

            form_operadores_cadastro.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the print-sector dialog behind the same _perfilVisualizar gate. Unlike
    ''' AbreTelaOperadorCadastro, it does not resize the form.
    ''' </summary>
    Public Sub AbreTelaCadastroSetoresImpressao()
        Try

            If IsNothing(form_cadastro_setores_impressao) Then
                form_cadastro_setores_impressao = New frm_cadastro_setor_impressao
            End If


            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_setores_impressao.codigoOperadorLogado = _codigoOperador
            form_cadastro_setores_impressao.nomeOperadorLogado = _nomeCompleto
            form_cadastro_setores_impressao.idLojaCadastro = _idLoja
            form_cadastro_setores_impressao.perfilGravar = _perfilGravar
            form_cadastro_setores_impressao.perfilEditar = _perfilEditar
            form_cadastro_setores_impressao.perfilExcluir = _perfilExcluir

            form_cadastro_setores_impressao.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the group/subgroup dialog: create it on first use, refuse
    ''' without visualizar, then show it with the logged operator, store and write flags.
    ''' </summary>
    Public Sub AbreTelaCadastroGrupoSubgrupo()
        Try

            If IsNothing(form_cadastro_grupo_subgrupo) Then
                form_cadastro_grupo_subgrupo = New frm_cadastro_grupo_subgrupo
            End If

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_grupo_subgrupo.CodigoOperadorLogado = _codigoOperador
            form_cadastro_grupo_subgrupo.NomeOperadorLogado = _nomeCompleto
            form_cadastro_grupo_subgrupo.idLojaCadastro = _idLoja
            form_cadastro_grupo_subgrupo.PerfilGravar = _perfilGravar
            form_cadastro_grupo_subgrupo.PerfilEditar = _perfilEditar
            form_cadastro_grupo_subgrupo.PerfilExcluir = _perfilExcluir

            form_cadastro_grupo_subgrupo.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both nested Try blocks rewrap the message, so a failure passes through two plain Exception
    ''' wrappers that carry the same text.
    ''' </summary>
    Public Sub AbreTelaCadastroUnidades()
        Try
            Try

                If IsNothing(form_cadastro_unidades) Then
                    form_cadastro_unidades = New frm_cadastro_unidades
                End If


                If _perfilVisualizar = False Then
                    Throw New Exception("Sem acesso a este formulário, Acesso negado!")
                End If

                form_cadastro_unidades.CodigoOperadorLogado = _codigoOperador
                form_cadastro_unidades.NomeOperadorLogado = _nomeCompleto
                form_cadastro_unidades.idLojaCadastro = _idLoja
                form_cadastro_unidades.PerfilGravar = _perfilGravar
                form_cadastro_unidades.PerfilEditar = _perfilEditar
                form_cadastro_unidades.PerfilExcluir = _perfilExcluir
                form_cadastro_unidades.ShowDialog()

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the fiscal group dialog behind the visualizar gate. No resizing is applied here.
    ''' </summary>
    Public Sub AbreTelaCadastroGrupoFiscal()
        Try

            If IsNothing(form_cadastro_grupo_fiscal) Then
                form_cadastro_grupo_fiscal = New frm_cadastro_grupo_fiscal
            End If

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_grupo_fiscal.CodigoOperadorLogado = _codigoOperador
            form_cadastro_grupo_fiscal.NomeOperadorLogado = _nomeCompleto
            form_cadastro_grupo_fiscal.idlojaCadastro = _idLoja
            form_cadastro_grupo_fiscal.PerfilGravar = _perfilGravar
            form_cadastro_grupo_fiscal.PerfilEditar = _perfilEditar
            form_cadastro_grupo_fiscal.PerfilExcluir = _perfilExcluir

            form_cadastro_grupo_fiscal.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the NCM code dialog with the same gate and the same identity and permission hand-off.
    ''' </summary>
    Public Sub AbreTelaCadastroNcm()
        Try

            If IsNothing(form_cadastro_imposto_codigo_ncm) Then
                form_cadastro_imposto_codigo_ncm = New frm_cadastro_imposto_codigo_ncm
            End If

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_imposto_codigo_ncm.CodigoOperadorLogado = _codigoOperador
            form_cadastro_imposto_codigo_ncm.NomeOperadorLogado = _nomeCompleto
            form_cadastro_imposto_codigo_ncm.idLojaCadastro = _idLoja
            form_cadastro_imposto_codigo_ncm.PerfilGravar = _perfilGravar
            form_cadastro_imposto_codigo_ncm.PerfilEditar = _perfilEditar
            form_cadastro_imposto_codigo_ncm.PerfilExcluir = _perfilExcluir

            form_cadastro_imposto_codigo_ncm.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the form_cadastro_produto_adicional dialog with the same gate and hand-off, without
    ''' resizing.
    ''' </summary>
    Public Sub AbreTelaProdutoAdicionais()
        Try

            If IsNothing(form_cadastro_produto_adicional) Then
                form_cadastro_produto_adicional = New frm_cadastro_produto_adicional
            End If

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_produto_adicional.CodigoOperadorLogado = _codigoOperador
            form_cadastro_produto_adicional.NomeOperadorLogado = _nomeCompleto
            form_cadastro_produto_adicional.IdLojaCadastro = _idLoja
            form_cadastro_produto_adicional.PerfilGravar = _perfilGravar
            form_cadastro_produto_adicional.PerfilEditar = _perfilEditar
            form_cadastro_produto_adicional.PerfilExcluir = _perfilExcluir

            form_cadastro_produto_adicional.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The form is resized to the working area before the gate, so it is resized even when access
    ''' is then refused.
    ''' </summary>
    Public Sub AbreTelaCadastroCfop()
        Try

            If IsNothing(form_cadastro_imposto_codigo_cfop) Then
                form_cadastro_imposto_codigo_cfop = New frm_cadastro_imposto_codigo_cfop
            End If

            AjustarTelaCheia(form_cadastro_imposto_codigo_cfop)

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_imposto_codigo_cfop.CodigoOperadorLogado = _codigoOperador
            form_cadastro_imposto_codigo_cfop.NomeOperadorLogado = _nomeCompleto
            form_cadastro_imposto_codigo_cfop.idLojaCadastro = _idLoja
            form_cadastro_imposto_codigo_cfop.PerfilGravar = _perfilGravar
            form_cadastro_imposto_codigo_cfop.PerfilEditar = _perfilEditar
            form_cadastro_imposto_codigo_cfop.PerfilExcluir = _perfilExcluir


            form_cadastro_imposto_codigo_cfop.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' versaoAntiga is passed straight to the product dialog and defaults to False. The dialog is
    ''' resized before the visualizar gate.
    ''' </summary>
    Public Sub AbreTelaCadastroProduto(Optional versaoAntiga As Boolean = False)
        Try

            If IsNothing(form_cadastro_produto) Then
                form_cadastro_produto = New frm_cadastro_produto
            End If

            AjustarTelaCheia(form_cadastro_produto)


            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_produto.versaoAntiga = versaoAntiga
            form_cadastro_produto.CodigoOperadorLogado = _codigoOperador
            form_cadastro_produto.NomeOperadorLogado = _nomeCompleto
            form_cadastro_produto.idLojaCadastro = _idLoja
            form_cadastro_produto.PerfilGravar = _perfilGravar
            form_cadastro_produto.PerfilEditar = _perfilEditar
            form_cadastro_produto.PerfilExcluir = _perfilExcluir

            form_cadastro_produto.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The form is centered, set to normal state and resized to the working area before the gate
    ''' runs.
    ''' </summary>
    Public Sub AbreTelaCadastroCest()
        Try

            If IsNothing(form_cadastro_imposto_codigo_cest) Then
                form_cadastro_imposto_codigo_cest = New frm_cadastro_imposto_codigo_cest
            End If

            form_cadastro_imposto_codigo_cest.StartPosition = FormStartPosition.CenterScreen
            form_cadastro_imposto_codigo_cest.WindowState = FormWindowState.Normal

            AjustarTelaCheia(form_cadastro_imposto_codigo_cest)


            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_imposto_codigo_cest.CodigoOperadorLogado = _codigoOperador
            form_cadastro_imposto_codigo_cest.NomeOperadorLogado = _nomeCompleto
            form_cadastro_imposto_codigo_cest.idLojaCadastro = _idLoja
            form_cadastro_imposto_codigo_cest.PerfilGravar = _perfilGravar
            form_cadastro_imposto_codigo_cest.PerfilEditar = _perfilEditar
            form_cadastro_imposto_codigo_cest.PerfilExcluir = _perfilExcluir

            form_cadastro_imposto_codigo_cest.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the form_cadastro_produto_obrigatorio dialog with the usual gate and hand-off, without
    ''' resizing.
    ''' </summary>
    Public Sub AbreTelaProdutoObrigatorio()
        Try

            If IsNothing(form_cadastro_produto_obrigatorio) Then
                form_cadastro_produto_obrigatorio = New frm_cadastro_produto_obrigatorio
            End If

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_produto_obrigatorio.CodigoOperadorLogado = _codigoOperador
            form_cadastro_produto_obrigatorio.NomeOperadorLogado = _nomeCompleto
            form_cadastro_produto_obrigatorio.IdLojaCadastro = _idLoja
            form_cadastro_produto_obrigatorio.PerfilGravar = _perfilGravar
            form_cadastro_produto_obrigatorio.PerfilEditar = _perfilEditar
            form_cadastro_produto_obrigatorio.PerfilExcluir = _perfilExcluir

            form_cadastro_produto_obrigatorio.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the form_cadastro_produto_pizza_montagem dialog with the usual gate and hand-off,
    ''' without resizing.
    ''' </summary>
    Public Sub AbreTelaPizzaMontagem()
        Try

            If IsNothing(form_cadastro_produto_pizza_montagem) Then
                form_cadastro_produto_pizza_montagem = New frm_cadastro_produto_pizza_montagem
            End If

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_produto_pizza_montagem.CodigoOperadorLogado = _codigoOperador
            form_cadastro_produto_pizza_montagem.NomeOperadorLogado = _nomeCompleto
            form_cadastro_produto_pizza_montagem.IdLojaCadastro = _idLoja
            form_cadastro_produto_pizza_montagem.PerfilGravar = _perfilGravar
            form_cadastro_produto_pizza_montagem.PerfilEditar = _perfilEditar
            form_cadastro_produto_pizza_montagem.PerfilExcluir = _perfilExcluir

            form_cadastro_produto_pizza_montagem.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the form_cadastro_produto_combo_montagem dialog with the usual gate and hand-off,
    ''' without resizing.
    ''' </summary>
    Public Sub AbreTelaComboMontagem()
        Try

            If IsNothing(form_cadastro_produto_combo_montagem) Then
                form_cadastro_produto_combo_montagem = New frm_cadastro_produto_combo_montagem
            End If

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_produto_combo_montagem.CodigoOperadorLogado = _codigoOperador
            form_cadastro_produto_combo_montagem.NomeOperadorLogado = _nomeCompleto
            form_cadastro_produto_combo_montagem.IdLojaCadastro = _idLoja
            form_cadastro_produto_combo_montagem.PerfilGravar = _perfilGravar
            form_cadastro_produto_combo_montagem.PerfilEditar = _perfilEditar
            form_cadastro_produto_combo_montagem.PerfilExcluir = _perfilExcluir

            form_cadastro_produto_combo_montagem.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The discount dialog is resized to the working area before the visualizar gate, then receives
    ''' the usual identity and permission values.
    ''' </summary>
    Public Sub AbreTelaCadastroDesconto()
        Try

            If IsNothing(form_cadastro_produto_desconto) Then
                form_cadastro_produto_desconto = New frm_cadastro_produto_desconto
            End If

            AjustarTelaCheia(form_cadastro_produto_desconto)

            If _perfilVisualizar = False Then
                Throw New Exception("Sem acesso a este formulário, Acesso negado!")
            End If

            form_cadastro_produto_desconto.CodigoOperadorLogado = _codigoOperador
            form_cadastro_produto_desconto.NomeOperadorLogado = _nomeCompleto
            form_cadastro_produto_desconto.IdLojaCadastro = _idLoja
            form_cadastro_produto_desconto.PerfilGravar = _perfilGravar
            form_cadastro_produto_desconto.PerfilEditar = _perfilEditar
            form_cadastro_produto_desconto.PerfilExcluir = _perfilExcluir

            form_cadastro_produto_desconto.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog is resized before the gate. Both nested Try levels rewrap the message.
    ''' </summary>
    Public Sub AbreTelaCadastroFormasRecebimento()
        Try
            Try

                If IsNothing(form_cadastro_formas_recebimento) Then
                    form_cadastro_formas_recebimento = New frm_cadastro_formas_pagamento
                End If

                AjustarTelaCheia(form_cadastro_formas_recebimento)

                If _perfilVisualizar = False Then
                    Throw New Exception("Sem acesso a este formulário, Acesso negado!")
                End If

                form_cadastro_formas_recebimento.CodigoOperadorLogado = _codigoOperador
                form_cadastro_formas_recebimento.NomeOperadorLogado = _nomeCompleto
                form_cadastro_formas_recebimento.IdLojaCadastro = _idLoja
                form_cadastro_formas_recebimento.PerfilGravar = _perfilGravar
                form_cadastro_formas_recebimento.PerfilEditar = _perfilEditar
                form_cadastro_formas_recebimento.PerfilExcluir = _perfilExcluir

                form_cadastro_formas_recebimento.ShowDialog()

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog is centered, set to normal state and resized before the gate. Both nested Try
    ''' levels rewrap the message.
    ''' </summary>
    Public Sub AbreTelaCadastroObservacao()
        Try
            Try

                If IsNothing(form_cadastro_produto_observacao) Then
                    form_cadastro_produto_observacao = New frm_cadastro_produto_observacao
                End If

                form_cadastro_produto_observacao.StartPosition = FormStartPosition.CenterScreen
                form_cadastro_produto_observacao.WindowState = FormWindowState.Normal

                AjustarTelaCheia(form_cadastro_produto_observacao)

                If _perfilVisualizar = False Then
                    Throw New Exception("Sem acesso a este formulário, Acesso negado!")
                End If

                form_cadastro_produto_observacao.CodigoOperadorLogado = _codigoOperador
                form_cadastro_produto_observacao.NomeOperadorLogado = _nomeCompleto
                form_cadastro_produto_observacao.idLojaCadastro = _idLoja
                form_cadastro_produto_observacao.PerfilGravar = _perfilGravar
                form_cadastro_produto_observacao.PerfilEditar = _perfilEditar
                form_cadastro_produto_observacao.PerfilExcluir = _perfilExcluir

                form_cadastro_produto_observacao.ShowDialog()

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the client registration dialog behind the visualizar gate, without resizing. Both
    ''' nested Try levels rewrap the message.
    ''' </summary>
    Public Sub AbreTelaCadastroCliente()
        Try
            Try

                If IsNothing(form_clientes_cadastro) Then
                    form_clientes_cadastro = New frm_clientes_cadastro
                End If

                If _perfilVisualizar = False Then
                    Throw New Exception("Sem acesso a este formulário, Acesso negado!")
                End If

                form_clientes_cadastro.CodigoOperadorLogado = _codigoOperador
                form_clientes_cadastro.nomeOperadorLogado = _nomeCompleto
                form_clientes_cadastro.IdLojaCadastro = _idLoja
                form_clientes_cadastro.PerfilGravar = _perfilGravar
                form_clientes_cadastro.PerfilEditar = _perfilEditar
                form_clientes_cadastro.PerfilExcluir = _perfilExcluir

                form_clientes_cadastro.ShowDialog()

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Besides the usual identity and permission values, this passes the client code to edit and
    ''' the touch-screen flag. The dialog is resized before the gate.
    ''' </summary>
    Public Sub AbreTelaNovoCadastroCliente(codigoCliente As Integer, formularioTouchStcreen As Boolean)
        Try
            Try

                If IsNothing(form_clientes_cadastro_novo) Then
                    form_clientes_cadastro_novo = New frm_clientes_cadastro_novo
                End If

                AjustarTelaCheia(form_clientes_cadastro_novo)

                If _perfilVisualizar = False Then
                    Throw New Exception("Sem acesso a este formulário, Acesso negado!")
                End If

                form_clientes_cadastro_novo.CodigoOperadorLogado = _codigoOperador
                form_clientes_cadastro_novo.NomeOperadorLogado = _nomeCompleto
                form_clientes_cadastro_novo.IdLojaCadastro = _idLoja
                form_clientes_cadastro_novo.PerfilGravar = _perfilGravar
                form_clientes_cadastro_novo.PerfilEditar = _perfilEditar
                form_clientes_cadastro_novo.PerfilExcluir = _perfilExcluir
                form_clientes_cadastro_novo.CodigoCliente = codigoCliente

                form_clientes_cadastro_novo.formTouch = formularioTouchStcreen
                form_clientes_cadastro_novo.ShowDialog()

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the desabilitado column of the operator's active row to _usuarioDesabilitado, after
    ''' checking the operator code, logged code, name, store and cash register. The action is logged
    ''' before the update. The same call re-enables an operator when _usuarioDesabilitado is 0. The
    ''' update stamps the logged operator, time and register but does not set pendente_exportacao.
    ''' </summary>
    Public Sub DesabilitarUsuario()

        Try
            Dim dtb As New DataTable

            ' These local copies let the fields be restored after the log call, which needs the
            ' logged operator's code in _codigoOperador.
            Dim codigoOperador As Integer = _codigoOperador
            Dim nomeOperador As String = _nomeCompleto

            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If


            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If

            If _nomeCompleto = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If

            If _numeroDoCaixa <= 0 Then
                Throw New Exception("Número do caixa não Informado")
            End If


            ' Until the restore, _codigoOperador holds the logged code. The log entry and its
            ' message text therefore show the logged operator's code next to _nomeCompleto, which
            ' still holds the handled operator's name.
            _codigoOperador = _codigoOperadorLogado
            _nomeCompleto = _nomeCompleto


            GravaLogSistema("Desabilitando Operador: " & _nomeCompleto & " Código: " & _codigoOperador,
                            OperacoesFormularioEnum.INSERIR, SetorOperacaoLogEnum.OUTROS, 0, 0)


            ' The fields are restored before the lookup, which must search by the handled
            ' operator's code.
            _codigoOperador = codigoOperador
            _nomeCompleto = nomeOperador

            ' Only non-deleted rows of this store match. If no row is found, the method stops
            ' before any update.
            dtb = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_usuarios WHERE codigo='" & _codigoOperador & "' AND idloja='" & _idLoja & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtb.Rows.Count <= 0 Then
                Throw New Exception("Usuário não encontrado!")
            End If


            ' The update targets the id found above and repeats excluido=0, so a row deleted in
            ' between is left untouched.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_usuarios SET codigo_operador='" & _codigoOperadorLogado &
                                                     "',data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                     "',desabilitado='" & _usuarioDesabilitado &
                                                     "', nome_operador='" & _nomeCompleto &
                                                     "',numero_caixa='" & _numeroDoCaixa &
                                                     "' WHERE excluido=0 AND idloja='" & _idLoja & "' AND id='" & dtb.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the operator: the row keeps its data but gets excluido=1 and
    ''' pendente_exportacao=1. Every excluido=0 query here then skips it, and
    ''' CarregaGridHistoricoExcluido lists it by its data_atualizacao. Checks run in this order:
    ''' codes, name, store, license load, AlteraDadosEmpresa for the store, cash register, then
    ''' _perfilExcluir. The license calls therefore run even for an operator without the delete
    ''' right.
    ''' </summary>
    Public Sub Excluir()
        Try
            Dim dtb As New DataTable

            Dim codigoOperador As Integer = _codigoOperador
            Dim nomeOperador As String = _nomeCompleto

            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If


            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If

            If _nomeCompleto = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If

            ' Both license calls must return True. If either returns False, the method aborts with
            ' its own message before anything is logged or written.
            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            If licenca.AlteraDadosEmpresa(_idLoja) = False Then
                Throw New Exception("Erro ao alterar os dados da empresa!")
            End If

            If _numeroDoCaixa <= 0 Then
                Throw New Exception("Número do caixa não Informado")
            End If

            If _perfilExcluir = False Then
                Throw New Exception("Operador sem permissão para excluir!")
            End If

            ' The code is swapped for logging only, with the same effect on the log entry as in
            ' DesabilitarUsuario.
            _codigoOperador = _codigoOperadorLogado
            _nomeCompleto = _nomeCompleto


            GravaLogSistema("Excluindo Operador: " & _nomeCompleto & " Código: " & _codigoOperador,
                            OperacoesFormularioEnum.INSERIR, SetorOperacaoLogEnum.OUTROS, 0, 0)


            _codigoOperador = codigoOperador
            _nomeCompleto = nomeOperador

            dtb = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_usuarios WHERE codigo='" & _codigoOperador & "' AND idloja='" & _idLoja & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtb.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível excluir o Operador" & vbCrLf & "Cadstro não encontrado!")
            End If


            ' This update sets data_atualizacao, which CarregaGridHistoricoExcluido filters by.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_usuarios SET codigo_operador='" & _codigoOperadorLogado &
                                                     "',data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                     "',excluido=1, nome_operador='" & _nomeCompleto &
                                                     "',numero_caixa='" & _numeroDoCaixa &
                                                     "',pendente_exportacao=1 WHERE excluido=0 AND idloja='" & _idLoja & "' AND id='" & dtb.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the operator's personal, address, document, payroll and biometric fields in two steps:
    ''' ensure a row exists, then update it by id. With Editar False, the gravar right is required,
    ''' and a minimal row (codigo, idloja, data_cadastro) is inserted when no active row exists.
    ''' With Editar True, the editar right is required and no row is created, so editing without an
    ''' active row fails at the second lookup.
    ''' </summary>
    Public Sub GravarOperador(Optional Editar As Boolean = False)
        Try
            Dim dtb As New DataTable

            Dim codigoOperador As Integer = _codigoOperador
            Dim nomeOperador As String = _nomeCompleto

            ' The store, code, name and logged code are checked first. Unlike the other write
            ' methods, no cash register number is required here.
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If


            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If

            If _nomeCompleto = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If

            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If


            If Editar = False Then

                If _perfilGravar = False Then
                    Throw New Exception("Você não possui permissão para gravar este formulário!")
                End If

                _codigoOperador = _codigoOperadorLogado
                _nomeCompleto = _nomeCompleto

                _codigoOperador = codigoOperador
                _nomeCompleto = nomeOperador


                ' A deleted row does not count as existing, so saving a deleted operator's code as
                ' new inserts a fresh row.
                dtb = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_usuarios WHERE codigo='" & _codigoOperador & "' AND excluido=0 AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")

                If dtb.Rows.Count <= 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_usuarios(codigo,idloja,data_cadastro) VALUES('" &
                                                             _codigoOperador & "','" & _idLoja & "','" & utilitarios.ObterDataHoraPadraoMysql() & "')", TipoConexaoBancoDados.Local, "", "evrafen")
                End If
            Else
                If _perfilEditar = False Then
                    Throw New Exception("Você não possui permissão para editar este formulário!")
                End If
            End If

            ' The names are stripped of accents and trimmed in the instance fields themselves, so
            ' the object holds the normalized names after the save. The flag arguments are passed
            ' unchanged to RemoveAcentuacao.
            _nome = Trim(utilitarios.RemoveAcentuacao(_nome, False, True, 0, False, False, False, False, False))
            _sobreNome = Trim(utilitarios.RemoveAcentuacao(_sobreNome, False, True, 0, False, False, False, False, False))
            _nomeCompleto = Trim(utilitarios.RemoveAcentuacao(_nomeCompleto, False, True, 0, False, False, False, False, False))

            ' The row is re-read so its id is available whether it already existed or was just
            ' inserted.
            dtb = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_usuarios WHERE codigo='" & _codigoOperador & "' AND excluido=0 AND idloja='" & _idLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtb.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível obter dados do operador!")
            End If

            ' The update always writes desabilitado=0, excluido=0 and usuario_master=0, so saving
            ' re-enables the operator, and pendente_exportacao=1 queues it for export. The perfil
            ' column comes from _perfilOperadorCadastrado, not _perfil. Text values go through
            ' EscapaSql, the salary is formatted with two decimals, and dates go through
            ' FormataDataHoraMysql.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_usuarios SET codigo='" & _codigoOperador & "',nome='" & EscapaSql(_nome) & "',sobrenome='" & EscapaSql(_sobreNome) &
                                                     "',cep='" & EscapaSql(_cep) & "',endereco='" & EscapaSql(_endereco) & "',numero='" & EscapaSql(_numero) & "',complemento='" & EscapaSql(_complemento) &
                                                     "',referencia='" & EscapaSql(_referencia) & "',bairro='" & EscapaSql(_bairro) & "',municipio='" & EscapaSql(_municipio) &
                                                     "',cidade='" & EscapaSql(_cidade) & "',estado='" & EscapaSql(_estado) & "',cpf='" & EscapaSql(_cpf) & "',rg='" & EscapaSql(_rg) & "',carteira='" & EscapaSql(_carteira) &
                                                     "',funcao='" & EscapaSql(_funcao) & "',salario='" & utilitarios.FormataMoedaMysql(_salario, 2, True) &
                                                     "',perfil='" & EscapaSql(_perfilOperadorCadastrado) &
                                                     "',data_nascimento='" & utilitarios.FormataDataHoraMysql(_dataNascimento) &
                                                     "',admissao='" & utilitarios.FormataDataHoraMysql(_dataAdmissao) &
                                                     "',dispensa='" & utilitarios.FormataDataHoraMysql(_dataDispensa) &
                                                     "',desabilitado=0" & ",codigo_operador='" & _codigoOperadorLogado &
                                                     "',nome_operador='" & EscapaSql(_nomeCompleto) &
                                                     "',data_atualizacao='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                     "',idloja='" & _idLoja &
                                                     "',numero_caixa='" & _numeroDoCaixa &
                                                     "',excluido=0,usuario_master=0" &
                                                     ",plano1='" & EscapaSql(_plano1) &
                                                     "',plano2='" & EscapaSql(_plano2) &
                                                     "',plano3='" & EscapaSql(_plano3) &
                                                     "',plano4='" & EscapaSql(_plano4) &
                                                     "',setor_trabalho='" & EscapaSql(_setorTrabalho) &
                                                     "',pontos='" & _pontos &
                                                     "',observacao='" & EscapaSql(_observacao) &
                                                     "',cnh='" & EscapaSql(_cnh) &
                                                     "',caminho_foto='" & _caminhoFoto &
                                                     "',tipo_contrato='" & EscapaSql(_tipoContrato) &
                                                     "',biometria_nome='" & EscapaSql(_biometriaNome) &
                                                     "',biometria_caminho='" & EscapaSql(_biometriCaminho) &
                                                     "',pendente_exportacao=1 WHERE idloja='" & _idLoja & "' AND id='" & dtb.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")


            ' The inner Try isolates the photo upload. An error here lands in _ocorrencia, and the
            ' database changes above stay in place.
            Try
                If _caminhoFoto <> "" Then
                    GravaFotoUsuario()
                End If
            Catch ex As Exception
                _ocorrencia = ex.Message
            End Try


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Uploads the operator's local photo from TempImg. The file name is the operator code followed
    ''' directly by the store id, so code 12 in store 3 gives '123.jpg'. When that file is absent,
    ''' the method returns without error. Otherwise it ensures the server folders Usuarios and Fotos
    ''' exist and sends the file to Usuarios\Fotos\.
    ''' </summary>
    Private Sub GravaFotoUsuario()
        Try
            Dim pasta As New List(Of String)

            Dim arquivo As String = Application.StartupPath & "\TempImg\" & _codigoOperador & _idLoja & ".jpg"

            If File.Exists(arquivo) = False Then Return

            pasta.Add("Usuarios")
            pasta.Add("Fotos")

            utilitarios.CriaPastaProvedorIIS(pasta)
            utilitarios.SalvaArquivoParaServidor("Usuarios\Fotos\", arquivo)


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text can sit inside a single-quoted MySQL
    ''' literal. Neither replacement produces the other's character, so their order does not change
    ''' the result. Example: D'Ávila\x becomes D''Ávila\\x.
    ''' </summary>
    Private Function EscapaSql(texto As String) As String
        Return Replace(Replace(texto, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Saves a phone contact owned by the operator in gw_contatos_gerais. The key is ddd, telefone,
    ''' store, codigo_setor (the operator code) and descricao_setor: a keyed row is inserted when
    ''' none is active, re-read, then updated with the remaining details. Because the phone number
    ''' is part of the key, changing ddd or telefone creates a new row rather than updating the old
    ''' one.
    ''' </summary>
    Public Sub GravarContato()

        Try
            Dim dtb As New DataTable

            Dim codigoOperador As Integer = _codigoOperador
            Dim nomeOperador As String = _nomeCompleto

            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If


            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If

            If _nomeCompleto = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If


            If _numeroDoCaixa <= 0 Then
                Throw New Exception("Número do caixa não Informado")
            End If

            _codigoOperador = _codigoOperadorLogado
            _nomeCompleto = _nomeCompleto


            _codigoOperador = codigoOperador
            _nomeCompleto = nomeOperador

            ' Only active rows (excluido=0) are found. A deleted contact with the same number
            ' therefore stays deleted, and a new row is inserted.
            dtb = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_contatos_gerais WHERE ddd='" & _ddd & "' AND telefone='" & _telefoneFixo &
                                                           "' AND idloja='" & _idLoja & "' AND codigo_setor='" & _codigoOperador &
                                                           "' AND descricao_setor='" & _descricaoSetor & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtb.Rows.Count <= 0 Then

                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_contatos_gerais(ddd,telefone,codigo_setor,descricao_setor,idloja) VALUES ('" & _ddd & "','" & _telefoneFixo & "','" & _codigoOperador & "','" & _descricaoSetor & "','" & _idLoja & "')", TipoConexaoBancoDados.Local, "", "evrafen")

            End If

            ' The second lookup returns the id of either the existing row or the one just
            ' inserted.
            dtb = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_contatos_gerais WHERE ddd='" & _ddd & "' AND telefone='" & _telefoneFixo &
                                                           "' AND idloja='" & _idLoja & "' AND codigo_setor='" & _codigoOperador &
                                                           "' AND descricao_setor='" & _descricaoSetor & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

            ' tipo_contato is written from _funcao, the same field GravarOperador writes to
            ' funcao. email_requer_autenticacao is written as the stored 0 or 1.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_contatos_gerais SET ddd='" & EscapaSql(_ddd) & "',telefone='" & EscapaSql(_telefoneFixo) &
                                                     "',numero_caixa='" & _numeroDoCaixa &
                                                     "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                     "',codigo_operador='" & _codigoOperadorLogado &
                                                     "',nome_operador='" & EscapaSql(_nomeCompleto) &
                                                     "',excluido=0,idloja='" & _idLoja &
                                                     "',codigo_setor='" & _codigoOperador &
                                                     "',tipo_contato='" & EscapaSql(_funcao) &
                                                     "',email='" & EscapaSql(_email) &
                                                     "',rede_social='" & EscapaSql(_redeSocial) &
                                                     "',nome_contato='" & EscapaSql(_nomeContato) &
                                                     "',ramal='" & EscapaSql(_ramal) &
                                                     "',email_smtp='" & EscapaSql(_emailSmtp) &
                                                     "',email_senha='" & EscapaSql(_emailSenha) &
                                                     "',email_porta='" & EscapaSql(_emailPorta) &
                                                     "',email_requer_autenticacao='" & _emailRequerAutenticacao &
                                                     "' WHERE id='" & dtb.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Soft-deletes one contact identified by IdContato within the store and sector. It makes the
    ''' same checks as GravarContato, plus a non-empty DescricaoSetor and the excluir right, and
    ''' logs the action first. If no row matches, the method ends without an error.
    ''' </summary>
    Public Sub ExcluirContato()
        Try
            Dim dtb As New DataTable

            Dim codigoOperador As Integer = _codigoOperador
            Dim nomeOperador As String = _nomeCompleto

            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If


            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If

            If _nomeCompleto = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If


            If _numeroDoCaixa <= 0 Then
                Throw New Exception("Número do caixa não Informado")
            End If

            If _descricaoSetor = "" Then
                Throw New Exception("Setor não informado!")
            End If

            If _perfilExcluir = False Then
                Throw New Exception("Operador sem permissão para excluir!")
            End If

            _codigoOperador = _codigoOperadorLogado
            _nomeCompleto = _nomeCompleto


            GravaLogSistema("Excluindo Contato: " & _nomeCompleto & " Código: " & _codigoOperador,
                            OperacoesFormularioEnum.INSERIR, SetorOperacaoLogEnum.OUTROS, 0, 0)


            _codigoOperador = codigoOperador
            _nomeCompleto = nomeOperador


            ' The contact is matched by its id rather than its phone number. The query has no
            ' excluido filter, so an already deleted row still matches and is stamped again.
            dtb = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_contatos_gerais WHERE idloja='" & _idLoja & "' AND id='" & _idContato & "' AND descricao_setor='" & _descricaoSetor & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtb.Rows.Count > 0 Then

                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_contatos_gerais SET excluido=1,datahora='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                         "',nome_operador='" & _nomeCompleto &
                                                         "',codigo_operador='" & _codigoOperadorLogado &
                                                         "',numero_caixa='" & _numeroDoCaixa &
                                                         "' WHERE id='" & dtb.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores _senhaOperadorCadastrado as the password of the operator with code _codigoOperador in
    ''' this store. A parameterized update also stamps the logged operator, register, time and
    ''' pendente_exportacao. With Editar True, the editar right is required and then also grants
    ''' gravar on this instance; that flag stays True for later calls on the same object.
    ''' </summary>
    Public Sub AlterarSenhaUsuario(Optional Editar As Boolean = False)
        Try

            If Editar = True Then
                If _perfilEditar = False Then
                    Throw New Exception("Operador sem permissão para editar!")
                Else
                    _perfilGravar = True
                End If
            End If

            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If


            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If

            If _nomeCompleto = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If


            If _numeroDoCaixa <= 0 Then
                Throw New Exception("Número do caixa não Informado")
            End If

            ' Without Editar, the gravar right set earlier by VerificaPerfil or the login dialog
            ' decides.
            If _perfilGravar = False Then
                Throw New Exception("Operador sem permissão para gravar!")
            End If

            ' The WHERE clause has no excluido filter, so a soft-deleted row with the same code
            ' also receives the new password. The numeric values are passed as text through CStr.
            utilitarios.ExecutaConsulta("UPDATE gw_usuarios SET senha=@senha,codigo_operador=@operador,nome_operador=@nome,numero_caixa=@caixa,data_atualizacao=@data" &
                                        ",pendente_exportacao=1 WHERE idloja=@loja AND codigo=@codigo",
                                        {New MySql.Data.MySqlClient.MySqlParameter("@senha", _senhaOperadorCadastrado), New MySql.Data.MySqlClient.MySqlParameter("@operador", _codigoOperadorLogado),
                                         New MySql.Data.MySqlClient.MySqlParameter("@nome", _nomeCompleto), New MySql.Data.MySqlClient.MySqlParameter("@caixa", CStr(_numeroDoCaixa)),
                                         New MySql.Data.MySqlClient.MySqlParameter("@data", utilitarios.ObterDataHoraPadraoMysql()), New MySql.Data.MySqlClient.MySqlParameter("@loja", CStr(_idLoja)),
                                         New MySql.Data.MySqlClient.MySqlParameter("@codigo", CStr(_codigoOperador))}, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the other stores the logged profile may use from this store. It selects
    ''' gw_perfil_empresas rows with that profile that are not deleted and are configured under this
    ''' store (idloja_config) but for a different idloja, one row per idloja. The result goes to
    ''' LojasPermitidas.
    ''' </summary>
    Public Sub ObterLojasPermitidas()
        Try
            ' When the logged profile is unknown, it is loaded from the operator row with code
            ' _codigoOperador. That load also overwrites the other operator fields.
            If IsNothing(_perfilOperadorLogado) Or _perfilOperadorLogado = "" Then
                CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)
            End If

            _lojasPermitidas = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_perfil_empresas WHERE perfil='" & _perfilOperadorLogado & "' AND excluido=0 AND idloja<>" & _idLoja & " and idloja_config='" & _idLoja & "' GROUP BY idloja", TipoConexaoBancoDados.Local, "", "evrafen")


        Catch ex As Exception
            ' Throw ex rethrows the same exception object, keeping its type but restarting its
            ' stack trace here.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Checks the code and password held in the instance and returns True on success. The master
    ''' credential is accepted without any database access. Otherwise an active, non-deleted
    ''' operator of this store with that code and password must exist; its names and profile are
    ''' loaded, and VerificaPerfil must find a profile row for the current sector. Failures return
    ''' False with the reason in Ocorrencia, and empty input throws.
    ''' </summary>
    Public Function ValidacaoAcesso() As Boolean
        Try
            If _codigoOperador <= 0 Then
                Throw New Exception("Código não foi informado!")
            End If


            If _senhaOperador = "" Then
                Throw New Exception("Senha não foi informada!")
            End If

            Dim dtb As New DataTable

            _codigoOperador = Replace(_codigoOperador, "'", "")

            licenca.GerarSenhaMaster()

            ' Both the code and the password must equal SenhaMaster. This branch returns before
            ' VerificaPerfil, so the permission flags keep their previous values until a later
            ' profile check, whose own master test sets them all True.
            If (_codigoOperador = licenca.SenhaMaster) And (_senhaOperador = licenca.SenhaMaster) Then ' Atendimento tecnico ao sistema, login MASTER
                _perfil = "MASTER"
                _nome = "USUARIO"
                _sobreNome = "MASTER"
                _nomeCompleto = "USUARIO MASTER"
                _usuarioMasterAtivo = True
                Return True
            Else
                _usuarioMasterAtivo = False
            End If

            ' In this parameterized lookup, a disabled or deleted operator fails exactly like a
            ' wrong password.
            dtb = utilitarios.ExecutaConsulta("select perfil,nome,sobrenome from gw_usuarios where excluido=0 and idloja=@loja and senha=@senha and codigo=@codigo and desabilitado=0",
                                              {New MySql.Data.MySqlClient.MySqlParameter("@loja", CStr(_idLoja)), New MySql.Data.MySqlClient.MySqlParameter("@senha", _senhaOperador),
                                               New MySql.Data.MySqlClient.MySqlParameter("@codigo", CStr(_codigoOperador))}, "", "evrafen")
            If dtb.Rows.Count > 0 Then

                _perfil = dtb.Rows(0)("perfil")
                _nome = dtb.Rows(0)("nome")
                _sobreNome = dtb.Rows(0)("sobrenome")
                _nomeCompleto = dtb.Rows(0)("nome") & " " & dtb.Rows(0)("sobrenome")


                ' VerificaPerfil returns True whenever a profile row exists, even with visualizar
                ' 0, so this check fails only when the profile has no row for this sector and
                ' store. Example: a profile row with all flags 0 gives True here, with all four
                ' flags False.
                If VerificaPerfil() = False Then
                    _ocorrencia = "Nível de acesso insulficiente!"
                    Return False
                End If

                Return True
            Else
                _ocorrencia = "Código ou senha inválidos!"
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Clears the picture and, when a photo path is known, starts loading it from the server's
    ''' download endpoint with the path as the arquivo parameter. True only means the load was
    ''' started: the image arrives later, and a failed download does not come back through this
    ''' method.
    ''' </summary>
    Public Function CarregaFotoUsuario(pctFoto As DevExpress.XtraEditors.PictureEdit) As Boolean
        Try

            pctFoto.Image = Nothing

            If _caminhoFoto = "" Then
                Return False
            End If

            pctFoto.LoadAsync(utilitarios.CaminhoCompletoServidorWamp & "/GwApiPdv/api/util/download/?arquivo=" & _caminhoFoto)

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns every operator row of the store marked pendente_exportacao=1, deleted rows included,
    ''' oldest id first. The table is named gw_usuarios so the result carries its source table name.
    ''' GerenciadorWebCadastrosEditaPendentes clears the marks afterwards.
    ''' </summary>
    Public Function GerenciadorWebCadastrosPendentes() As DataTable
        Try
            Dim dtb As New DataTable

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If

            dtb = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_usuarios where pendente_exportacao=1 and idloja='" & _idLoja & "' order by id asc", TipoConexaoBancoDados.Local, "", "evrafen")

            dtb.TableName = "gw_usuarios"

            Return dtb

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears pendente_exportacao for every pending row of the store, not only the rows read
    ''' earlier. It should therefore run only after the rows from GerenciadorWebCadastrosPendentes
    ''' are handled, because rows flagged in between are cleared as well. It returns True whenever
    ''' no error occurs.
    ''' </summary>
    Public Function GerenciadorWebCadastrosEditaPendentes() As Boolean
        Try

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If

            utilitarios.RealizaConecaoMysqlDataTable("update gw_usuarios set pendente_exportacao=0 where pendente_exportacao=1 and idloja='" & _idLoja & "' order by id asc", TipoConexaoBancoDados.Local, "", "evrafen")

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns active, non-deleted operators that have a biometric file name. The &lt;&gt;'' test
    ''' also leaves out NULL names, because SQL comparisons with NULL are never true.
    ''' </summary>
    Public Function CarregaTodosOperadoresComBiometria() As DataTable
        Try

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_usuarios where excluido=0 and desabilitado=0 and idloja='" & _idLoja & "' and biometria_nome<>'" & "'", TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Downloads each active operator's biometric file from the server's Biometria folder into the
    ''' local TempImg folder under the same name. A failed download is only printed to the debug
    ''' output and the loop moves on, so True means the list was processed, not that every file
    ''' arrived.
    ''' </summary>
    Public Function CarregaTodosArquivosBiometricosLocais() As Boolean
        Try

            Dim dtb As New DataTable

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If

            utilitarios.ObterConfigServidor()

            dtb = utilitarios.RealizaConecaoMysqlDataTable("select biometria_nome from gw_usuarios where excluido=0 and desabilitado=0 and idloja='" & _idLoja & "' and biometria_nome<>'" & "'", TipoConexaoBancoDados.Local, "", "evrafen")


            For i = 0 To dtb.Rows.Count - 1

                Try
                    utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & "/Gwfuncoes/Biometria/" & dtb.Rows(i)("biometria_nome"), Application.StartupPath & "\TempImg\" & dtb.Rows(i)("biometria_nome"))
                Catch ex As Exception
                    Debug.Print(ex.Message)
                End Try

            Next

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This synchronous entry point blocks on CarregaDadosOperadorAsyncrona. That method blocks on
    ''' its own query and contains no Await, so its task is already finished when it returns. The
    ''' result is True with the fields filled when a row is found, and False when none is.
    ''' </summary>
    Public Function CarregaDadosOperador(Optional opcaoConsulta As OpcaoConsultaOPeradorEnum = OpcaoConsultaOPeradorEnum.CODIGO) As Boolean
        Try

            Return CarregaDadosOperadorAsyncrona(opcaoConsulta).GetAwaiter().GetResult()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This overload writes the store, sector and profile into the instance before checking, so
    ''' those fields keep the new values afterwards. The Long store id is narrowed into the Integer
    ''' field.
    ''' </summary>
    Public Function VerificaPerfil(idLojaPerfil As Long, setorPerfil As EnumGw.DescricaoPerfilEnum, nomePerfil As String) As Boolean
        Try
            _idLoja = idLojaPerfil
            _setorPermissao = setorPerfil
            _perfil = nomePerfil

            Return VerificaPerfil()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Fills the four permission flags from the gw_perfil_novo row matching this store, the
    ''' sector's description and _perfil, and returns True when such a row exists. The master
    ''' credential sets all flags True without a query. When no row exists, all flags become False
    ''' and the method returns retornarTrueCasoNaoExista, so a caller can accept a missing profile
    ''' while every flag stays False.
    ''' </summary>
    Public Function VerificaPerfil(Optional retornarTrueCasoNaoExista As Boolean = False) As Boolean
        Try
            Dim dtb As New DataTable

            ' Through ObterNomePerfil, PerfilCadastro turns the sector into the descricao_perfil
            ' text used in the query below.
            PerfilCadastro.Perfil = _setorPermissao

            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If

            licenca.GerarSenhaMaster()

            If licenca.SenhaMaster = _codigoOperador And licenca.SenhaMaster = _senhaOperador _
                Then ' Atendimento tecnico ao sistema, login MASTER
                _perfilVisualizar = True
                _perfilGravar = True
                _perfilEditar = True
                _perfilExcluir = True
                Return True
            End If

            dtb = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_perfil_novo where registro_excluido=0 and idloja='" & _idLoja & "' and descricao_perfil='" & PerfilCadastro.ObterNomePerfil() & "' and nome_perfil='" & _perfil & "'", TipoConexaoBancoDados.Local, "", "evrafen")


            ' Only the first row is used when several match. Example: visualizar 1, gravar 0,
            ' editar 1, excluir 0 allows the openers and GravarOperador with Editar True, but
            ' blocks new records, Excluir and ExcluirContato.
            If dtb.Rows.Count > 0 Then
                _perfilVisualizar = dtb.Rows(0)("visualizar")
                _perfilGravar = dtb.Rows(0)("gravar")
                _perfilEditar = dtb.Rows(0)("editar")
                _perfilExcluir = dtb.Rows(0)("excluir")
                Return True
            Else
                _perfilVisualizar = False
                _perfilGravar = False
                _perfilEditar = False
                _perfilExcluir = False
                Return retornarTrueCasoNaoExista
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaGridListaOperadores(Optional tipoCadastro As TipoContratoOperadorEnum = TipoContratoOperadorEnum.TODOS, Optional ordem As OrdenacaoOperadorEnum = OrdenacaoOperadorEnum.CODIGO) As DataTable
        Try
            Dim ordenacao As String = ""

            ' IdLoja is the property over _idLoja, so this is the same check the other methods
            ' make.
            If IdLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado!")
            End If

            Select Case ordem

                Case OrdenacaoOperadorEnum.CODIGO
                    ordenacao = " ORDER BY codigo asc"
                Case OrdenacaoOperadorEnum.NOME
                    ordenacao = " ORDER BY nome asc"

            End Select

            Select Case tipoCadastro
                Case TipoContratoOperadorEnum.COMISSIONADO
                    Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_usuarios WHERE idloja='" & _idLoja & "' and orcamento_comissao<>'' AND excluido=0" & ordenacao, TipoConexaoBancoDados.Local, "", "evrafen")
                Case TipoContratoOperadorEnum.TODOS
                    Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_usuarios WHERE idloja='" & _idLoja & "' AND excluido=0" & ordenacao, TipoConexaoBancoDados.Local, "", "evrafen")
                Case Else
                    Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_usuarios WHERE idloja='" & _idLoja & "' AND excluido=0 and tipo_contrato='" & tipoCadastro.ToString & "'" & ordenacao, TipoConexaoBancoDados.Local, "", "evrafen")
            End Select


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists soft-deleted operators whose data_atualizacao lies between the two history dates, both
    ''' ends included, newest first. Each row also shows who deleted the operator (codigo_operador,
    ''' nome_operador).
    ''' </summary>
    Public Function CarregaGridHistoricoExcluido() As DataTable
        Try

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If

            If _dataInicialHistorico = "" Then
                Throw New Exception("Data inicial não inforamada!")
            End If

            If _datafinalHistorico = "" Then
                Throw New Exception("Data final não inforamada!")
            End If

            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT codigo_operador,nome_operador,data_atualizacao,data_cadastro,codigo,nome,sobrenome FROM gw_usuarios WHERE excluido=1 AND idloja='" & _idLoja &
                                                            "' AND data_atualizacao>='" & utilitarios.FormataDataHoraMysql(_dataInicialHistorico) &
                                                            "' AND data_atualizacao<='" & utilitarios.FormataDataHoraMysql(_datafinalHistorico) & "' ORDER BY data_atualizacao DESC", TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the operator's active contacts whose descricao_setor equals the OPERADORES enum
    ''' name. GravarContato stores whatever DescricaoSetor holds, so contacts saved under other text
    ''' do not appear here.
    ''' </summary>
    Public Function CarregaDadosContato() As DataTable
        Try
            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If

            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_contatos_gerais WHERE idloja='" & _idLoja & "' AND codigo_setor='" & _codigoOperador & "' AND excluido=0 AND descricao_setor='" & SetorCadastroContatoEnum.OPERADORES.ToString & "'", TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the store's distinct profile names for a selection list. Without checarPerfilMaster,
    ''' or when CodigoOperadorLogado and SenhaOperadorCadastrado equal the master credential, all
    ''' names are returned. Otherwise PerfilCadastro is loaded for _perfil; unless that profile is a
    ''' master profile, the list leaves out profiles marked perfil_master=1, so an ordinary profile
    ''' cannot pick a master one.
    ''' </summary>
    Public Function CarregaComboPerfilUsuario(Optional checarPerfilMaster As Boolean = False) As DataTable
        Try
            Dim filtro As String = ""

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If

            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If

            licenca.GerarSenhaMaster()

            ' This master test uses the logged code and the stored password fields, not
            ' _codigoOperador and _senhaOperador as VerificaPerfil does.
            If licenca.SenhaMaster = CodigoOperadorLogado And licenca.SenhaMaster = SenhaOperadorCadastrado Then
                checarPerfilMaster = False
            End If


            If checarPerfilMaster = False Then

                Return utilitarios.RealizaConecaoMysqlDataTable("Select nome_perfil FROM gw_perfil_novo WHERE idloja='" & _idLoja & "' AND registro_excluido=0" &
                                                                filtro & " GROUP BY nome_perfil ORDER BY nome_perfil ASC", TipoConexaoBancoDados.Local, "", "evrafen")
            Else


                ' VerificaPerfil also uses PerfilCadastro, so the values set here replace its
                ' previous store, profile and operator.
                If IsNothing(PerfilCadastro) Then
                    PerfilCadastro = New cls_operadores_perfil
                End If

                PerfilCadastro.IdLoja = _idLoja
                PerfilCadastro.NomePerfil = _perfil
                PerfilCadastro.NomeOperador = Nome
                PerfilCadastro.CodigoOperador = CodigoOperadorLogado
                PerfilCadastro.CarregaDadosGrid()


                If PerfilCadastro.PerfilMaster = True Then
                    Return utilitarios.RealizaConecaoMysqlDataTable("Select nome_perfil FROM gw_perfil_novo WHERE idloja='" & _idLoja & "' AND registro_excluido=0" &
                                                                    " GROUP BY nome_perfil ORDER BY nome_perfil ASC", TipoConexaoBancoDados.Local, "", "evrafen")
                Else
                    Return utilitarios.RealizaConecaoMysqlDataTable("Select nome_perfil FROM gw_perfil_novo WHERE idloja='" & _idLoja & "' AND registro_excluido=0" &
                                                                    " and perfil_master=0 GROUP BY nome_perfil ORDER BY nome_perfil ASC", TipoConexaoBancoDados.Local, "", "evrafen")
                End If

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the new-operator dialog for the operator in _codigoOperador. It passes the logged
    ''' identity, profile, stored password, disabled state and write flags. There is no visualizar
    ''' gate here, and True is returned whenever the dialog closes without error.
    ''' </summary>
    Public Function AbreTelaCadastroOperadorNovo() As Boolean
        Try
            If IsNothing(form_operadores_cadastro_novo) Then
                form_operadores_cadastro_novo = New frm_operadores_cadastro_novo
            End If

            form_operadores_cadastro_novo.idLojaCadastro = _idLoja
            form_operadores_cadastro_novo.CodigoOperadorCadastrado = _codigoOperador
            form_operadores_cadastro_novo.PerfilEditar = _perfilEditar
            form_operadores_cadastro_novo.PerfilExcluir = _perfilExcluir
            form_operadores_cadastro_novo.PerfilGravar = _perfilGravar
            form_operadores_cadastro_novo.NomeOperadorLogado = _nomeCompleto
            form_operadores_cadastro_novo.CodigoOperadorLogado = _codigoOperadorLogado
            form_operadores_cadastro_novo.usuarioDesabilitado = _desabilitado
            form_operadores_cadastro_novo.perfilCadastroOperadorLogado = _perfilOperadorLogado
            form_operadores_cadastro_novo.CodigoOperadorLogado = _codigoOperadorLogado
            form_operadores_cadastro_novo.senhaOperadorLogado = _senhaOperadorCadastrado


            form_operadores_cadastro_novo.ShowDialog()

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Builds one row per active operator of the store, holding the code, names and password plus
    ''' flags derived from the operator's gw_perfil_novo rows, with one profile query per operator.
    ''' Operators whose profile has no rows are still listed, with every flag False.
    ''' </summary>
    Public Function AppCarregaOperadores() As DataTable
        Try
            Dim dtb As New DataTable

            Dim dtbPegaPerfilOperador As New DataTable

            Dim dtbRecuperarOperadores As New DataTable


            ' The first fourteen columns are untyped and so hold text, which turns their flags
            ' into 'True' or 'False'. The last six columns are typed Boolean.
            dtbRecuperarOperadores.Columns.Add("codigo")
            dtbRecuperarOperadores.Columns.Add("nome")
            dtbRecuperarOperadores.Columns.Add("sobrenome")
            dtbRecuperarOperadores.Columns.Add("senha")
            dtbRecuperarOperadores.Columns.Add("configuracoes")
            dtbRecuperarOperadores.Columns.Add("cancelar_comanda")
            dtbRecuperarOperadores.Columns.Add("transferir_comanda")
            dtbRecuperarOperadores.Columns.Add("fechar_conta")
            dtbRecuperarOperadores.Columns.Add("fechar_conta_sem_servico")
            dtbRecuperarOperadores.Columns.Add("pedido")
            dtbRecuperarOperadores.Columns.Add("conferencia")
            dtbRecuperarOperadores.Columns.Add("mapa")
            dtbRecuperarOperadores.Columns.Add("consultar")
            dtbRecuperarOperadores.Columns.Add("mesangem")
            dtbRecuperarOperadores.Columns.Add("permitir_visualizar_cupons", GetType(Boolean))
            dtbRecuperarOperadores.Columns.Add("permitir_cancelar_ultimo_cupom", GetType(Boolean))
            dtbRecuperarOperadores.Columns.Add("permitir_aplicar_descontos", GetType(Boolean))
            dtbRecuperarOperadores.Columns.Add("visualizar_totais_mapa_salao", GetType(Boolean))
            dtbRecuperarOperadores.Columns.Add("permitir_reabertura_de_mesas", GetType(Boolean))
            dtbRecuperarOperadores.Columns.Add("permitir_agrupar_desagrupar_mesa_ou_cartao", GetType(Boolean))

            dtb = utilitarios.RealizaConecaoMysqlDataTable("SELECT codigo,nome,sobrenome,perfil,senha FROM gw_usuarios WHERE idloja='" & _idLoja & "' AND excluido=0 AND desabilitado=0 ORDER BY nome ASC", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtb.Rows.Count > 0 Then

                Dim permitirManter_Configuracao As Boolean
                Dim permitirCancelarComanda_PDV As Boolean
                Dim permitirTransferirComanda_PDV As Boolean
                Dim permitirFecharConta_PDV As Boolean
                Dim permitirFecharContaSemServico_PDV As Boolean
                Dim permitirManter_Pedido As Boolean
                Dim permitirManter_Conferencia As Boolean
                Dim permitirManter_Consulta As Boolean
                Dim permitirManter_Mapa As Boolean
                Dim permitirManter_Mensagem As Boolean

                Dim Permitir_Visualizar_CUPONS As Boolean
                Dim Permitir_Cancelar_Ultimo_Cupom As Boolean
                Dim Permitir_Aplicar_Descontos As Boolean
                Dim Visualizar_Totais_Do_Mapa_Salao As Boolean
                Dim Permitir_Reabertura_De_Mesas As Boolean
                Dim Permitir_Agrupar_Desagrupar_Mesa_Ou_Cartao As Boolean

                For o = 0 To dtb.Rows.Count - 1

                    ' Every flag is reset for each operator, so one operator's rights never carry
                    ' over to the next.
                    permitirManter_Configuracao = False
                    permitirCancelarComanda_PDV = False
                    permitirTransferirComanda_PDV = False
                    permitirFecharConta_PDV = False
                    permitirFecharContaSemServico_PDV = False
                    permitirManter_Pedido = False
                    permitirManter_Conferencia = False
                    permitirManter_Mapa = False
                    permitirManter_Consulta = False
                    permitirManter_Mensagem = False

                    Permitir_Visualizar_CUPONS = False
                    Permitir_Cancelar_Ultimo_Cupom = False
                    Permitir_Aplicar_Descontos = False
                    Visualizar_Totais_Do_Mapa_Salao = False
                    Permitir_Reabertura_De_Mesas = False
                    Permitir_Agrupar_Desagrupar_Mesa_Ou_Cartao = False


                    dtbPegaPerfilOperador = utilitarios.RealizaConecaoMysqlDataTable("SELECT descricao_perfil,nome_perfil,visualizar FROM gw_perfil_novo WHERE idloja='" & _idLoja &
                                                                                     "' AND registro_excluido=0 AND nome_perfil='" & dtb.Rows(o)("perfil") & "'", TipoConexaoBancoDados.Local, "", "evrafen")

                    If dtbPegaPerfilOperador.Rows.Count > 0 Then

                        For e = 0 To dtbPegaPerfilOperador.Rows.Count - 1

                            ' Each description, compared case-insensitively under Option Compare
                            ' Text, sets its flag only when visualizar is 1. The texts do not
                            ' match the column names one-to-one: 'Permitir Excluir Produtos'
                            ' drives cancelar_comanda, and 'Permitir Transferencias de Mesa'
                            ' drives transferir_comanda.
                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Acesso as Configurações" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                permitirManter_Configuracao = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Excluir Produtos" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                permitirCancelarComanda_PDV = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Transferencias de Mesa" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                permitirTransferirComanda_PDV = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Fechamento de Conta" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                permitirFecharConta_PDV = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Fechamento Sem Serviço" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                permitirFecharContaSemServico_PDV = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Visualizar Cupons" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                Permitir_Visualizar_CUPONS = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Cancelar Ultimo Cupom" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                Permitir_Cancelar_Ultimo_Cupom = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Aplicar Descontos" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                Permitir_Aplicar_Descontos = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Visualizar totais do Mapa Salão" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                Visualizar_Totais_Do_Mapa_Salao = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Reabertura de Mesas" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                Permitir_Reabertura_De_Mesas = True
                            End If

                            If dtbPegaPerfilOperador.Rows(e)("descricao_perfil") = "Permitir Agrupar / Desagrupar Mesa ou Cartão" And dtbPegaPerfilOperador.Rows(e)("visualizar") = 1 Then
                                Permitir_Agrupar_Desagrupar_Mesa_Ou_Cartao = True
                            End If

                            ' These five flags become True for every profile that has at least one
                            ' row, whatever its descriptions or visualizar values.
                            permitirManter_Pedido = True
                            permitirManter_Conferencia = True
                            permitirManter_Mapa = True
                            permitirManter_Consulta = True
                            permitirManter_Mensagem = True

                        Next

                    End If


                    ' Values are added in column order, so a change to the column list above needs
                    ' the same change here.
                    dtbRecuperarOperadores.Rows.Add(dtb.Rows(o)("codigo"),
                                               dtb.Rows(o)("nome"),
                                               dtb.Rows(o)("sobrenome"),
                                               dtb.Rows(o)("senha"),
                                               permitirManter_Configuracao,
                                               permitirCancelarComanda_PDV,
                                               permitirTransferirComanda_PDV,
                                               permitirFecharConta_PDV,
                                               permitirFecharContaSemServico_PDV,
                                               permitirManter_Pedido,
                                               permitirManter_Conferencia,
                                               permitirManter_Mapa,
                                               permitirManter_Consulta,
                                               permitirManter_Mensagem,
                                               Permitir_Visualizar_CUPONS,
                                               Permitir_Cancelar_Ultimo_Cupom,
                                               Permitir_Aplicar_Descontos,
                                               Visualizar_Totais_Do_Mapa_Salao,
                                               Permitir_Reabertura_De_Mesas,
                                               Permitir_Agrupar_Desagrupar_Mesa_Ou_Cartao)


                Next
            End If

            Return dtbRecuperarOperadores


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns, as model objects, the gw_perfil_empresas rows for _perfil that are configured under
    ''' this store, one per idloja, including the current store itself. When the store id is not
    ''' set, it falls back to the license's first client, and that fallback is kept in _idLoja.
    ''' </summary>
    Public Function ObterLojasPerfilEmpresa() As List(Of gw_perfil_empresas)
        Dim dados As New List(Of gw_perfil_empresas)

        Dim dtb As DataTable
        Dim dataHora As DateTime
        Try

            If _idLoja <= 0 Then
                If licenca.Cliente.Count <= 0 Then
                    licenca.ObterDadosLicenca()
                End If
                _idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            End If

            ' This query uses _perfil, whereas ObterLojasPermitidas uses _perfilOperadorLogado and
            ' excludes the current store.
            dtb = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_perfil_empresas WHERE perfil='" & _perfil & "' AND excluido=0 and idloja_config='" & _idLoja & "' GROUP BY idloja", TipoConexaoBancoDados.Local, "", "evrafen")

            For Each dtr As DataRow In dtb.Rows

                Dim emp As New gw_perfil_empresas

                With emp
                    .codigo_operador = dtr("codigo_operador")
                    .fantasia = dtr("fantasia")
                    .id = dtr("id")
                    .idloja = dtr("idloja")
                    .idloja_config = dtr("idloja_config")
                    .nome_operador = dtr("nome_operador")
                    .numero_caixa = dtr("numero_caixa")
                    .perfil = dtr("perfil")
                    .razao = dtr("razao")
                    .visualizar = dtr("visualizar")
                    ' A datahora value that TryParse cannot read is replaced by the current time
                    ' instead of failing the row.
                    .datahora = IIf(DateTime.TryParse(dtr("datahora"), dataHora), dataHora, DateTime.Now)
                End With

                dados.Add(emp)
            Next

        Catch ex As Exception
            Throw ex
        End Try

        Return dados
    End Function

#End Region

    Public Function Pesquisa() As DataTable
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes one log entry through cls_gw_log using the store, operator code and name held by this
    ''' instance at call time, plus the given action, sector, description and reference. The
    ''' transaction code goes to GravaLogSistema itself.
    ''' </summary>
    Public Async Sub GravaLogSistemaSyncrona(operacao As String, Optional acao As OperacoesFormularioEnum = OperacoesFormularioEnum.INSERIR, Optional setorOperacao As SetorOperacaoLogEnum = SetorOperacaoLogEnum.OUTROS, Optional codigoReferencia As Integer = 0, Optional codigoTransacao As Integer = 0)
        Try
            Dim log As New cls_gw_log With {.Idloja = _idLoja, .CodigoOperador = _codigoOperador, .NomeOperador = _nomeCompleto, .SetorOperacao = setorOperacao,
                                            .Acao = acao, .DescricaoOperacao = operacao, .CodigoReferencia = codigoReferencia}
            log.GravaLogSistema(codigoTransacao)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#Region "Quadro de informações do método"
    '|----------------------------------------------------------------------|--------------------------------------------------------------|
    '| Nome                                                                 | cls_operadores.CarregaDadosOperadorAsyncrona                 |
    '|----------------------------------------------------------------------|--------------------------------------------------------------|
    '| Descrição                                                            | Reponsável em consultar os dados do usuário.                 |
    '|----------------------------------------------------------------------|--------------------------------------------------------------|
#End Region

    ''' <summary>
    ''' Looks up one non-deleted operator of the store by biometric file name or by code, copies the
    ''' row into the instance fields and returns True; it returns False when no row matches.
    ''' BIOMETRIA mode needs BiometriaNome, and CODIGO mode needs a code above zero. Any other mode
    ''' runs no query and returns False.
    ''' </summary>
    Public Async Function CarregaDadosOperadorAsyncrona(Optional opcaoConsulta As OpcaoConsultaOPeradorEnum = OpcaoConsultaOPeradorEnum.CODIGO) As Task(Of Boolean)

        Try

            Select Case opcaoConsulta
                Case OpcaoConsultaOPeradorEnum.BIOMETRIA
                    If _biometriaNome = "" Then
                        Throw New Exception("Nome do arquivo da biometria não informado!")
                    End If
                Case OpcaoConsultaOPeradorEnum.CODIGO
                    If _codigoOperador <= 0 Then
                        Throw New Exception("Código do operador não informado!")
                    End If
            End Select

            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado! ")
            End If

            Dim dtb As New DataTable

            Select Case opcaoConsulta

                Case OpcaoConsultaOPeradorEnum.BIOMETRIA
                    dtb = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_usuarios where excluido=0 and idloja='" & _idLoja & "' and biometria_nome='" & _biometriaNome & "'", TipoConexaoBancoDados.Local, "").GetAwaiter().GetResult()

                Case OpcaoConsultaOPeradorEnum.CODIGO
                    dtb = utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_usuarios where excluido=0 and idloja='" & _idLoja & "' and codigo='" & _codigoOperador & "'", TipoConexaoBancoDados.Local, "").GetAwaiter().GetResult()
            End Select


            ' Disabled operators are loaded too, because neither query filters desabilitado. Each
            ' column read below must be non-NULL: converting a DBNull into these String, Date or
            ' Double fields raises an error, which surfaces as this method's exception.
            If dtb.Rows.Count > 0 Then


                _grupoOrcamentoComissao = dtb.Rows(0)("orcamento_comissao")


                _perfil = dtb.Rows(0)("perfil")
                _nome = dtb.Rows(0)("nome")
                _sobreNome = dtb.Rows(0)("sobrenome")
                _nomeCompleto = dtb.Rows(0)("nome") & " " & dtb.Rows(0)("sobrenome")
                _codigoOperador = dtb.Rows(0)("codigo")
                _tipoContrato = dtb.Rows(0)("tipo_contrato")
                ' The loaded operator's profile also replaces _perfilOperadorLogado, which
                ' ObterLojasPermitidas and the dialogs treat as the logged operator's profile.
                _perfilOperadorLogado = dtb.Rows(0)("perfil")
                _setorTrabalho = dtb.Rows(0)("setor_trabalho")

                _pontos = dtb.Rows(0)("pontos")
                _cep = dtb.Rows(0)("cep")
                _endereco = dtb.Rows(0)("endereco")
                _numero = dtb.Rows(0)("numero")
                _complemento = dtb.Rows(0)("complemento")
                _bairro = dtb.Rows(0)("bairro")
                _cidade = dtb.Rows(0)("cidade")
                _estado = dtb.Rows(0)("estado")

                _carteira = dtb.Rows(0)("carteira")
                _rg = dtb.Rows(0)("rg")
                _cpf = dtb.Rows(0)("cpf")
                _cnh = dtb.Rows(0)("cnh")
                _observacao = dtb.Rows(0)("observacao")

                _celular = dtb.Rows(0)("celular")

                _biometriaNome = dtb.Rows(0)("biometria_nome")

                _funcao = dtb.Rows(0)("funcao")
                _salario = dtb.Rows(0)("salario")

                _planoDespesaConcatenado = ""

                ' Once any plan is present, plano1 and plano2 are always joined, while plano3 and
                ' plano4 add a segment only when non-empty. Example: 'A','','C','' gives 'A||C';
                ' '','B','','' gives '|B'; all four empty leave ''.
                If Not String.IsNullOrEmpty(dtb.Rows(0)("plano1")) Or
                    Not String.IsNullOrEmpty(dtb.Rows(0)("plano2")) Or
                        Not String.IsNullOrEmpty(dtb.Rows(0)("plano3")) Or
                            Not String.IsNullOrEmpty(dtb.Rows(0)("plano4")) Then

                    _planoDespesaConcatenado = dtb.Rows(0)("plano1") & "|" & dtb.Rows(0)("plano2") &
                                               IIf(String.IsNullOrEmpty(dtb.Rows(0)("plano3")), "", "|" & dtb.Rows(0)("plano3")) &
                                               IIf(String.IsNullOrEmpty(dtb.Rows(0)("plano4")), "", "|" & dtb.Rows(0)("plano4"))
                End If

                _plano1 = dtb.Rows(0)("plano1")
                _plano2 = dtb.Rows(0)("plano2")
                _plano3 = dtb.Rows(0)("plano3")
                _plano4 = dtb.Rows(0)("plano4")

                _caminhoFoto = dtb.Rows(0)("caminho_foto")

                _dataAdmissao = dtb.Rows(0)("admissao")
                _dataDispensa = dtb.Rows(0)("dispensa")
                _dataNascimento = dtb.Rows(0)("data_nascimento")

                ' The stored password replaces _senhaOperador, so VerificaPerfil's later master
                ' test compares this operator's values. Columns not read here, such as referencia,
                ' municipio and the contact fields, keep whatever the instance already held.
                _senhaOperador = dtb.Rows(0)("senha")
                _desabilitado = dtb.Rows(0)("desabilitado")

                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
