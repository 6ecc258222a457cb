' Keeps the fiscal settings for NFC-e, NF-e, digital certificates and SAT devices in fields behind
' plain properties, and moves them to and from MySQL. The mirevel table holds certificate and
' NFC-e settings, gw_config_cx holds SAT and cash-register settings, and gw_nfce_serie and
' gw_nfce_numero supply the series and next number. The Carrega methods read one row and fill the
' fields. The Grava and Gravar methods build UPDATE statements from those same fields, so callers
' load, change properties, then save. ObtemCertificados fills the certificate fields from the
' user's store, while GravarCertificado copies and uploads a PFX file and records where it went.
Imports System.IO
Imports GwCadastro.Cadastros
Imports GwLicenca.Gw
Imports GwEnum.Enuns
Imports System.Security.Cryptography.X509Certificates
Imports MySql.Data.MySqlClient

Public Class cls_fiscal_nfce_nfe

    ''' <summary>
    ''' The current user's personal certificate store; ObtemCertificados opens it read-only and
    ''' offers its certificates for selection.
    ''' </summary>
    Private stores As New X509Store(StoreName.My, StoreLocation.CurrentUser)
    ''' <summary>
    ''' Filled with the key provider type by ObtemCertificados, or with certificado_tipo on load;
    ''' GravarCertificado writes that column from _certificadoModelo instead of from this field.
    ''' </summary>
    Private _certificadoTipo As String
    ''' <summary>
    ''' Holds the key provider name after ObtemCertificados, but GravarCertificado stores the
    ''' generated PFX file name in certificado_provedor, so after a reload it holds that file name.
    ''' </summary>
    Private _certificadoProvedor As String
    Private _certificadoContainer As String
    Private _certificadoSenha As String
    ''' <summary>
    ''' A local PFX path before GravarCertificado runs; afterwards it is replaced with the
    ''' server-side path or download URL that gets saved.
    ''' </summary>
    Private _caminhoCertificado As String
    ''' <summary>
    ''' Saved to the CSC column and loaded back from it, while _codigoSeguranca goes to the cIdToken
    ''' column. The crossing is the same in GravarNfce and CarregaCamposNfce, so a save followed by
    ''' a load returns each value to its own field.
    ''' </summary>
    Private _cIdToken As String
    Private _codigoSeguranca As String
    Private _certificadoSerial As String
    Private _nfceNt2015_002 As String
    Private _habilitaNfce As Boolean
    Private _habilitaCupom As Boolean
    Private _habilitarSat As Boolean
    Private _fabricante As String
    Private _servidor As String
    Private _codigoAtivacao As String
    Private _codigoVinculacao As String
    Private _cnpjSatHomologaFabricante As String
    Private _cnpjSatHomologaCliente As String
    Private _ieSatHomologa As String
    Private _imSatHomologa As String
    Private _assinaturaSatHomologa As String
    Private _habilitaSatHomologa As Boolean
    Private _limitePc As Integer
    Private _modelo As String
    ''' <summary>
    ''' Must be positive before GravarCertificado or CarregaCamposCertificado is called, because
    ''' both throw otherwise.
    ''' </summary>
    Private _idLoja As Double
    Private _fantasia As String
    ''' <summary>
    ''' Any nonzero value is saved as 1 and zero as 0.
    ''' </summary>
    Private _naoUsarGerenciadorSat As Integer
    ''' <summary>
    ''' Collapsed to 1 or 0 on save, so for example 2 is stored as 1 and reads back as 1.
    ''' </summary>
    Private _nfceHomologacao As Integer
    Private _nfceSerie As Integer
    Private _nfceNumero As Integer
    Private _nfeReducaoIcmsPisCofins As Boolean
    Private _nfeMonitora As Boolean
    Private _nfeCiencia As Boolean
    ''' <summary>
    ''' Chooses the branch in GravarCertificado: CertificadoX509 means a PFX file on disk, and any
    ''' other value requires a serial number instead.
    ''' </summary>
    Private _certificadoModelo As CertificadoModelo
    Private _habilitarMultiSat As Boolean
    Private _chaveLicencaGwMultiSat As String
    Private _razaoSocialMultiSat As String
    Private _ieMultiSat As String
    Private _imMultiSat As String
    Private _cnpjMultiSat As String
    Private _idLojaMultiSat As Long
    ''' <summary>
    ''' Written to mirevel by GravarNfce and to gw_config_cx by GravaSatHomologacao, and read from
    ''' either table by CarregaCamposNfce or CarregaCamposSat, so the last load decides its value.
    ''' </summary>
    Private _nfceOffLine As Boolean
    Private _padraoEmissaoNfce As String

    Public Property PadraoEmissaoNfce() As String
        Get
            Return _padraoEmissaoNfce
        End Get
        Set(ByVal value As String)
            _padraoEmissaoNfce = value
        End Set
    End Property
    Public Property IdLojaMultiSat() As Long
        Get
            Return _idLojaMultiSat
        End Get
        Set(ByVal value As Long)
            _idLojaMultiSat = value
        End Set
    End Property

    Public Property NfceOffLine() As Boolean
        Get
            Return _nfceOffLine
        End Get
        Set(ByVal value As Boolean)
            _nfceOffLine = value
        End Set
    End Property


    Public Property CnpjMultiSat() As String
        Get
            Return _cnpjMultiSat
        End Get
        Set(ByVal value As String)
            _cnpjMultiSat = value
        End Set
    End Property

    Public Property ImMultiSat() As String
        Get
            Return _imMultiSat
        End Get
        Set(ByVal value As String)
            _imMultiSat = value
        End Set
    End Property

    Public Property IeMultiSat() As String
        Get
            Return _ieMultiSat
        End Get
        Set(ByVal value As String)
            _ieMultiSat = value
        End Set
    End Property

    Public Property RazaoSocialMultiSat() As String
        Get
            Return _razaoSocialMultiSat
        End Get
        Set(ByVal value As String)
            _razaoSocialMultiSat = value
        End Set
    End Property

    Public Property ChaveLicencaGwMultiSat() As String
        Get
            Return _chaveLicencaGwMultiSat
        End Get
        Set(ByVal value As String)
            _chaveLicencaGwMultiSat = value
        End Set
    End Property
    Public Property HabilitarMultiSat() As Boolean
        Get
            Return _habilitarMultiSat
        End Get
        Set(ByVal value As Boolean)
            _habilitarMultiSat = value
        End Set
    End Property
    Public Property CertificadoModelo() As CertificadoModelo
        Get
            Return _certificadoModelo
        End Get
        Set(ByVal value As CertificadoModelo)
            _certificadoModelo = value
        End Set
    End Property
    Public Property NfeCiencia() As Boolean
        Get
            Return _nfeCiencia
        End Get
        Set(ByVal value As Boolean)
            _nfeCiencia = value
        End Set
    End Property

    Public Property NfeMonitora() As Boolean
        Get
            Return _nfeMonitora
        End Get
        Set(ByVal value As Boolean)
            _nfeMonitora = value
        End Set
    End Property

    Public Property NfeReducaoIcmsPisCofins() As Boolean
        Get
            Return _nfeReducaoIcmsPisCofins
        End Get
        Set(ByVal value As Boolean)
            _nfeReducaoIcmsPisCofins = value
        End Set
    End Property

    ''' <summary>
    ''' Set by CarregaCamposNfce from an existing gw_nfce_numero row id or from the table's next
    ''' AUTO_INCREMENT value.
    ''' </summary>
    Public Property NfceNumero() As Integer
        Get
            Return _nfceNumero
        End Get
        Set(ByVal value As Integer)
            _nfceNumero = value
        End Set
    End Property

    ''' <summary>
    ''' Set by CarregaCamposNfce the same way as NfceNumero, but from gw_nfce_serie.
    ''' </summary>
    Public Property NfceSerie() As Integer
        Get
            Return _nfceSerie
        End Get
        Set(ByVal value As Integer)
            _nfceSerie = value
        End Set
    End Property

    Public Property CodigoVinculacao() As String
        Get
            Return _codigoVinculacao
        End Get
        Set(ByVal value As String)
            _codigoVinculacao = value
        End Set
    End Property

    Public Property CodigoAtivacao() As String
        Get
            Return _codigoAtivacao
        End Get
        Set(ByVal value As String)
            _codigoAtivacao = value
        End Set
    End Property

    Public Property Servidor() As String
        Get
            Return _servidor
        End Get
        Set(ByVal value As String)
            _servidor = value
        End Set
    End Property

    Public Property Fabricante() As String
        Get
            Return _fabricante
        End Get
        Set(ByVal value As String)
            _fabricante = value
        End Set
    End Property

    Public Property HabilitarSat() As Boolean
        Get
            Return _habilitarSat
        End Get
        Set(ByVal value As Boolean)
            _habilitarSat = value
        End Set
    End Property

    Public Property CertificadoTipo() As String
        Get
            Return _certificadoTipo
        End Get
        Set(ByVal value As String)
            _certificadoTipo = value
        End Set
    End Property

    Public Property CertificadoProvedor() As String
        Get
            Return _certificadoProvedor
        End Get
        Set(ByVal value As String)
            _certificadoProvedor = value
        End Set
    End Property

    Public Property CertificadoContainer() As String
        Get
            Return _certificadoContainer
        End Get
        Set(ByVal value As String)
            _certificadoContainer = value
        End Set
    End Property

    Public Property CertificadoSenha() As String
        Get
            Return _certificadoSenha
        End Get
        Set(ByVal value As String)
            _certificadoSenha = value
        End Set
    End Property

    Public Property CaminhoCertificado() As String
        Get
            Return _caminhoCertificado
        End Get
        Set(ByVal value As String)
            _caminhoCertificado = value
        End Set
    End Property

    Public Property CIdToken() As String
        Get
            Return _cIdToken
        End Get
        Set(ByVal value As String)
            _cIdToken = value
        End Set
    End Property

    Public Property CodigoSeguranca() As String
        Get
            Return _codigoSeguranca
        End Get
        Set(ByVal value As String)
            _codigoSeguranca = value
        End Set
    End Property


    Public Property CertificadoSerial() As String
        Get
            Return _certificadoSerial
        End Get
        Set(ByVal value As String)
            _certificadoSerial = value
        End Set
    End Property

    Public Property NfceNt2015_002() As String
        Get
            Return _nfceNt2015_002
        End Get
        Set(ByVal value As String)
            _nfceNt2015_002 = value
        End Set
    End Property

    Public Property HabilitaNfce() As Boolean
        Get
            Return _habilitaNfce
        End Get
        Set(ByVal value As Boolean)
            _habilitaNfce = value
        End Set
    End Property

    Public Property HabilitaCupom() As Boolean
        Get
            Return _habilitaCupom
        End Get
        Set(ByVal value As Boolean)
            _habilitaCupom = value
        End Set
    End Property

    Public Property AssinaturaSatHomologa() As String
        Get
            Return _assinaturaSatHomologa
        End Get
        Set(ByVal value As String)
            _assinaturaSatHomologa = value
        End Set
    End Property

    Public Property ImSatHomologa() As String
        Get
            Return _imSatHomologa
        End Get
        Set(ByVal value As String)
            _imSatHomologa = value
        End Set
    End Property

    Public Property IeSatHomologa() As String
        Get
            Return _ieSatHomologa
        End Get
        Set(ByVal value As String)
            _ieSatHomologa = value
        End Set
    End Property

    Public Property CnpjSatHomologaCliente() As String
        Get
            Return _cnpjSatHomologaCliente
        End Get
        Set(ByVal value As String)
            _cnpjSatHomologaCliente = value
        End Set
    End Property

    Public Property CnpjSatHomologafabricante() As String
        Get
            Return _cnpjSatHomologaFabricante
        End Get
        Set(ByVal value As String)
            _cnpjSatHomologaFabricante = value
        End Set
    End Property

    Public Property HabilitaSatHomologa() As Boolean
        Get
            Return _habilitaSatHomologa
        End Get
        Set(ByVal value As Boolean)
            _habilitaSatHomologa = value
        End Set
    End Property


    Public Property LimitePc() As Integer
        Get
            Return _limitePc
        End Get
        Set(ByVal value As Integer)
            _limitePc = value
        End Set
    End Property

    Public Property Modelo() As String
        Get
            Return _modelo
        End Get
        Set(ByVal value As String)
            _modelo = value
        End Set
    End Property

    ''' <summary>
    ''' A Double that is compared with zero before certificate operations and concatenated into SQL,
    ''' so whole values like 3 appear as '3'.
    ''' </summary>
    Public Property IdLoja() As Double
        Get
            Return _idLoja
        End Get
        Set(ByVal value As Double)
            _idLoja = value
        End Set
    End Property

    Public Property Fantasia() As String
        Get
            Return _fantasia
        End Get
        Set(ByVal value As String)
            _fantasia = value
        End Set
    End Property

    Public Property NaoUsarGerenciadorSat() As Integer
        Get
            Return _naoUsarGerenciadorSat
        End Get
        Set(ByVal value As Integer)
            _naoUsarGerenciadorSat = value
        End Set
    End Property

    Public Property NfceHomologacao() As Integer
        Get
            Return _nfceHomologacao
        End Get
        Set(ByVal value As Integer)
            _nfceHomologacao = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for Nothing or "", so concatenated statements get '' rather than
    ''' failing. Other values go through MySqlHelper.EscapeString, which puts a backslash before
    ''' quotes and backslashes; for example d'agua becomes d\'agua and can sit safely inside a
    ''' single-quoted literal.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Blanks the stored certificate for one store, either at office level (mirevel, matched by
    ''' idloja) or for one cash register (gw_config_cx, matched by id_loja_nfce_mult and
    ''' numero_caixa). Both branches stamp the time and the current operator. Any other setor value
    ''' runs no statement.
    ''' </summary>
    Public Sub ExcluiCertificado(idlojaCertificado As Int64, setor As ConfigMultNFCe, Optional numeroCx As Integer = 0)
        Try
            ' Checked before the branch, so both settings need a positive store id.
            If idlojaCertificado <= 0 Then Throw New Exception("Id da loja inválido!")
            Select Case setor
                Case ConfigMultNFCe.Escritorio
                    ' The office branch also clears provider and container, while the
                    ' cash-register branch clears only its two _mult columns.
                    UtilitariosDll.RealizaConecaoMysqlDataTable("update mirevel set caminho_certificado='',certificado_senha='',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',certificado_provedor=''" & ",certificado_container='' where idloja='" & idlojaCertificado & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                Case ConfigMultNFCe.Caixa
                    ' numeroCx defaults to 0, so only callers of the Caixa branch must pass it;
                    ' the office branch ignores it.
                    If numeroCx <= 0 Then Throw New Exception("Numero do caixa inválido!")
                    UtilitariosDll.RealizaConecaoMysqlDataTable("update gw_config_cx set caminho_certificado_mult='',senha_certificado_mult='',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "' where id_loja_nfce_mult='" & idlojaCertificado & "' and numero_caixa='" & numeroCx & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            End Select
        Catch ex As Exception
            ' Only the message is carried forward, so callers lose the original exception type and
            ' stack.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the chosen PFX to a new name, uploads it to the server the installation uses, and
    ''' then records the path, password, serial and model in the store's mirevel row. For
    ''' serial-based certificates no file is handled and only the row is written. Missing path,
    ''' serial or password ends the call with no change and no error.
    ''' </summary>
    Public Sub GravarCertificado()
        Dim tabela As New DataTable
        Dim vLicenca As New GwLicenca.Gw.Licenca
        Try
            ' Generated before branching and used twice: as the copied file's base name and as the
            ' certificado_provedor value. The serial branch stores it as well, even though it
            ' copies no file.
            Dim nomeArquivoPfx = UtilitariosDll.GetGuid()
            If _IdLoja <= 0 Then Throw New Exception("Id da Empresa não foi informado: " & _IdLoja)
            ' License data is loaded and the company switched to _IdLoja before the mirevel insert
            ' below, which reads DadosEmpresa.NumeroCaixa.
            vLicenca.ObterDadosLicenca()
            vLicenca.AlteraDadosEmpresa(_IdLoja)
            If _certificadoModelo = CertificadoModelo.CertificadoX509 Then
                ' An empty path or password is treated as nothing to save, so the sub returns
                ' quietly.
                If String.IsNullOrEmpty(_caminhoCertificado) Or String.IsNullOrEmpty(_certificadoSenha) Then Exit Sub
                If File.Exists(_caminhoCertificado) = False Then Throw New Exception("Caminho do certificado inválido!")
                Dim infoArquivoPfx = My.Computer.FileSystem.GetFileInfo(_caminhoCertificado)
                ' Clears any file already at the target name so File.Copy, which does not
                ' overwrite by default, cannot fail on it.
                If File.Exists(infoArquivoPfx.Directory.FullName & "\" & nomeArquivoPfx & ".pfx") Then
                    File.Delete(infoArquivoPfx.Directory.FullName & "\" & nomeArquivoPfx & ".pfx")
                End If
                ' The source file stays untouched; from here on the field points at the copy, for
                ' example C:\certs\loja.pfx becomes C:\certs\<guid>.pfx.
                File.Copy(_caminhoCertificado, infoArquivoPfx.Directory.FullName & "\" & nomeArquivoPfx & ".pfx")
                _caminhoCertificado = infoArquivoPfx.Directory.FullName & "\" & nomeArquivoPfx & ".pfx"
                ' Re-read so that Name below is the copy's GUID file name rather than the original
                ' one.
                infoArquivoPfx = My.Computer.FileSystem.GetFileInfo(_caminhoCertificado)
                ' The upload target depends on the system version: a PHP endpoint on the server
                ' for DLL installations, otherwise a folder on the IIS provider.
                If UtilitariosDll.VerificaVersaoNovaAntiga = VersaoSistemaEnum.DLL Then
                    If UtilitariosDll.UpLoadArquivo(UtilitariosDll.CaminhoCompletoServidorWamp & "/Gwfuncoes/sat/salvaraquivo.php?caminho=Cert", _caminhoCertificado) = False Then Throw New Exception("erro ao gravar o certificado no servidor!")
                    ' The stored value is a server-relative path built from the copy's file name,
                    ' not the local path.
                    _caminhoCertificado = "/Gwfuncoes/sat/Cert" & infoArquivoPfx.Name
                Else
                    Dim listaCaminhosPastasCriado As New List(Of String)
                    listaCaminhosPastasCriado.Add("Certificados")
                    ' The Certificados folder is created first so the following save has a
                    ' destination.
                    UtilitariosDll.CriaPastaProvedorIIS(listaCaminhosPastasCriado)
                    If UtilitariosDll.SalvaArquivoParaServidor("Certificados\", _caminhoCertificado) = False Then Throw New Exception("erro ao gravar o certificado no servidor!")
                    ' Stores a download URL whose arquivo parameter names the uploaded file, for
                    ' example Certificados/<guid>.pfx.
                    _caminhoCertificado = "/GwApiPdv/api/util/download/?arquivo=Certificados/" & infoArquivoPfx.Name
                End If
            Else
                ' Serial-based certificates need only a serial and a password; _caminhoCertificado
                ' is then saved as it stands.
                If String.IsNullOrEmpty(_certificadoSerial) Or String.IsNullOrEmpty(_certificadoSenha) Then Exit Sub
            End If
            ' A row is inserted when the store has none, so the UPDATE that follows always has a
            ' row to change.
            tabela = UtilitariosDll.RealizaConecaoMysqlDataTable("Select * From mirevel Where idloja='" & _IdLoja & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If tabela.Rows.Count = 0 Then UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into mirevel (idloja,numero_caixa) values ('" & _IdLoja & "','" & DadosEmpresa.NumeroCaixa & "')")
            ' The serial is saved in both branches, and certificado_tipo gets the enum member's
            ' name, such as CertificadoX509. The container column is not touched here.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update mirevel set caminho_certificado='" & EscapaSql(_caminhoCertificado) & "',certificado_senha='" & EscapaSql(_certificadoSenha) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',certificado_provedor='" & nomeArquivoPfx & ".pfx" & "',certificado_serial='" & EscapaSql(_certificadoSerial) & "',certificado_tipo='" & _certificadoModelo.ToString & "' where idloja='" & _idLoja & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves NFC-e and NF-e options into the mirevel row with the given id, not the row for a store
    ''' id. Booleans are concatenated directly, so VB renders them as True or False, which MySQL
    ''' reads as its TRUE and FALSE keywords. The homologation flag is forced to 1 or 0 first.
    ''' </summary>
    Public Sub GravarNfce(idLancamento As Integer)
        Try
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set cIdToken='" & EscapaSql(_codigoSeguranca) & "',CSC='" & EscapaSql(_cIdToken) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',nfce_homologacao='" & IIf(_nfceHomologacao <> 0, 1, 0) & "',nfe_reduz_base_pis=" & _nfeReducaoIcmsPisCofins & ",nfe_monitorar=" & _nfeMonitora & ",nfe_monitorar_ciencia=" & _nfeCiencia & ",nfce_off=" & _nfceOffLine & ",padrao_emissao_nfce='" & EscapaSql(_padraoEmissaoNfce) & "' where id='" & idLancamento & "'")
        Catch ex As Exception

            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the SAT, cupom and multi-SAT settings into the gw_config_cx row with the given id,
    ''' turning each Boolean into 1 or 0 with IIf. Unlike the other save methods, errors are logged
    ''' through ErroGeral.GravaErro and not rethrown, so a failed save is silent to the caller.
    ''' </summary>
    Public Sub GravarSat(idLancamento As Integer)
        Try
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set cupom_eletronico='" & IIf(_habilitaCupom = True, 1, 0) & "',sat_habilitado='" & IIf(_habilitarSat = True, 1, 0) & "',nfce_habilitado='" & IIf(_habilitaNfce = True, 1, 0) & "',fabricante_sat ='" & EscapaSql(_fabricante) & "',servidor_sat='" & EscapaSql(_servidor) & "',codigo_vinculacao='" & EscapaSql(_codigoVinculacao) & "',codigo_ativacao='" & EscapaSql(_codigoAtivacao) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',maximo_terminal='" & _limitePc & "',modelo_sat='" & EscapaSql(_modelo) & "',nao_trabalhar_gerenciador='" & IIf(_naoUsarGerenciadorSat <> 0, 1, 0) & "',habilitar_multi_sat='" & IIf(_habilitarMultiSat = True, 1, 0) & "',chave_licenca_gw='" & EscapaSql(_chaveLicencaGwMultiSat) & "',razao_social_multi_sat='" & EscapaSql(_razaoSocialMultiSat) & "',cnpj_multi_sat='" & EscapaSql(_cnpjMultiSat) & "',ie_multi_sat='" & EscapaSql(_ieMultiSat) & "',im_multi_sat='" & EscapaSql(_imMultiSat) & "',idloja_multi_sat='" & _idLojaMultiSat & "' where id='" & idLancamento & "'")
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the system certificate picker in single-selection mode and copies key container,
    ''' provider name, provider type and serial from the chosen certificate into the fields.
    ''' Cancelling, or choosing a certificate without a private key, leaves all four fields as they
    ''' were. Nothing is written to the database here; GravarCertificado does that.
    ''' </summary>
    Public Sub ObtemCertificados()
        Try
            stores.Open(OpenFlags.ReadOnly)
            Dim selecionar As X509CertificateCollection
            ' With SingleSelection the returned collection holds at most one certificate, so the
            ' loop runs zero or one time.
            selecionar = X509Certificate2UI.SelectFromCollection(stores.Certificates, "Caption", "Message", X509SelectionFlag.SingleSelection)
            For Each i As X509Certificate2 In selecionar
                If (i.HasPrivateKey) Then
                    ' The cast expects a CSP-based RSA key; a key of another kind fails the cast
                    ' and surfaces as the rethrown message.
                    Dim rsa As System.Security.Cryptography.RSACryptoServiceProvider = CType(i.PrivateKey, System.Security.Cryptography.RSACryptoServiceProvider)
                    _certificadoContainer = rsa.CspKeyContainerInfo.KeyContainerName
                    _certificadoProvedor = rsa.CspKeyContainerInfo.ProviderName
                    ' ProviderType is numeric and is stored as text, so a type of 1 becomes "1".
                    _certificadoTipo = rsa.CspKeyContainerInfo.ProviderType
                    _certificadoSerial = i.GetSerialNumberString
                End If
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the SAT homologation fields into the gw_config_cx row with the given id, together with
    ''' the offline flag, which is rendered as True or False.
    ''' </summary>
    Public Sub GravaSatHomologacao(idLancamento As Integer)
        Try
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("Update gw_config_cx set sat_homologacao='" & IIf(_habilitaSatHomologa = True, 1, 0) & "',sat_homologacao_cnpj='" & EscapaSql(_cnpjSatHomologaFabricante) & "',sat_homologacao_assinatura='" & EscapaSql(_assinaturaSatHomologa) & "',sat_homologacao_ie='" & EscapaSql(_ieSatHomologa) & "',sat_homologacao_im='" & EscapaSql(_imSatHomologa) & "',sat_homologacao_cnpj_cliente='" & EscapaSql(_cnpjSatHomologaCliente) & "',nfce_off=" & _nfceOffLine & " where id='" & idLancamento & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the certificate fields from the store's mirevel row and returns True, or returns False
    ''' with the fields unchanged when the store has no row. A NULL in any of the six columns cannot
    ''' convert to String, so it throws and reaches the caller as a message.
    ''' </summary>
    Public Function CarregaCamposCertificado() As Boolean
        Dim tabela As New DataTable
        Try
            If IdLoja <= 0 Then Throw New Exception("Id da loja não informado: " & IdLoja)
            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from mirevel where idLoja='" & IdLoja & "'")
            If tabela.Rows.Count > 0 Then
                _certificadoTipo = tabela(0)("certificado_tipo")
                _certificadoProvedor = tabela(0)("certificado_provedor")
                _certificadoContainer = tabela(0)("certificado_container")
                _certificadoSenha = tabela(0)("certificado_senha")
                _certificadoSerial = tabela(0)("certificado_serial")
                _caminhoCertificado = tabela(0)("caminho_certificado")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function



    ''' <summary>
    ''' Fills the series and next number for the current store, then the NFC-e options from the
    ''' mirevel row with the given id. The return value reflects only that last lookup; series and
    ''' number are set in every case that does not throw. IdLoja must already be set, because both
    ''' lookups filter by it.
    ''' </summary>
    Public Function CarregaCamposNfce(ByVal idLancamento As Integer) As Boolean
        Dim tabela As New DataTable
        Try
            '****serie
            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_nfce_serie where idloja='" & _IdLoja & "'")
            ' An existing row's id is used directly as the series.
            If tabela.Rows.Count > 0 Then
                _nfceSerie = tabela.Rows(0)("id")
            Else
                ' With no series row yet, the table's next AUTO_INCREMENT value from
                ' information_schema is used, which is the id the next insert would receive; for
                ' example an empty table at AUTO_INCREMENT 5 gives series 5.
                tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("SELECT AUTO_INCREMENT FROM information_schema.TABLES WHERE TABLE_SCHEMA ='EVRAFEN' AND TABLE_NAME='gw_nfce_serie'")
                If tabela.Rows.Count > 0 Then
                    _nfceSerie = tabela.Rows(0)("AUTO_INCREMENT")
                Else
                    ' Falls back to 1 only when information_schema returns no row for the table.
                    _nfceSerie = 1
                End If
            End If
            'proximo numero
            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_nfce_numero where idloja='" & IdLoja & "'")
            ' Same three-step choice as the series: the store's row id, then the next
            ' AUTO_INCREMENT, then 1.
            If tabela.Rows.Count > 0 Then
                _nfceNumero = tabela.Rows(0)("id")
            Else
                tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("SELECT AUTO_INCREMENT FROM information_schema.TABLES WHERE TABLE_SCHEMA ='EVRAFEN' AND TABLE_NAME ='gw_nfce_numero'")
                If tabela.Rows.Count > 0 Then
                    _nfceNumero = tabela.Rows(0)("AUTO_INCREMENT")
                Else
                    _nfceNumero = 1
                End If
            End If
            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("Select  * From mirevel Where id='" & idLancamento & "'")
            If tabela.Rows.Count > 0 Then
                _nfceOffLine = tabela.Rows(0)("nfce_off")
                ' The CSC column goes into _cIdToken and cIdToken into _codigoSeguranca, matching
                ' the crossed write in GravarNfce.
                _cIdToken = tabela.Rows(0)("CSC")
                _codigoSeguranca = tabela.Rows(0)("cIdToken")
                ' The stored 1 or 0 is read back as an Integer.
                _nfceHomologacao = tabela.Rows(0)("nfce_homologacao")
                _padraoEmissaoNfce = tabela.Rows(0)("padrao_emissao_nfce")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the SAT, cupom and homologation fields from the gw_config_cx row with the given id,
    ''' returning False and changing nothing when no row matches. Numeric flag columns convert
    ''' implicitly to Boolean, so the 1 and 0 that GravarSat writes read back as True and False. A
    ''' NULL column throws during conversion and is rethrown as a message.
    ''' </summary>
    Public Function CarregaCamposSat(idLancamento As Integer) As Boolean
        Dim tabela As New DataTable
        Try
            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("Select  * From gw_config_cx Where id='" & idLancamento & "'")
            If tabela.Rows.Count > 0 Then
                ' This overwrites any offline flag that CarregaCamposNfce loaded from mirevel.
                _nfceOffLine = tabela.Rows(0)("nfce_off")
                _limitePc = tabela.Rows(0)("maximo_terminal")
                _habilitaCupom = tabela.Rows(0)("cupom_eletronico")
                _habilitarSat = tabela.Rows(0)("sat_habilitado")
                _habilitaNfce = tabela.Rows(0)("nfce_habilitado")
                _fabricante = tabela.Rows(0)("fabricante_sat")
                _servidor = tabela.Rows(0)("servidor_sat")
                _codigoVinculacao = tabela.Rows(0)("codigo_vinculacao")
                _codigoAtivacao = tabela.Rows(0)("codigo_ativacao")
                _modelo = tabela.Rows(0)("modelo_sat")
                ' Kept as the stored Integer; GravarSat later reduces it to 1 or 0.
                _naoUsarGerenciadorSat = tabela.Rows(0)("nao_trabalhar_gerenciador")
                _cnpjSatHomologaCliente = tabela.Rows(0)("sat_homologacao_cnpj_cliente")
                _cnpjSatHomologaFabricante = tabela.Rows(0)("sat_homologacao_cnpj")
                _ieSatHomologa = tabela.Rows(0)("sat_homologacao_ie")
                _imSatHomologa = tabela.Rows(0)("sat_homologacao_im")
                _habilitaSatHomologa = tabela.Rows(0)("sat_homologacao")
                _assinaturaSatHomologa = tabela.Rows(0)("sat_homologacao_assinatura")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
