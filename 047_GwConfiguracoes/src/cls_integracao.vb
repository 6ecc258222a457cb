' Loads and saves one store's integration settings through string-built MySQL statements: the
' mirevel row (club, turnstile, delivery provider, loyalty, valet) and one mirevel_app credential
' record at a time. CarregaConfiguracao fills the mirevel fields. GravaConfig,
' GravarIntregaçãoFidelidade and GravarIntegracaoValet each write back only their own group of
' columns. CarregaConfigApp loads or clears the app fields and sets _cadastroID. GravaConfigApp
' then inserts or updates according to that id and resets it to 0. ObterCredenciaisMerchantV_1_0
' requests a user code and verifier from the iFood API and keeps them in the same fields, so a
' following GravaConfigApp stores them.
Imports CytaRio
Imports Newtonsoft.Json

''' <summary>
''' Holds one store's integration settings: the mirevel row (club, turnstile, delivery
''' provider, loyalty, valet) and one mirevel_app credential record at a time. Load methods
''' fill the private fields and save methods write them back.
''' </summary>
Public Class cls_integracao
    ''' <summary>
    ''' Per-instance license object. GravaConfigApp and CarregaConfigApp call ObterDadosLicenca on
    ''' it before reading Cliente(0) for the store id. The loyalty and valet saves read the store id
    ''' from LicencaGw instead.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    Dim cadastro As New GwCadastro.Operacoes

    ''' <summary>
    ''' GravaConfig concatenates this flag unquoted, so it reaches MySQL as the literal True or
    ''' False, which MySQL reads as 1 or 0. The same happens with _catraca and _integracao.
    ''' </summary>
    Private _controleClube As Boolean
    Public Property ControleClube As Boolean
        Get
            Return _controleClube
        End Get
        Set(ByVal value As Boolean)
            _controleClube = value
        End Set
    End Property

    Private _clubeEmpresa As String
    Public Property ClubeEmpresa As String
        Get
            Return _clubeEmpresa
        End Get
        Set(ByVal value As String)
            _clubeEmpresa = value
        End Set
    End Property

    Private _clubeServidor As String
    Public Property ClubeServidor As String
        Get
            Return _clubeServidor
        End Get
        Set(ByVal value As String)
            _clubeServidor = value
        End Set
    End Property

    Private _catraca As Boolean
    Public Property Catraca As Boolean
        Get
            Return _catraca
        End Get
        Set(ByVal value As Boolean)
            _catraca = value
        End Set
    End Property

    Private _catracaFabricante As String
    Public Property CatracaFabricante As String
        Get
            Return _catracaFabricante
        End Get
        Set(ByVal value As String)
            _catracaFabricante = value
        End Set
    End Property

    Private _catracaServidor As String
    Public Property CatracaServidor As String
        Get
            Return _catracaServidor
        End Get
        Set(ByVal value As String)
            _catracaServidor = value
        End Set
    End Property

    Private _integracao As Boolean
    Public Property Integracao As Boolean
        Get
            Return _integracao
        End Get
        Set(ByVal value As Boolean)
            _integracao = value
        End Set
    End Property

    Private _integracaoEmpresa As String
    Public Property IntegracaoEmpresa As String
        Get
            Return _integracaoEmpresa
        End Get
        Set(ByVal value As String)
            _integracaoEmpresa = value
        End Set
    End Property

    ''' <summary>
    ''' Like _catracaServidor and _clubeServidor, it holds backslashes in memory and forward slashes
    ''' in the database. For example, \\srv\pasta is saved as //srv/pasta and loaded back as
    ''' \\srv\pasta.
    ''' </summary>
    Private _integracaoSeridor As String
    Public Property IntegracaoSeridor As String
        Get
            Return _integracaoSeridor
        End Get
        Set(ByVal value As String)
            _integracaoSeridor = value
        End Set
    End Property

    ''' <summary>
    ''' These user, password, merchant and auto-import fields are shared by the mirevel load/save
    ''' pair and the mirevel_app load/save pair. Whichever Carrega method ran last decides what the
    ''' next save writes.
    ''' </summary>
    Private _ifoodUsuario As String
    Public Property IfoodUsuario As String
        Get
            Return _ifoodUsuario
        End Get
        Set(ByVal value As String)
            _ifoodUsuario = value
        End Set
    End Property

    Private _ifoodSenha As String
    Public Property IfoodSenha As String
        Get
            Return _ifoodSenha
        End Get
        Set(ByVal value As String)
            _ifoodSenha = value
        End Set
    End Property
    Private _ifoodMerchantId As String
    Public Property IfoodMerchantId As String
        Get
            Return _ifoodMerchantId
        End Get
        Set(ByVal value As String)
            _ifoodMerchantId = value
        End Set
    End Property

    Private _ifoodImportacaoAutomatica As Boolean
    Public Property IfoodImportacaoAutomatica As Boolean
        Get
            Return _ifoodImportacaoAutomatica
        End Get
        Set(ByVal value As Boolean)
            _ifoodImportacaoAutomatica = value
        End Set
    End Property

    Private _empresaAppIntegracao As String
    Public Property EmpresaAppIntegracao As String
        Get
            Return _empresaAppIntegracao
        End Get
        Set(ByVal value As String)
            _empresaAppIntegracao = value
        End Set
    End Property

    Private _imprimirPedidoApp As Boolean
    Public Property ImprimirPedidoApp As Boolean
        Get
            Return _imprimirPedidoApp
        End Get
        Set(ByVal value As Boolean)
            _imprimirPedidoApp = value
        End Set
    End Property

    Private _imprimirExpedicaoApp As Boolean
    Public Property ImprimirExpedicaoApp As Boolean
        Get
            Return _imprimirExpedicaoApp
        End Get
        Set(ByVal value As Boolean)
            _imprimirExpedicaoApp = value
        End Set
    End Property

    Private _baixaAutomaticaApp As Boolean
    Public Property BaixaAutomaticaApp As Boolean
        Get
            Return _baixaAutomaticaApp
        End Get
        Set(ByVal value As Boolean)
            _baixaAutomaticaApp = value
        End Set
    End Property

    ''' <summary>
    ''' GravaConfig and GravaConfigApp take the operator code and name from Usuario, not from this
    ''' property or CodigoOperador.
    ''' </summary>
    Private _nomeOperador As String
    Public Property NomeOperador As String
        Get
            Return _nomeOperador
        End Get
        Set(ByVal value As String)
            _nomeOperador = value
        End Set
    End Property

    Private _codigoOperador As Integer
    Public Property CodigoOperador As Integer
        Get
            Return _codigoOperador
        End Get
        Set(ByVal value As Integer)
            _codigoOperador = value
        End Set
    End Property

    Private _imprimirCartaoApp As Boolean
    Public Property ImprimirCartaoApp As Boolean
        Get
            Return _imprimirCartaoApp
        End Get
        Set(ByVal value As Boolean)
            _imprimirCartaoApp = value
        End Set
    End Property

    Private _imprimirDanfeApp As Boolean
    Public Property ImprimirDanfeApp As Boolean
        Get
            Return _imprimirDanfeApp
        End Get
        Set(ByVal value As Boolean)
            _imprimirDanfeApp = value
        End Set
    End Property

    Private _enviarEmailApp As Boolean
    Public Property EnviarEmailApp As Boolean
        Get
            Return _enviarEmailApp
        End Get
        Set(ByVal value As Boolean)
            _enviarEmailApp = value
        End Set
    End Property

    ''' <summary>
    ''' Id of the loaded mirevel_app row; 0 means GravaConfigApp will insert.
    ''' </summary>
    Private _cadastroID As Int64
    Public Property CadastroId As Int64
        Get
            Return _cadastroID
        End Get
        Set(ByVal value As Int64)
            _cadastroID = value
        End Set
    End Property

    Private _naoControlarTaxa As Boolean
    Public Property NaoControlarTaxa As Boolean
        Get
            Return _naoControlarTaxa
        End Get
        Set(ByVal value As Boolean)
            _naoControlarTaxa = value
        End Set
    End Property

    Private _ifoodAuthorizationCode As String
    Public Property IfoodAuthorizationCode As String
        Get
            Return _ifoodAuthorizationCode
        End Get
        Set(ByVal value As String)
            _ifoodAuthorizationCode = value
        End Set
    End Property

    Private _ifoodUserCode As String
    Public Property IfoodUserCode As String
        Get
            Return _ifoodUserCode
        End Get
        Set(ByVal value As String)
            _ifoodUserCode = value
        End Set
    End Property

    Private _ifoodAuthorizationCodeVerifier As String
    Public Property IfoodAuthorizationCodeVerifier As String
        Get
            Return _ifoodAuthorizationCodeVerifier
        End Get
        Set(ByVal value As String)
            _ifoodAuthorizationCodeVerifier = value
        End Set
    End Property

    Private _ifoodToken As String
    Public Property IfoodToken As String
        Get
            Return _ifoodToken
        End Get
        Set(ByVal value As String)
            _ifoodToken = value
        End Set
    End Property

    Private _ifoodDataExpiraToken As DateTime
    Public Property IfoodDataExpiraToken As DateTime
        Get
            Return _ifoodDataExpiraToken
        End Get
        Set(ByVal value As DateTime)
            _ifoodDataExpiraToken = value
        End Set
    End Property

    Private _ifood_refresh_token As String
    Public Property IfoodRefreshToken As String
        Get
            Return _ifood_refresh_token
        End Get
        Set(ByVal value As String)
            _ifood_refresh_token = value
        End Set
    End Property

    ''' <summary>
    ''' Set only by ObterCredenciaisMerchantV_1_0 in this class. No save method here writes it.
    ''' </summary>
    Private _ifoodverificationUrlComplete As String
    Public Property IfoodverificationUrlComplete As String
        Get
            Return _ifoodverificationUrlComplete
        End Get
        Set(ByVal value As String)
            _ifoodverificationUrlComplete = value
        End Set
    End Property

    ''' <summary>
    ''' GravaConfig writes it as '1'/'0' into delivery_nao_notifica_ocorrencia, and
    ''' CarregaConfiguracao reads it back from the same column.
    ''' </summary>
    Private _naoNotificarOcorrencias As Boolean

    Public Property NaoNotificarOcorrencias As Boolean
        Get
            Return _naoNotificarOcorrencias
        End Get
        Set(ByVal value As Boolean)
            _naoNotificarOcorrencias = value
        End Set
    End Property

    ''' <summary>
    ''' CarregaConfigApp assigns obs without a DBNull check, so a NULL obs column makes that load
    ''' throw.
    ''' </summary>
    Private _obs As String
    Public Property Obs As String
        Get
            Return _obs
        End Get
        Set(ByVal value As String)
            _obs = value
        End Set
    End Property

    ''' <summary>
    ''' A null value becomes an empty string, so a field left as Nothing is written as '' instead of
    ''' failing the concatenation. MySqlHelper.EscapeString backslash-escapes quotes and
    ''' backslashes, so O'Brien becomes O\'Brien inside the quoted literal.
    ''' </summary>
    Private Shared Function EscaparSql(valor As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(valor, ""))
    End Function

