' Holds one customer record as plain properties, plus routines that work on customer data in MySQL
' through the Funcoes helper. The gender and "onde conheceu" lists are per-store lookup tables:
' each save method first finds or inserts a row, then stamps it with company and operator data.
' The delete methods only mark rows with excluido=1. Those save and delete methods read _idLoja,
' _codigoOperador and _nomeOperador, so the caller must set IdLoja, CodigoOperador and
' NomeOperador first. Other routines tidy birthdays and order counters across gw_clientes, import
' a reseller's customers from a web service, update a CPF/CNPJ, and open dialogs whose chosen code
' is copied into CodigoCliente.
Option Compare Text

Imports System.Exception
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports GwEnum
Imports GwUtil
Imports CytaRio

Partial Public Class cls_clientes

    ''' <summary>
    ''' Shared helper behind every query in this class. It runs the SQL, escapes accents, formats
    ''' dates, validates documents, logs errors and calls web services.
    ''' </summary>
    Private utilitarios As New Funcoes
    ''' <summary>
    ''' Created eagerly. GravarSexoCadastrado calls ObterDadosLicenca before reading Cliente(0).
    ''' GravarOndeConheceuCadastrado reads Cliente(0) without that call, so it uses whatever data
    ''' this instance already holds.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    Private log As New cls_gw_log
    Private _idLoja As Int32
    Private _sexo As SexoCliente
    Private _nome As String
    Private _sobrenome As String
    Private _nomeCompleto As String

    Private _endereco As List(Of cls_cliente_endereco)

    Private _codigoCliente As Int32

    Private _limitePendura As Double
    Private _saldo As Double
    Private _cpfCnpj As String
    Private _telefone As List(Of cls_cliente_telefone)
    Private _telefonePesquisa As String
    Private _dddPesquisa As String

    ''' <summary>
    ''' Operator code and name are written into the audit columns: codigo_operador/nome_operador on
    ''' save, and the *_exclusao columns on soft delete.
    ''' </summary>
    Private _codigoOperador As Int32
    Private _nomeOperador As String

    ''' <summary>
    ''' DataTable slot for customer data. The class only stores and returns it through
    ''' DtDadosCliente.
    ''' </summary>
    Private _dtDadosCliente As DataTable

    Private _desabilitado As Boolean

    Private _numeroIdentificacao As String
    Private _biometria As String

    Private _indicadorIE As String
    Private _inscricaoEstadual As String
    Private _inscricaoMunicipal As String
    Private _inscricaoEstadualSt As String

    Private _consumidorFinal As Boolean

    Private _tipoContato As String
    Private _nomeContato As String
    Private _caminhoFoto As String
    Private _tipoCliente As String

    Private _ramalContato As String
    Private _email As String
    Private _redeSocial As String
    Private _codigoContato As Int32
    Private _aniversario As String

    ''' <summary>
    ''' The EnderecoAtivo* fields hold a flattened copy of one address, separate from the _endereco
    ''' list. Nothing here keeps the two in sync.
    ''' </summary>
    Private _enderecoAtivoCep As String
    Private _enderecoAtivoEndereco As String
    Private _enderecoAtivoNumero As String
    Private _enderecoAtivoComplemento As String
    Private _enderecoAtivoReferencia As String
    Private _enderecoAtivoBairro As String
    Private _enderecoAtivoCidade As String
    Private _enderecoAtivoRegiao As String
    Private _enderecoAtivoCodigoMunicipio As String
    Private _enderecoAtivoEstado As String
    Private _enderecoAtivoUf As String
    Private _enderecoAtivoLatitude As String
    Private _enderecoAtivoLongitude As String
    ''' <summary>
    ''' Numeric distance for the active address. _enderecoAtivoDistanciaTexto holds its display
    ''' text, and the two are set independently.
    ''' </summary>
    Private _enderecoAtivoDistancia As Double
    Private _enderecoAtivoDistanciaTexto As String
    Private _enderecoAtivo As Boolean

    Private _codigoTransacaoLog As Int32

    Private _ifoodId As String

    Private _valorTaxaEntrega As Decimal
    Private _dddAtivo As String
    Private _telefoneAtivo As String
    Private _identificacao As String
    Private _identificacaoDependente As String
    ''' <summary>
    ''' Audit dates. Unless assigned they stay at DateTime.MinValue, the default for a DateTime
    ''' field.
    ''' </summary>
    Private _dataCadastro As DateTime
    Private _dataAlteracao As DateTime
    Private _motivoDesativado As String
    Private _codigoEmpresaPendura As Long
    Private _grupoPendura As String
    Private _razaoSocialEmpresaPendura As String
    Private _limiteGrupoPendura As Decimal
    Private _tipoPessoaEnum As TipoPessoaEnum
    Private _emailEmpresa As String
    Private _codigoClienteProvedor As Long

    Private _revenda As Boolean
    Private _codigoLicenca As Long
    Private _diaVencimento As String
    Private _codigoVendedor As Integer
    Private _nomeVendedor As String
    Private _qtdPedidos As Integer
    ''' <summary>
    ''' Order statistics mirrored from the gw_clientes columns that AjusteDataAniversario
    ''' recomputes: qtd_pedidos, numero_pedido, datahora_ultimo_pedido and data_ultimo_pedido.
    ''' </summary>
    Private _ultimo_numero_pedido As Long
    Private _datahora_ultimo_pedido As DateTime
    Private _data_ultimo_pedido As DateTime
    Private _regimeEmpresa As Enuns.RegimeTributario

    Public Property RegimeEmpresa() As Enuns.RegimeTributario
        Get
            Return _regimeEmpresa
        End Get
        Set(ByVal value As Enuns.RegimeTributario)
            _regimeEmpresa = value
        End Set
    End Property

    Public Property Data_ultimo_pedido() As Date
        Get
            Return _data_ultimo_pedido
        End Get
        Set(ByVal value As Date)
            _data_ultimo_pedido = value
        End Set
    End Property

    Public Property Datahora_ultimo_pedido() As Date
        Get
            Return _datahora_ultimo_pedido
        End Get
        Set(ByVal value As Date)
            _datahora_ultimo_pedido = value
        End Set
    End Property

    Public Property Ultimo_numero_pedido() As Long
        Get
            Return _ultimo_numero_pedido
        End Get
        Set(ByVal value As Long)
            _ultimo_numero_pedido = value
        End Set
    End Property

    Public Property QtdPedidos() As Integer
        Get
            Return _qtdPedidos
        End Get
        Set(ByVal value As Integer)
            _qtdPedidos = value
        End Set
    End Property

    Public Property NomeVendedor() As String
        Get
            Return _nomeVendedor
        End Get
        Set(ByVal value As String)
            _nomeVendedor = value
        End Set
    End Property


    Public Property CodigoVendedor() As Integer
        Get
            Return _codigoVendedor
        End Get
        Set(ByVal value As Integer)
            _codigoVendedor = value
        End Set
    End Property

    Public Property DiaVencimento() As String
        Get
            Return _diaVencimento
        End Get
        Set(ByVal value As String)
            _diaVencimento = value
        End Set
    End Property

    Public Property CodigoLicenca() As Long
        Get
            Return _codigoLicenca
        End Get
        Set(ByVal value As Long)
            _codigoLicenca = value
        End Set
    End Property

    Public Property Revenda() As Boolean
        Get
            Return _revenda
        End Get
        Set(ByVal value As Boolean)
            _revenda = value
        End Set
    End Property

    Public Property CodigoClienteProvedor() As Long
        Get
            Return _codigoClienteProvedor
        End Get
        Set(ByVal value As Long)
            _codigoClienteProvedor = value
        End Set
    End Property

    Public Property EmailEmpresa() As String
        Get
            Return _emailEmpresa
        End Get
        Set(ByVal value As String)
            _emailEmpresa = value
        End Set
    End Property

    Public Property TipoPessoaEnum() As TipoPessoaEnum
        Get
            Return _tipoPessoaEnum
        End Get
        Set(ByVal value As TipoPessoaEnum)
            _tipoPessoaEnum = value
        End Set
    End Property

    Public Property LimiteGrupoPendura() As Decimal
        Get
            Return _limiteGrupoPendura
        End Get
        Set(ByVal value As Decimal)
            _limiteGrupoPendura = value
        End Set
    End Property

    Public Property RazaoSocialEmpresaPendura() As String
        Get
            Return _razaoSocialEmpresaPendura
        End Get
        Set(ByVal value As String)
            _razaoSocialEmpresaPendura = value
        End Set
    End Property

    Public Property GrupoPendura() As String
        Get
            Return _grupoPendura
        End Get
        Set(ByVal value As String)
            _grupoPendura = value
        End Set
    End Property

    Public Property CodigoEmpresaPendura() As Long
        Get
            Return _codigoEmpresaPendura
        End Get
        Set(ByVal value As Long)
            _codigoEmpresaPendura = value
        End Set
    End Property

    Public Property MotivoDesativado() As String
        Get
            Return _motivoDesativado
        End Get
        Set(ByVal value As String)
            _motivoDesativado = value
        End Set
    End Property

    Public Property DataAlteracao() As DateTime
        Get
            Return _dataAlteracao
        End Get
        Set(ByVal Value As DateTime)
            _dataAlteracao = Value
        End Set
    End Property

    Public Property DataCadastro() As DateTime
        Get
            Return _dataCadastro
        End Get
        Set(ByVal Value As DateTime)
            _dataCadastro = Value
        End Set
    End Property

    Public Property IdentificacaoDependente() As String
        Get
            Return _identificacaoDependente
        End Get
        Set(ByVal Value As String)
            _identificacaoDependente = Value
        End Set
    End Property

    Public Property Identificacao() As String
        Get
            Return _identificacao
        End Get
        Set(ByVal Value As String)
            _identificacao = Value
        End Set
    End Property

    Public Property TelefoneAtivo() As String
        Get
            Return _telefoneAtivo
        End Get
        Set(ByVal Value As String)
            _telefoneAtivo = Value
        End Set
    End Property

    Public Property DddAtivo() As String
        Get
            Return _dddAtivo
        End Get
        Set(ByVal Value As String)
            _dddAtivo = Value
        End Set
    End Property

    Public Property ValorTaxaEntrega() As Decimal
        Get
            Return _valorTaxaEntrega
        End Get
        Set(ByVal Value As Decimal)
            _valorTaxaEntrega = Value
        End Set
    End Property

    Public Property IfoodId() As String
        Get
            Return _ifoodId
        End Get
        Set(ByVal petIfoodId As String)
            _ifoodId = petIfoodId
        End Set
    End Property

    Public Property CodigoTransacaoLog() As Integer
        Get
            Return _codigoTransacaoLog
        End Get
        Set(ByVal Value As Integer)
            _codigoTransacaoLog = Value
        End Set
    End Property

    Public Property EnderecoAtivo() As Boolean
        Get
            Return _enderecoAtivo
        End Get
        Set(ByVal Value As Boolean)
            _enderecoAtivo = Value
        End Set
    End Property

    Public Property EnderecoAtivoDistanciaTexto() As String
        Get
            Return _enderecoAtivoDistanciaTexto
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoDistanciaTexto = Value
        End Set
    End Property

    Public Property EnderecoAtivoDistancia() As Double
        Get
            Return _enderecoAtivoDistancia
        End Get
        Set(ByVal Value As Double)
            _enderecoAtivoDistancia = Value
        End Set
    End Property

    Public Property EnderecoAtivoLongitude() As String
        Get
            Return _enderecoAtivoLongitude
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoLongitude = Value
        End Set
    End Property

    Public Property EnderecoAtivoLatitude() As String
        Get
            Return _enderecoAtivoLatitude
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoLatitude = Value
        End Set
    End Property

    Public Property EnderecoAtivoUf() As String
        Get
            Return _enderecoAtivoUf
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoUf = Value
        End Set
    End Property

    Public Property EnderecoAtivoEstado() As String
        Get
            Return _enderecoAtivoEstado
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoEstado = Value
        End Set
    End Property

    Public Property EnderecoAtivoCodigoMunicipio() As String
        Get
            Return _enderecoAtivoCodigoMunicipio
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoCodigoMunicipio = Value
        End Set
    End Property

    Public Property EnderecoAtivoRegiao() As String
        Get
            Return _enderecoAtivoRegiao
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoRegiao = Value
        End Set
    End Property

    Public Property EnderecoAtivoCidade() As String
        Get
            Return _enderecoAtivoCidade
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoCidade = Value
        End Set
    End Property

    Public Property EnderecoAtivoBairro() As String
        Get
            Return _enderecoAtivoBairro
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoBairro = Value
        End Set
    End Property

    Public Property EnderecoAtivoReferencia() As String
        Get
            Return _enderecoAtivoReferencia
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoReferencia = Value
        End Set
    End Property

    Public Property EnderecoAtivoComplemento() As String
        Get
            Return _enderecoAtivoComplemento
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoComplemento = Value
        End Set
    End Property

    Public Property EnderecoAtivoNumero() As String
        Get
            Return _enderecoAtivoNumero
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoNumero = Value
        End Set
    End Property

    Public Property EnderecoAtivoEndereco() As String
        Get
            Return _enderecoAtivoEndereco
        End Get
        Set(ByVal Value As String)
            _enderecoAtivoEndereco = Value
        End Set
    End Property

    Public Property EnderecoAtivoCep As String
        Get
            Return _enderecoAtivoCep
        End Get
        Set(ByVal petEnderecoAtivoCep As String)
            _enderecoAtivoCep = petEnderecoAtivoCep
        End Set
    End Property

    ''' <summary>
    ''' Birthday kept as text, not as a Date. An empty value stands for "no birthday".
    ''' </summary>
    Public Property Aniversario() As String
        Get
            ' In VB, Nothing = "" is True, so an unset field also takes this branch. Callers
            ' therefore get "" rather than Nothing.
            If _aniversario = "" Then
                Return ""
            Else
                Return _aniversario
            End If
        End Get
        Set(ByVal Value As String)
            ' Catches DateTime.MinValue written as text in a US-style format. Because of Option
            ' Compare Text, "01/01/0001 12:00:00 am" also matches. Any other format of that date,
            ' such as "01/01/0001 00:00:00", is stored as given.
            If Value = "01/01/0001 12:00:00 AM" Then
                ' Stores the default date as "no birthday". AjusteDataAniversario later does the
                ' same for similar values already in the database.
                _aniversario = ""
            Else
                _aniversario = Value
            End If
        End Set
    End Property

    Public Property CodigoContato As Integer
        Get
            Return _codigoContato
        End Get
        Set(ByVal petCodigoContato As Integer)
            _codigoContato = petCodigoContato
        End Set
    End Property

    Public Property RedeSocial() As String
        Get
            Return _redeSocial
        End Get
        Set(ByVal Value As String)
            _redeSocial = Value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return _email
        End Get
        Set(ByVal petEmail As String)
            _email = petEmail
        End Set
    End Property

    Public Property RamalContato() As String
        Get
            Return _ramalContato
        End Get
        Set(ByVal petRamalContato As String)
            _ramalContato = petRamalContato
        End Set
    End Property

    Public Property TipoCliente() As String
        Get
            Return _tipoCliente
        End Get
        Set(ByVal Value As String)
            _tipoCliente = Value
        End Set
    End Property

    Public Property CaminhoFoto() As String
        Get
            Return _caminhoFoto
        End Get
        Set(ByVal Value As String)
            _caminhoFoto = Value
        End Set
    End Property

    Public Property NomeContato() As String
        Get
            Return _nomeContato
        End Get
        Set(ByVal Value As String)
            _nomeContato = Value
        End Set
    End Property

    Public Property TipoContato() As String
        Get
            Return _tipoContato
        End Get
        Set(ByVal Value As String)
            _tipoContato = Value
        End Set
    End Property

    Public Property ConsumidorFinal() As Boolean
        Get
            Return _consumidorFinal
        End Get
        Set(ByVal Value As Boolean)
            _consumidorFinal = Value
        End Set
    End Property

    Public Property InscricaoEstadualSt() As String
        Get
            Return _inscricaoEstadualSt
        End Get
        Set(ByVal Value As String)
            _inscricaoEstadualSt = Value
        End Set
    End Property

    Public Property InscricaoMunicipal() As String
        Get
            Return _inscricaoMunicipal
        End Get
        Set(ByVal Value As String)
            _inscricaoMunicipal = Value
        End Set
    End Property

    Public Property InscricaoEstadual() As String
        Get
            Return _inscricaoEstadual
        End Get
        Set(ByVal Value As String)
            _inscricaoEstadual = Value
        End Set
    End Property

    Public Property IndicadorIE() As String
        Get
            Return _indicadorIE
        End Get
        Set(ByVal Value As String)
            _indicadorIE = Value
        End Set
    End Property

    Public Property Biometria() As String
        Get
            Return _biometria
        End Get
        Set(ByVal value As String)
            _biometria = value
        End Set
    End Property

    Public Property NumeroIdentificacao() As String
        Get
            Return _numeroIdentificacao
        End Get
        Set(ByVal Value As String)
            _numeroIdentificacao = Value
        End Set
    End Property

    Public Property Desabilitado() As Boolean
        Get
            Return _desabilitado
        End Get
        Set(ByVal Value As Boolean)
            _desabilitado = Value
        End Set
    End Property

    Public Property DtDadosCliente() As DataTable
        Get
            Return _dtDadosCliente
        End Get
        Set(ByVal Value As DataTable)
            _dtDadosCliente = Value
        End Set
    End Property

    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(ByVal Value As String)
            _nomeOperador = Value
        End Set
    End Property

    Public Property CodigoOperador() As Int32
        Get
            Return _codigoOperador
        End Get
        Set(ByVal Value As Int32)
            _codigoOperador = Value
        End Set
    End Property

    Public Property DddPesquisa() As String
        Get
            Return _dddPesquisa
        End Get
        Set(ByVal Value As String)
            _dddPesquisa = Value
        End Set
    End Property

    Public Property TelefonePesquisa() As String
        Get
            Return _telefonePesquisa
        End Get
        Set(ByVal Value As String)
            _telefonePesquisa = Value
        End Set
    End Property

    ''' <summary>
    ''' Phone entries for the customer. The list is Nothing until a caller assigns one; no code in
    ''' this class creates it.
    ''' </summary>
    Public Property Telefone() As List(Of cls_cliente_telefone)
        Get
            Return _telefone
        End Get
        Set(ByVal Value As List(Of cls_cliente_telefone))
            _telefone = Value
        End Set
    End Property

    Public Property CpfCnpj() As String
        Get
            Return _cpfCnpj
        End Get
        Set(ByVal Value As String)
            _cpfCnpj = Value
        End Set
    End Property

    Public Property Saldo() As Double
        Get
            Return _saldo
        End Get
        Set(ByVal Value As Double)
            _saldo = Value
        End Set
    End Property

    Public Property LimitePendura() As Double
        Get
            Return _limitePendura
        End Get
        Set(ByVal Value As Double)
            _limitePendura = Value
        End Set
    End Property

    Public Property CodigoCliente() As Int32
        Get
            Return _codigoCliente
        End Get
        Set(ByVal Value As Int32)
            _codigoCliente = Value
        End Set
    End Property

    ''' <summary>
    ''' Address list. Like Telefone, it starts as Nothing and is only replaced wholesale through
    ''' this setter.
    ''' </summary>
    Public Property Endereco() As List(Of cls_cliente_endereco)
        Get
            Return _endereco
        End Get
        Set(ByVal Value As List(Of cls_cliente_endereco))
            _endereco = Value
        End Set
    End Property

    Public Property NomeCompleto() As String
        Get
            Return _nomeCompleto
        End Get
        Set(ByVal Value As String)
            _nomeCompleto = Value
        End Set
    End Property

    Public Property Sobrenome() As String
        Get
            Return _sobrenome
        End Get
        Set(ByVal Value As String)
            _sobrenome = Value
        End Set
    End Property

    Public Property Nome() As String
        Get
            Return _nome
        End Get
        Set(ByVal Value As String)
            _nome = Value
        End Set
    End Property

    Public Property Sexo() As SexoCliente
        Get
            Return _sexo
        End Get
        Set(ByVal Value As SexoCliente)
            _sexo = Value
        End Set
    End Property

    Public Property IdLoja() As Int32
        Get
            Return _idLoja
        End Get
        Set(ByVal Value As Int32)
            _idLoja = Value
        End Set
    End Property

    Private _clienteFidelidade As Boolean
    ''' <summary>
    ''' The setter has no parameter list, so it uses VB's implicit Value parameter.
    ''' </summary>
    Public Property ClienteFidelidade As Boolean
        Get
            Return _clienteFidelidade
        End Get
        Set
            _clienteFidelidade = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as "" instead of Nothing, unlike the other string fields, so reading it before any
    ''' assignment gives an empty string.
    ''' </summary>
    Private _ondeConheceu As String = ""
    Public Property OndeConheceu As String
        Get
            Return _ondeConheceu
        End Get
        Set(ByVal value As String)
            _ondeConheceu = value
        End Set
    End Property

    ''' <summary>
    ''' Also starts as "". It is separate from Sexo, which is the SexoCliente enum.
    ''' </summary>
    Private _sexoCadastrados As String = ""
    Public Property SexoCadastrados As String
        Get
            Return _sexoCadastrados
        End Get
        Set(ByVal value As String)
            _sexoCadastrados = value
        End Set
    End Property

    ''' <summary>
    ''' Prepares text for use inside a single-quoted MySQL literal by doubling backslashes and
    ''' single quotes. For example, O'Neil\A becomes O''Neil\\A. Nothing is returned unchanged;
    ''' concatenating it into the SQL yields an empty string.
    ''' </summary>
    Private Function EscaparTextoSql(ByVal texto As String) As String
        If texto Is Nothing Then Return texto
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Finds or creates the gender entry for this store, then stamps it. A positive id skips the
    ''' lookup and goes straight to updating that row. With id 0, the newest non-deleted row with
    ''' the same transformed text is used. If there is none, a row is inserted and the method calls
    ''' itself once to find and stamp it.
    ''' </summary>
    Public Sub GravarSexoCadastrado(ByVal sexo As String, Optional ByVal id As Int32 = 0)
        Try
            ' Recreates the licence object if it was cleared. ObterDadosLicenca then loads the
            ' data whose Cliente(0) fills fantasia and razao in the final update.
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            licenca.ObterDadosLicenca()

            If Me._idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If id <= 0 Then
                ' The text is transformed by RemoveAcentuacao and escaped, and the insert below
                ' uses the same steps. This lets a value saved once match on the next call. With
                ' duplicates, "order by id desc limit 0,1" picks the newest row.
                Dim dtSexos As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadastro_sexo WHERE idloja='" & Me._idLoja & "' AND sexo='" & EscaparTextoSql(utilitarios.RemoveAcentuacao(sexo, False, True, 0L, False, False, False, False, False)) & "' AND excluido=0 order by id desc limit 0,1", TipoConexaoBancoDados.Padrao, "", "evrafen")
                ' The Object value is converted to Int32 implicitly. Later steps rely on a found
                ' row yielding a positive id.
                If dtSexos.Rows.Count > 0 Then id = dtSexos.Rows(0).Item("id")
            End If
            If id <= 0 Then
                ' Accents and quotes are removed from the stored value, as in the lookup above.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_cadastro_sexo (idloja, sexo, excluido) values ('" & Me._idLoja & "', '" & EscaparTextoSql(utilitarios.RemoveAcentuacao(sexo, False, True, 0L, False, False, False, False, False)) & "', 0) ", TipoConexaoBancoDados.Padrao, "", "evrafen")
                ' The insert writes only idloja, sexo and excluido. The recursive call finds
                ' the new row through the lookup above and then fills in the company and
                ' operator columns.
                GravarSexoCadastrado(sexo, 0)
            Else
                ' Overwrites the company name, legal name, operator and timestamp on every save,
                ' including saves of existing entries. The last store operator to save an entry is
                ' therefore the one recorded.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_cadastro_sexo set fantasia='" & EscaparTextoSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "', razao='" & _
                                                         EscaparTextoSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "', codigo_operador='" & _
                                                         Me._codigoOperador & "', nome_operador='" & _
                                                         EscaparTextoSql(Me._nomeOperador) & "', datahora='" & _
                                                         utilitarios.ObterDataHoraPadraoMysql() & "' where id='" & id & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")
            End If
        Catch ex As Exception
            ' The original exception type and stack trace are replaced. Callers see a plain
            ' Exception carrying only the message text.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in gw_cadastro_sexo, and the lookup in GravarSexoCadastrado stops
    ''' matching it. An id of zero or less does nothing and raises no error. _idLoja must still be
    ''' positive even though the update filters only by id.
    ''' </summary>
    Public Sub ExcluirSexoCadastrado(ByVal id As Int32)
        Try
            If Me._idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If id > 0 Then
                ' Records who deleted the row and when, in the *_exclusao columns. These columns
                ' are separate from the save-time audit columns, so both histories remain.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_cadastro_sexo set excluido=1, codigo_operador_exclusao='" & _
                                                         Me._codigoOperador & "', nome_operador_exclusao='" & _
                                                         EscaparTextoSql(Me._nomeOperador) & "', datahora_exclusao='" & _
                                                         utilitarios.ObterDataHoraPadraoMysql() & "' where id='" & id & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")
            End If
        Catch ex As Exception
            ' Rethrows as a plain Exception with only the message, matching the save method.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same find-or-insert-then-stamp flow as GravarSexoCadastrado, against
    ''' gw_cadastro_onde_conheceu. A positive id goes straight to the update. With id 0, the newest
    ''' non-deleted row with the same transformed text is reused, or a new one is inserted and the
    ''' method calls itself to stamp it.
    ''' </summary>
    Public Sub GravarOndeConheceuCadastrado(ByVal ondeConheceu As String, Optional ByVal id As Int32 = 0)
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            If id <= 0 Then
                ' The lookup and the insert build the value the same way, with RemoveAcentuacao
                ' and then EscaparTextoSql. If one is changed, the other must match, or each call
                ' will insert another row.
                Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadastro_onde_conheceu WHERE idloja='" & Me._idLoja & "' AND onde_conheceu='" & EscaparTextoSql(utilitarios.RemoveAcentuacao(ondeConheceu, False, True, 0L, False, False, False, False, False)) & "' AND excluido=0 order by id desc limit 0,1", TipoConexaoBancoDados.Padrao, "", "evrafen")
                ' A found id makes the next check false, so the existing entry is updated instead
                ' of duplicated.
                If dt.Rows.Count > 0 Then id = dt.Rows(0).Item("id")
            End If

            If id <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_cadastro_onde_conheceu (idloja, onde_conheceu, excluido) values ('" & Me._idLoja & "', '" & EscaparTextoSql(utilitarios.RemoveAcentuacao(ondeConheceu, False, True, 0L, False, False, False, False, False)) & "', 0) ", TipoConexaoBancoDados.Padrao, "", "evrafen")
                ' The insert writes only idloja, onde_conheceu and excluido. The recursive
                ' call finds the new row through the lookup above and fills in the company and
                ' operator columns.
                GravarOndeConheceuCadastrado(ondeConheceu, 0)
            Else
                ' Reads licenca.Cliente(0) without calling ObterDadosLicenca first, unlike the
                ' gender version. The licence object must already hold client data when this runs.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_cadastro_onde_conheceu set fantasia='" & EscaparTextoSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "', razao='" & _
                                                         EscaparTextoSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "', codigo_operador='" & _
                                                         Me._codigoOperador & "', nome_operador='" & _
                                                         EscaparTextoSql(Me._nomeOperador) & "', datahora='" & _
                                                         utilitarios.ObterDataHoraPadraoMysql() & "' where id='" & id & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")
            End If
        Catch ex As Exception
            ' Only the message survives, so callers cannot tell database errors from validation
            ' errors by exception type.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete for "onde conheceu" entries. It follows the same rules as ExcluirSexoCadastrado:
    ''' a non-positive id is silently ignored, and the store id is only checked for being positive.
    ''' </summary>
    Public Sub ExcluirOndeConheceuCadastrado(ByVal id As Int32)
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            If id > 0 Then
                ' Fills the exclusion audit columns together with excluido=1. Once flagged, the
                ' row is no longer found by GravarOndeConheceuCadastrado.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_cadastro_onde_conheceu set excluido=1, codigo_operador_exclusao='" & _
                                                         Me._codigoOperador & "', nome_operador_exclusao='" & _
                                                         EscaparTextoSql(Me._nomeOperador) & "', datahora_exclusao='" & _
                                                         utilitarios.ObterDataHoraPadraoMysql() & "' where id='" & id & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Batch maintenance over every store's non-deleted customers that have a non-empty birthday.
    ''' For each one, it normalises the stored birthday and recomputes the order statistics.
    ''' Customers whose birthday column is empty are skipped entirely, so their order statistics are
    ''' not recomputed here.
    ''' </summary>
    Public Sub AjusteDataAniversario()
        Try
            ' The query has no idloja filter, so one call processes the whole table.
            Dim dtCliente As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id,data_aniversario,idloja from gw_clientes where excluido=0 and data_aniversario<>''", TipoConexaoBancoDados.Padrao, "", "evrafen")
            Dim dt As DataTable
            ' Long is used as the loop variable. DataRowCollection indexing still takes an Int32,
            ' so each index is converted on use.
            For i As Long = 0 To dtCliente.Rows.Count - 1

                ' A per-customer Try means a bad row is logged and the loop goes on to the next
                ' customer instead of aborting the batch.
                Try

                    ' Only values that IsDate accepts are rewritten. Other text is left as it is,
                    ' but the order statistics below still run for that customer.
                    If IsDate(dtCliente.Rows(i).Item("data_aniversario")) Then
                        ' Three text forms of an empty date are cleared. "00:00:00" passes IsDate
                        ' as a time of day. The comparisons go through Object, and Or evaluates
                        ' all three even after a match.
                        If dtCliente.Rows(i).Item("data_aniversario") = "0001-01-01" Or dtCliente.Rows(i).Item("data_aniversario") = "00:00:00" Or dtCliente.Rows(i).Item("data_aniversario") = "01/01/0001" Then
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set data_aniversario='' where id='" & dtCliente.Rows(i).Item("id") & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")
                        Else
                            ' For example, a stored "15/03/1990" would pass IsDate under a
                            ' day-first culture and be rewritten by FormataDataMysql. What IsDate
                            ' accepts depends on the current culture.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set data_aniversario='" & utilitarios.FormataDataMysql(dtCliente.Rows(i).Item("data_aniversario")) & "' where id='" & dtCliente.Rows(i).Item("id") & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")
                        End If
                    End If

                    'Busca os pedidos realizados pelo cliente
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido,datahora_pedido from gw_vendas_acumulado where excluido=0 and codigo_cliente='" & dtCliente.Rows(i).Item("id") & "' group by numero_pedido order by datahora_pedido desc", TipoConexaoBancoDados.Padrao, "", "evrafen")
                    ' Grouping by numero_pedido gives one row per order, and sorting by
                    ' datahora_pedido descending puts the latest first. For example, three item
                    ' rows for order 10 plus one for order 11 give two rows, so qtd_pedidos=2.
                    ' Customers without orders keep their old values.
                    If dt.Rows.Count > 0 Then
                        ' Row 0 supplies the last order number, its full timestamp and its date
                        ' part. Both date columns come from the same datahora_pedido value.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set " & _
                                        "qtd_pedidos='" & dt.Rows.Count & "'," & _
                                        "numero_pedido='" & dt.Rows(0).Item("numero_pedido") & "'," & _
                                        "datahora_ultimo_pedido='" & utilitarios.FormataDataHoraMysql(dt.Rows(0).Item("datahora_pedido")) & "'," & _
                                        "data_ultimo_pedido='" & utilitarios.FormataDataMysql(dt.Rows(0).Item("datahora_pedido")) & "'" & _
                                        " where id='" & dtCliente.Rows(i).Item("id") & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")
                    End If

                Catch ex As Exception
                    ' Logged under ModuloSistema.GERAL. The False flag is passed on to
                    ' GravaErroGeral unchanged.
                    utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, False)
                End Try

            Next


        Catch ex As Exception
            ' Reached only when the first query or loop setup fails. Per-customer errors were
            ' already handled inside the loop.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Downloads a reseller's customers from the provider API and saves each one under that
    ''' reseller's store id. It uses the matching local gw_clientes id when one exists, so that
    ''' GravaClienteModel receives either an existing id or 0.
    ''' </summary>
    Public Sub ModulacaoRevenda(ByVal idLojaRevenda As Integer)
        Try
            ' Fails before any network call when the reseller id is zero or negative.
            If idLojaRevenda <= 0 Then Throw New Exception("id da loja inválida!")

            ' A GET with no body. The id travels in the URL path built below.
            Dim request As New RestSharp.RestRequest
            request.Method = RestSharp.Method.GET
            ' The final URL is Urls.UrlProvedorBase followed by
            ' /api/sistema/GetClientesRevenda/{id}. For example, id 42 ends the URL with
            ' /GetClientesRevenda/42. The 0 and False arguments are passed to WebService
            ' unchanged.
            Dim respostaJson As RestSharp.RestResponse = utilitarios.WebService(Urls.UrlProvedorBase & String.Format("/api/sistema/GetClientesRevenda/{0}", idLojaRevenda), request, 0, False)
            ' Only HTTP 200 is processed. Any other status throws, with the response body as the
            ' message.
            If respostaJson.StatusCode = Net.HttpStatusCode.OK Then
                Dim resposta As RespostaRevendaModel = Newtonsoft.Json.JsonConvert.DeserializeObject(Of RespostaRevendaModel)(respostaJson.Content)
                ' If the body deserialises to Nothing, nothing is saved and no error is raised.
                If Not IsNothing(resposta) Then
                    'Verifica se o cliente existe no gw_clientes
                    For Each clienteModeulcao As GwOffice.Models.gw_clientes In resposta.clientes
                        ' ObterClientesModel takes only the search option, so the code to look up
                        ' is passed through CodigoCliente. After the loop, CodigoCliente holds the
                        ' last imported customer's code. CInt throws if the value does not fit an
                        ' Int32.
                        Me.CodigoCliente = CInt(clienteModeulcao.codigo_cliente)
                        ' Both a Nothing result and an empty list mean "not found locally" and
                        ' lead to id 0.
                        Dim clienteExistente As List(Of GwOffice.Models.gw_clientes) = ObterClientesModel(OpcaoPesquisaCliente.CODIGO_CLIENTE_GW)
                        If Not IsNothing(clienteExistente) Then
                            If clienteExistente.Count > 0 Then
                                ' When the customer already exists, the local id replaces the
                                ' remote one, which ties the incoming data to the existing row.
                                clienteModeulcao.id = clienteExistente(0).id
                            Else
                                clienteModeulcao.id = 0
                            End If
                        Else
                            clienteModeulcao.id = 0
                        End If
                        ' Every imported customer is assigned to the reseller store passed in,
                        ' whatever idloja came in the response.
                        clienteModeulcao.idloja = idLojaRevenda

                        ' Each customer is saved as it is reached. A failure part-way through
                        ' leaves earlier customers saved and later ones not.
                        GravaClienteModel(clienteModeulcao)

                    Next
                End If
            Else
                ' The response body becomes the exception message, so provider error text reaches
                ' the caller as is.
                Throw New Exception(respostaJson.Content)
            End If


        Catch ex As Exception
            ' A bare Throw keeps the original exception and stack trace, unlike the message-only
            ' rethrows elsewhere in this class.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a customer's CPF/CNPJ only when all inputs are usable. Any failed check makes it
    ''' return without an error, so callers cannot tell a skipped update from a successful one.
    ''' </summary>
    Public Sub GravaCpfCnpj(ByVal idlojaAlteracao As Long, ByVal codigoClienteAlteracao As Long, ByVal cpfCnpjAlteracao As String)

        Try

            ' Zero or negative ids and empty text end the call before validation. For example,
            ' codigoClienteAlteracao=0 returns at once.
            If idlojaAlteracao <= 0 Then Exit Sub
            If codigoClienteAlteracao <= 0 Then Exit Sub
            If String.IsNullOrEmpty(cpfCnpjAlteracao) Then Exit Sub
            ' A value that fails ValidacaoCPFCNPJ is dropped silently, not reported.
            If utilitarios.ValidacaoCPFCNPJ(cpfCnpjAlteracao) = False Then
                Exit Sub
            End If

            ' The value is stored in the cpf column exactly as received, with only quotes and
            ' backslashes escaped. Deleted customers and other stores' rows are excluded by the
            ' where clause.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set cpf='" & EscaparTextoSql(cpfCnpjAlteracao) & "' where excluido=0 and idloja='" & idlojaAlteracao & "' and id='" & codigoClienteAlteracao & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Shows the shared listing form over the given rows and copies the selected code into
    ''' _codigoCliente when the dialog closes. The form instance lives in mdl_formularios and is
    ''' reused between calls.
    ''' </summary>
    Public Sub AbreFormularioListagemClientes(ByVal dtDados As DataTable)
        Try

            If IsNothing(mdl_formularios.form_clientes_listagem) Then mdl_formularios.form_clientes_listagem = New frm_clientes_listagem
            ' Clears the previous selection on the reused form, so closing the dialog without
            ' choosing leaves _codigoCliente at 0.
            mdl_formularios.form_clientes_listagem.codigoCliente = 0
            mdl_formularios.form_clientes_listagem.grdControlCliente.DataSource = dtDados
            ' ShowDialog blocks until the user closes the form. Only then is the selection read.
            mdl_formularios.form_clientes_listagem.ShowDialog()
            Me._codigoCliente = mdl_formularios.form_clientes_listagem.codigoCliente


        Catch ex As System.Exception
            ' Any failure comes back as a new Exception with only the original message.
            Throw New System.Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared search form and stores the code it reports as the selected customer.
    ''' </summary>
    Public Sub AbreFormularioProcuraCliente(ByVal formularioTouchScreen As Boolean)
        Try
            ' Cleared first, so an exception while the form is being built or shown leaves no
            ' stale code.
            _codigoCliente = 0

            If IsNothing(mdl_formularios.form_clientes_pesquisa) Then mdl_formularios.form_clientes_pesquisa = New frm_clientes_pesquisa
            ' The touch-screen flag is set on every call because the form instance may be reused
            ' across callers with different screen types.
            mdl_formularios.form_clientes_pesquisa.formularioTouch = formularioTouchScreen
            mdl_formularios.form_clientes_pesquisa.ShowDialog()
            ' Reads codigoSelecionado as the reused form holds it after closing. Unlike the
            ' listing form, this method does not reset it before ShowDialog.
            _codigoCliente = mdl_formularios.form_clientes_pesquisa.codigoSelecionado

        Catch ex As System.Exception
            ' Same message-only rethrow as the other dialog helper.
            Throw New System.Exception(ex.Message)
        End Try
    End Sub

End Class