#Region "integração Fidelidade"
    ''' <summary>
    ''' The loyalty fields are filled by CarregaConfiguracao from mirevel and written only by
    ''' GravarIntregaçãoFidelidade.
    ''' </summary>
    Private _fidelidadeAtivo As Boolean
    Public Property FidelidadeAtivo As Boolean
        Get
            Return _fidelidadeAtivo
        End Get
        Set(ByVal value As Boolean)
            _fidelidadeAtivo = value
        End Set
    End Property

    Private _fidelidadeChaveApi As String
    Public Property FidelidadeChaveApi As String
        Get
            Return _fidelidadeChaveApi
        End Get
        Set(ByVal value As String)
            _fidelidadeChaveApi = value
        End Set
    End Property

    Private _fidelidadeUrl As String
    Public Property FidelidadeUrl As String
        Get
            Return _fidelidadeUrl
        End Get
        Set(ByVal value As String)
            _fidelidadeUrl = value
        End Set
    End Property

    Private _fidelidadeApp As String
    Public Property FidelidadeApp As String
        Get
            Return _fidelidadeApp
        End Get
        Set(ByVal value As String)
            _fidelidadeApp = value
        End Set
    End Property

    Private _fidelidadeBaseCalculo As String
    Public Property FidelidadeBaseCalculo As String
        Get
            Return _fidelidadeBaseCalculo
        End Get
        Set(ByVal value As String)
            _fidelidadeBaseCalculo = value
        End Set
    End Property

    Private _fidelidadeTipoPontuacao As String
    Public Property FidelidadeTipoPontuacao As String
        Get
            Return _fidelidadeTipoPontuacao
        End Get
        Set(ByVal value As String)
            _fidelidadeTipoPontuacao = value
        End Set
    End Property

    Private _fidelidadeGerarCreditoAutomaticamente As Boolean
    Public Property FidelidadeGerarCreditoAutomaticamente As Boolean
        Get
            Return _fidelidadeGerarCreditoAutomaticamente
        End Get
        Set(ByVal value As Boolean)
            _fidelidadeGerarCreditoAutomaticamente = value
        End Set
    End Property

    Public Sub GravarIntregaçãoFidelidade()
        Try
            ' Targets every mirevel row of the store given by LicencaGw.Cliente(0), not
            ' one row by id as GravaConfig does. fidelidade_ativo goes unquoted and
            ' fidelidade_gerar_credito_auto quoted; both hold 1 or 0.
            Dim sSQL As String = "update mirevel set fidelidade_app='" & EscaparSql(_fidelidadeApp) & "', fidelidade_chave_api='" & EscaparSql(_fidelidadeChaveApi) & "', fidelidade_url='" & EscaparSql(_fidelidadeUrl) & "',fidelidade_ativo=" & IIf(_fidelidadeAtivo, 1, 0) & ", fidelidade_base_calculo='" & EscaparSql(_fidelidadeBaseCalculo) & "', fidelidade_tipo_pontuacao='" & EscaparSql(_fidelidadeTipoPontuacao) & "',fidelidade_gerar_credito_auto='" & IIf(_fidelidadeGerarCreditoAutomaticamente, 1, 0) & "' where idloja=" & LicencaGw.Cliente(0).DadosFiscais.IdLoja

            ' The result table is ignored, and an exception from the call is rethrown unchanged.
            UtilitariosDll.RealizaConecaoMysqlDataTable(sSQL, TipoConexaoBancoDados.MySQL, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "integração Valet"
    ''' <summary>
    ''' The valet fields are filled by CarregaConfiguracao and written only by
    ''' GravarIntegracaoValet. NomeLoja, declared in this region, is used by the mirevel_app methods
    ''' instead.
    ''' </summary>
    Private _estacionamentoEmpresa As String
    Public Property EstacionamentoEmpresa As String
        Get
            Return _estacionamentoEmpresa
        End Get
        Set(ByVal value As String)
            _estacionamentoEmpresa = value
        End Set
    End Property
    Private _estacionamentoHabilitado As Boolean
    Public Property EstacionamentoHabilitado As Boolean
        Get
            Return _estacionamentoHabilitado
        End Get
        Set(ByVal value As Boolean)
            _estacionamentoHabilitado = value
        End Set
    End Property
    Private _estacionamentoChaveKey As String
    Public Property EstacionamentoChaveKey As String
        Get
            Return _estacionamentoChaveKey
        End Get
        Set(ByVal value As String)
            _estacionamentoChaveKey = value
        End Set
    End Property

    Private _estacionamentoApplicationId As String
    Public Property EstacionamentoApplicationId As String
        Get
            Return _estacionamentoApplicationId
        End Get
        Set(ByVal value As String)
            _estacionamentoApplicationId = value
        End Set
    End Property
    Private _estacionamentoHabilitarComprovante As Boolean
    Public Property EstacionamentoHabilitarComprovante As Boolean
        Get
            Return _estacionamentoHabilitarComprovante
        End Get
        Set(ByVal value As Boolean)
            _estacionamentoHabilitarComprovante = value
        End Set
    End Property
    Private _estacionamentoSolicitarVeiculo As String
    Public Property EstacionamentoSolicitarVeiculo As String
        Get
            Return _estacionamentoSolicitarVeiculo
        End Get
        Set(ByVal value As String)
            _estacionamentoSolicitarVeiculo = value
        End Set
    End Property
    Private _nomeLoja As String
    Public Property NomeLoja As String
        Get
            Return _nomeLoja
        End Get
        Set(ByVal value As String)
            _nomeLoja = value
        End Set
    End Property
    Public Sub GravarIntegracaoValet()
        Try
            ' Like the loyalty save, this updates every mirevel row with the store's idloja. Both
            ' valet flags go in quoted as '1' or '0'.
            Dim sSQL As String = "update mirevel set estacionamento_habilitado='" & IIf(_estacionamentoHabilitado, 1, 0) & "', estacionamento_empresa='" & EscaparSql(_estacionamentoEmpresa) & "', estacionamento_chave_key='" & EscaparSql(_estacionamentoChaveKey) & "', estacionamento_application_id='" & EscaparSql(_estacionamentoApplicationId) & "', estacionamento_habilitar_comprovante='" & IIf(_estacionamentoHabilitarComprovante, 1, 0) & "', estacionamento_solicitar_veiculo='" & EscaparSql(_estacionamentoSolicitarVeiculo) & "' WHERE idloja=" & LicencaGw.Cliente(0).DadosFiscais.IdLoja
            UtilitariosDll.RealizaConecaoMysqlDataTable(sSQL, TipoConexaoBancoDados.MySQL, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Updates the single mirevel row whose id is idLancamento, and stamps datahora and the current
    ''' Usuario as operator. Loyalty and valet columns are left as stored.
    ''' </summary>
    Public Sub GravaConfig(idLancamento As Integer)
        Try
            ' Converting backslashes first is the inverse of what CarregaConfiguracao does on
            ' load. It also changes the fields in memory, so after a save these properties hold
            ' forward slashes.
            _integracaoSeridor = Replace(_integracaoSeridor, "\", "/")
            _catracaServidor = Replace(_catracaServidor, "\", "/")
            _clubeServidor = Replace(_clubeServidor, "\", "/")
            ' Booleans are mixed in two forms: controle_clube, integracao_catraca and integracao
            ' are unquoted True/False literals, while the iFood auto-import and no-notification
            ' flags are quoted '1'/'0'.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update mirevel set controle_clube=" & _controleClube & ",clube_ip='" & EscaparSql(_clubeServidor) & "',clube_empresa='" & EscaparSql(_clubeEmpresa) & "',integracao_catraca=" & _catraca & ",integracao_fabricante='" & EscaparSql(_catracaFabricante) & "',integracao_servidor='" & EscaparSql(_catracaServidor) & "',integracao=" & _integracao & ",integra_provedor='" & EscaparSql(_integracaoSeridor) & "',integracao_empresa='" & EscaparSql(_integracaoEmpresa) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscaparSql(Usuario.NomeCompleto) & "',ifood_username='" & EscaparSql(_ifoodUsuario) & "',ifood_password='" & EscaparSql(_ifoodSenha) & "',ifood_merchant_id='" & EscaparSql(_ifoodMerchantId) & "',ifood_importacao_automatica='" & IIf(_ifoodImportacaoAutomatica, 1, 0) & "',delivery_nao_notifica_ocorrencia='" & IIf(_naoNotificarOcorrencias, 1, 0) & "' where id='" & idLancamento & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

        Catch ex As Exception
            ' The original exception type and stack are dropped; callers receive a plain Exception
            ' carrying only the message.
            Throw New Exception(ex.Message)
        End Try
    End Sub


#Region "Exclusão e inclusão de credenciais de apps integrados "
    ''' <summary>
    ''' Inserts when _cadastroID is 0 or negative; otherwise it updates that mirevel_app row, but
    ''' only if the row is not deleted and belongs to this store. An id that matches no such row
    ''' writes nothing and raises no error.
    ''' </summary>
    Public Sub GravaConfigApp()
        Try
            ' Cliente(0) is only read after the license data loads; a failed load aborts before
            ' any SQL runs.
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível obter dados da licença!")
            End If

            Dim dados As New Data.DataTable
            If _cadastroID <= 0 Then
                ' nome_loja stores JSON built from the merchant id and store name. For example,
                ' merchant abc and store Loja Centro give {"id":"abc","nome":"Loja Centro"}, which
                ' CarregaConfigApp unpacks again. nao_controlar_entrega is an unquoted True/False
                ' literal, while the other flags are '1'/'0'.
                UtilitariosDll.RealizaConecaoMysqlDataTable("INSERT INTO mirevel_app(idloja,empresa,codigo_operador,nome_operador,datahora,user_name,password,merchant_id,app_imprimir_pedido,app_importacao_automatica,app_imprimir_expedicao,app_imprimir_cartao,app_baixa_automatica,app_imprimir_danfe,app_enviar_email,nao_controlar_entrega,ifood_authorizationCode,ifood_userCode,ifood_authorizationCodeVerifier,ifood_refresh_token,ifood_token,obs,nome_loja)" & "VALUES('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & EscaparSql(_empresaAppIntegracao) & "','" & Usuario.Codigo & "','" & EscaparSql(Usuario.NomeCompleto) & "','" & UtilitariosDll.ObterDataHoraPadraoMysql & "','" & EscaparSql(_ifoodUsuario) & "','" & EscaparSql(_ifoodSenha) & "','" & EscaparSql(_ifoodMerchantId) & "','" & IIf(_imprimirPedidoApp, 1, 0) & "','" & IIf(_ifoodImportacaoAutomatica, 1, 0) & "','" & IIf(_imprimirExpedicaoApp, 1, 0) & "','" & IIf(_imprimirCartaoApp, 1, 0) & "','" & IIf(_baixaAutomaticaApp, 1, 0) & "','" & IIf(_imprimirDanfeApp, 1, 0) & "','" & IIf(_enviarEmailApp, 1, 0) & "'," & _naoControlarTaxa & ",'" & EscaparSql(_ifoodAuthorizationCode) & "','" & EscaparSql(_ifoodUserCode) & "','" & EscaparSql(_ifoodAuthorizationCodeVerifier) & "','" & EscaparSql(_ifood_refresh_token) & "','" & EscaparSql(_ifoodToken) & "','" & EscaparSql(_obs) & "','" & EscaparSql(JsonConvert.SerializeObject(New With {.id = _ifoodMerchantId, .nome = _nomeLoja})) & "')", TipoConexaoBancoDados.MySQL, "", "evrafen")

            Else
                ' This lookup confirms the id is live and owned by this store before the update
                ' targets it.
                dados = UtilitariosDll.RealizaConecaoMysqlDataTable("SELECT id FROM mirevel_app WHERE  id='" & _cadastroID & "' AND excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                If dados.Rows.Count > 0 Then
                    ' The UPDATE leaves empresa, idloja and ifood_token as stored. Only the INSERT
                    ' writes those columns.
                    UtilitariosDll.RealizaConecaoMysqlDataTable("UPDATE mirevel_app SET codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscaparSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "',user_name='" & EscaparSql(_ifoodUsuario) & "',password='" & EscaparSql(_ifoodSenha) & "',merchant_id='" & EscaparSql(_ifoodMerchantId) & "',app_importacao_automatica='" & IIf(_ifoodImportacaoAutomatica, 1, 0) & "', app_imprimir_pedido='" & IIf(_imprimirPedidoApp, 1, 0) & "',app_imprimir_expedicao='" & IIf(_imprimirExpedicaoApp, 1, 0) & "',app_imprimir_cartao='" & IIf(_imprimirCartaoApp, 1, 0) & "',app_baixa_automatica='" & IIf(_baixaAutomaticaApp, 1, 0) & "',app_imprimir_danfe='" & IIf(_imprimirDanfeApp, 1, 0) & "',app_enviar_email='" & IIf(_enviarEmailApp, 1, 0) & "',nao_controlar_entrega=" & _naoControlarTaxa & ",ifood_authorizationCode='" & EscaparSql(_ifoodAuthorizationCode) & "',ifood_userCode='" & EscaparSql(_ifoodUserCode) & "',ifood_authorizationCodeVerifier='" & EscaparSql(_ifoodAuthorizationCodeVerifier) & "',ifood_refresh_token='" & EscaparSql(_ifood_refresh_token) & "',obs='" & EscaparSql(_obs) & "',nome_loja='" & EscaparSql(JsonConvert.SerializeObject(New With {.id = _ifoodMerchantId, .nome = _nomeLoja})) & "' WHERE id='" & dados.Rows(0)("id") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                End If
            End If


            ' Resetting after either branch means a second GravaConfigApp call without a new
            ' CarregaConfigApp inserts a fresh row rather than updating the same one.
            _cadastroID = 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the mirevel_app rows of this store that are not deleted, optionally narrowed by id
    ''' and by empresa. The instance fields are loaded only when exactly one row matches.
    ''' </summary>
    Public Function CarregaConfigApp(Optional id As Integer = 0, Optional empresa As String = "") As Data.DataTable
        Try
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível obter dados da licença!")
            End If

            Dim dt As New Data.DataTable
            Dim sAnd As String = ""

            ' An empty or null empresa adds no filter, so the result covers every company's
            ' credentials.
            If Not String.IsNullOrEmpty(empresa) Then
                sAnd = " AND empresa='" & EscaparSql(empresa) & "'"
            End If

            ' An id of 0 or less means no id filter. With several rows, the fields are then
            ' cleared rather than loaded.
            If id <= 0 Then
                dt = UtilitariosDll.RealizaConecaoMysqlDataTable("SELECT * FROM mirevel_app WHERE excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & sAnd, TipoConexaoBancoDados.MySQL, "", "evrafen")

            Else
                dt = UtilitariosDll.RealizaConecaoMysqlDataTable("SELECT * FROM mirevel_app WHERE excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND id='" & id & "'" & sAnd, TipoConexaoBancoDados.MySQL, "", "evrafen")
            End If


            ' Exactly one row is required. Zero rows or several rows fall to the Else branch,
            ' which resets every app field and _cadastroID to 0, so a following GravaConfigApp
            ' inserts.
            If dt.Rows.Count = 1 Then
                ' Storing the row id here is what turns the next GravaConfigApp into an update of
                ' this row.
                _cadastroID = dt.Rows(0)("id")
                _empresaAppIntegracao = dt.Rows(0)("empresa").ToString
                _ifoodUsuario = dt.Rows(0)("user_name").ToString
                _ifoodSenha = dt.Rows(0)("password").ToString
                ' merchant_id and obs are assigned without ToString or a DBNull check, so NULL in
                ' either column makes the load throw. The other text columns here fall back to
                ' empty strings.
                _ifoodMerchantId = dt.Rows(0)("merchant_id")
                ' Each flag is true only when the column equals 1. Stored values 1 → True, 0 →
                ' False, and any other number also → False.
                _ifoodImportacaoAutomatica = IIf(dt.Rows(0)("app_importacao_automatica") = 1, True, False)
                _imprimirExpedicaoApp = IIf(dt.Rows(0)("app_imprimir_expedicao") = 1, True, False)
                _imprimirPedidoApp = IIf(dt.Rows(0)("app_imprimir_pedido") = 1, True, False)
                _baixaAutomaticaApp = IIf(dt.Rows(0)("app_baixa_automatica") = 1, True, False)
                _imprimirDanfeApp = IIf(dt.Rows(0)("app_imprimir_danfe") = 1, True, False)
                _imprimirCartaoApp = IIf(dt.Rows(0)("app_imprimir_cartao") = 1, True, False)
                _enviarEmailApp = IIf(dt.Rows(0)("app_enviar_email") = 1, True, False)
                ' The column value is converted implicitly to Boolean, so a nonzero number loads
                ' as True.
                _naoControlarTaxa = dt.Rows(0)("nao_controlar_entrega")
                ' The tokens, the authorization code, user code and verifier are guarded against
                ' DBNull.
                _ifood_refresh_token = IIf(IsDBNull(dt.Rows(0)("ifood_refresh_token")), "", dt.Rows(0)("ifood_refresh_token"))
                _ifoodToken = IIf(IsDBNull(dt.Rows(0)("ifood_token")), "", dt.Rows(0)("ifood_token"))
                _ifoodAuthorizationCode = IIf(IsDBNull(dt.Rows(0)("ifood_authorizationCode")), "", dt.Rows(0)("ifood_authorizationCode"))
                _ifoodUserCode = IIf(IsDBNull(dt.Rows(0)("ifood_userCode")), "", dt.Rows(0)("ifood_userCode"))
                _ifoodAuthorizationCodeVerifier = IIf(IsDBNull(dt.Rows(0)("ifood_authorizationCodeVerifier")), "", dt.Rows(0)("ifood_authorizationCodeVerifier"))
                _obs = dt.Rows(0)("obs")
                ' Starts empty so a NULL, empty or unparsable nome_loja leaves no name from a
                ' previously loaded record.
                _nomeLoja = ""
                If Not IsDBNull(dt.Rows(0)("nome_loja")) Then
                    If Not String.IsNullOrEmpty(dt.Rows(0)("nome_loja")) Then
                        Try
                            ' Parses the JSON written by GravaConfigApp. If the "nome" key is
                            ' missing, the indexer on the assignment below throws, and the catch
                            ' leaves _nomeLoja empty.
                            Dim dados As Dictionary(Of String, Object) = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(dt.Rows(0)("nome_loja"))
                            If dados.ContainsKey("nome") Then
                                _nomeLoja = dados.Item("nome")
                            End If

                            ' Replaces the JSON in the returned table with the plain name, so
                            ' callers binding the table see Loja Centro and not the JSON text.
                            dt.Rows(0)("nome_loja") = dados("nome")
                        Catch ex As Exception
                            _nomeLoja = ""
                        End Try
                    End If
                End If
            Else
                ' Tokens, authorization codes and NaoControlarTaxa are cleared here as well.
                _cadastroID = 0
                _ifoodAuthorizationCode = ""
                _ifoodUserCode = ""
                _ifoodAuthorizationCodeVerifier = ""
                _ifood_refresh_token = ""
                _ifoodToken = ""
                _naoControlarTaxa = False
                _empresaAppIntegracao = ""
                _ifoodUsuario = ""
                _ifoodSenha = ""
                _ifoodMerchantId = ""
                _ifoodImportacaoAutomatica = False
                _imprimirExpedicaoApp = False
                _imprimirPedidoApp = False
                _baixaAutomaticaApp = False
                _imprimirDanfeApp = False
                _imprimirCartaoApp = False
                _enviarEmailApp = False
                _obs = ""
                _nomeLoja = ""
            End If

            ' The table is returned in every branch, including when it has several rows and the
            ' fields were cleared.
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Selects one mirevel row by id; loyalty and valet values are loaded too, though
    ''' GravaConfig does not write them.
    ''' </summary>
    Function CarregaConfiguracao(idLancamento As Double) As Boolean
        Try
            Dim dt As New Data.DataTable


            ' idLancamento is concatenated as text; a whole-number Double such as 12 becomes '12'.
            dt = UtilitariosDll.RealizaConecaoMysqlDataTable("select * from mirevel where id='" & idLancamento & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

            ' With no matching row, the method returns False and leaves every field as it was.
            ' Columns read without ToString must not be NULL, or the implicit conversion throws.
            If dt.Rows.Count > 0 Then
                _controleClube = dt.Rows(0).Item("controle_clube")
                ' Forward slashes from the database become backslashes, the reverse of the
                ' conversion in GravaConfig.
                _clubeServidor = Replace(dt.Rows(0).Item("clube_ip"), "/", "\")
                _clubeEmpresa = dt.Rows(0).Item("clube_empresa")
                _catraca = dt.Rows(0).Item("integracao_catraca")
                _catracaFabricante = dt.Rows(0).Item("integracao_fabricante")
                _catracaServidor = Replace(dt.Rows(0).Item("integracao_servidor"), "/", "\")
                _integracao = dt.Rows(0).Item("integracao")
                _integracaoSeridor = Replace(dt.Rows(0).Item("integra_provedor"), "/", "\")
                _integracaoEmpresa = dt.Rows(0).Item("integracao_empresa")
                _naoNotificarOcorrencias = dt.Rows(0).Item("delivery_nao_notifica_ocorrencia")
                ' Only these iFood text columns and estacionamento_application_id use ToString, so
                ' a NULL there loads as an empty string.
                _ifoodUsuario = dt.Rows(0).Item("ifood_username").ToString
                _ifoodSenha = dt.Rows(0).Item("ifood_password").ToString
                _ifoodMerchantId = dt.Rows(0).Item("ifood_merchant_id").ToString
                _ifoodImportacaoAutomatica = dt.Rows(0).Item("ifood_importacao_automatica")

                ' Loyalty and valet values load from the same row, but they are saved by their own
                ' methods, which match on idloja rather than this id.
                _fidelidadeAtivo = dt.Rows(0).Item("fidelidade_ativo")
                _fidelidadeApp = dt.Rows(0).Item("fidelidade_app")
                _fidelidadeChaveApi = dt.Rows(0).Item("fidelidade_chave_api")
                _fidelidadeUrl = dt.Rows(0).Item("fidelidade_url")
                _fidelidadeBaseCalculo = dt.Rows(0).Item("fidelidade_base_calculo")
                _fidelidadeTipoPontuacao = dt.Rows(0).Item("fidelidade_tipo_pontuacao")
                _fidelidadeGerarCreditoAutomaticamente = dt.Rows(0).Item("fidelidade_gerar_credito_auto")

                _estacionamentoChaveKey = dt.Rows(0).Item("estacionamento_chave_key")
                _estacionamentoApplicationId = dt.Rows(0).Item("estacionamento_application_id").ToString
                _estacionamentoEmpresa = dt.Rows(0).Item("estacionamento_empresa")
                _estacionamentoHabilitado = dt.Rows(0).Item("estacionamento_habilitado")
                _estacionamentoHabilitarComprovante = dt.Rows(0).Item("estacionamento_habilitar_comprovante")
                _estacionamentoSolicitarVeiculo = dt.Rows(0).Item("estacionamento_solicitar_veiculo")

                Return True
            End If
            ' Returns False for no row; database and conversion errors are rethrown as a plain
            ' Exception with the same message.
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes the row by setting excluido=1, which hides it from the two mirevel_app reads
    ''' that filter on excluido=0. There is no store check here, only the id.
    ''' </summary>
    Public Function ExcluirConfigApp(id As Integer) As Boolean
        Try
            ' On a non-positive id or a failed update, the exception goes to ErroGeral.GravaErro.
            ' The function then falls through to its default return value, False, so callers must
            ' check the result.
            If id > 0 Then
                UtilitariosDll.RealizaConecaoMysqlDataTable("UPDATE mirevel_app SET excluido=1 WHERE id='" & id & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                Return True
            Else
                Throw New Exception("Não foi possível excluir registro, ID inválido!")
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Function

    ''' <summary>
    ''' Requests a device user code from the iFood authentication endpoint. The method returns a
    ''' dictionary whose "credenciais" entry holds the typed response. It also stores userCode,
    ''' authorizationCodeVerifier and verificationUrlComplete in the instance, so a later
    ''' GravaConfigApp saves the code and verifier.
    ''' </summary>
    Function ObterCredenciaisMerchantV_1_0() As Dictionary(Of String, Object)
        Dim resultado As New Dictionary(Of String, Object)
        Try

            Dim clientId As String = "IFOOD_CLIENT_ID"
            ' tipo de servidor
            If UtilitariosDll.LeArquivoINI("", "SERVIDOR", "IFOOD_HOMOLOGA", "0") = "1" Then
                clientId = "IFOOD_CLIENT_ID_HOMOLOGACAO" 'Homologação
            End If

            Dim param As New Dictionary(Of String, Object)
            param.Add("clientId", clientId)

            ' The clientId is sent form-urlencoded in a POST. ChamarApi is given an empty
            ' RespostaUserCode as the shape to fill.
            Dim dados As Dictionary(Of String, Object) = UtilitariosDll.ChamarApi("https://merchant-api.ifood.com.br/authentication/v1.0/oauth/userCode", New GwEnum.RetornoIFood.RespostaUserCode(), param, "POST", "application/x-www-form-urlencoded", Nothing)

            ' A null result and a result without "content" are reported as different errors, so
            ' callers can tell no reply apart from an empty reply.
            If IsNothing(dados) Then
                Throw New Exception("A requisição não obteve nenhum retorno!")
            End If

            If Not dados.ContainsKey("content") Then
                Throw New Exception("A requisição retornou uma resposta sem conteúdo!")
            End If

            resultado.Add("credenciais", CType(dados("content"), GwEnum.RetornoIFood.RespostaUserCode))

            ' Members are read by late binding on an Object value, which needs Option Strict Off
            ' in this file. Any WebApiException or other error is rethrown to the caller after no
            ' fields or only some fields have been set.
            _ifoodUserCode = resultado("credenciais").userCode
            _ifoodAuthorizationCodeVerifier = resultado("credenciais").authorizationCodeVerifier
            _ifoodverificationUrlComplete = resultado("credenciais").verificationUrlComplete

            Return resultado
        Catch ex As WebApiException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
