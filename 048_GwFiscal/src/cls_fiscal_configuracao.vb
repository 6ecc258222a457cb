''' <summary>
''' Loads a register's printer and SAT settings from the database and exposes them as properties.
''' ObterConfiguracaoSistema must run first. It reads the licence, queries gw_config_cx for the
''' licence's store and register, and maps the text columns for model, parity, stop bits and flow
''' control to enum values through the ObtemXPeloNome functions. It stores everything in the private
''' fields the properties return. Until it runs, the properties hold their type defaults.
''' </summary>
Public Class cls_fiscal_configuracao

    ''' <summary>
    ''' utilitarios runs the configuration query, and licenca supplies the store, register and CNPJ
    ''' that ObterConfiguracaoSistema reads from its first client.
    ''' </summary>
    Private utilitarios As New CytaRio.Funcoes
    Private licenca As New GwLicenca.Gw.Licenca

#Region "Atributos"
    Private _satCnpjClienteHomologacao As String
    Private _satImHomologacao As String
    Private _satIeHomologacao As String
    Private _cnpjSoftwareCliente As String
    Private _satAssinaturaHomologacao As String
    Private _satCnpjHomologacao As String
    Private _satHomologacao As Boolean
    Private _satCodigoVinculacao As String
    Private _satCodigoAtivacao As String
    Private _paridade As ParidadeImpressora
    ''' <summary>
    ''' Both Double fields are filled directly from the numeric ecf_bit_por_dados and
    ''' ecf_bit_por_segundo columns.
    ''' </summary>
    Private _bitDados As Double
    Private _velocidade As Double
    Private _bitParada As BitParadaImpressora
    Private _controlFluxo As ControleFluxoImpressora
    Private _porta As String
    Private _modelo As ModeloImpressora
#End Region

#Region "Métodos de Acesso"

    Public Property SatCnpjClienteHomologacao() As String
        Get
            Return _satCnpjClienteHomologacao
        End Get
        Set(value As String)
            _satCnpjClienteHomologacao = value
        End Set
    End Property

    Public Property SatImHomologacao() As String
        Get
            Return _satImHomologacao
        End Get
        Set(value As String)
            _satImHomologacao = value
        End Set
    End Property

    Public Property SatIeHomologacao() As String
        Get
            Return _satIeHomologacao
        End Get
        Set(value As String)
            _satIeHomologacao = value
        End Set
    End Property

    ''' <summary>
    ''' Set by ObterConfiguracaoSistema to fourteen zeros followed by the licence CNPJ, e.g. a
    ''' 14-digit CNPJ gives a 28-character value.
    ''' </summary>
    Public Property CnpjSoftwareCliente() As String
        Get
            Return _cnpjSoftwareCliente
        End Get
        Set(value As String)
            _cnpjSoftwareCliente = value
        End Set
    End Property

    Public Property SatAssinaturaHomologacao() As String
        Get
            Return _satAssinaturaHomologacao
        End Get
        Set(value As String)
            _satAssinaturaHomologacao = value
        End Set
    End Property

    Public Property SatCnpjHomologacao() As String
        Get
            Return _satCnpjHomologacao
        End Get
        Set(value As String)
            _satCnpjHomologacao = value
        End Set
    End Property

    ''' <summary>
    ''' Filled from the sat_homologacao column through implicit conversion to Boolean.
    ''' </summary>
    Public Property SatHomologacao() As Boolean
        Get
            Return _satHomologacao
        End Get
        Set(value As Boolean)
            _satHomologacao = value
        End Set
    End Property

    Public Property SatCodigoVinculacao() As String
        Get
            Return _satCodigoVinculacao
        End Get
        Set(value As String)
            _satCodigoVinculacao = value
        End Set
    End Property

    Public Property SatCodigoAtivacao() As String
        Get
            Return _satCodigoAtivacao
        End Get
        Set(value As String)
            _satCodigoAtivacao = value
        End Set
    End Property

    Public Property ControlFluxo() As ControleFluxoImpressora
        Get
            Return _controlFluxo
        End Get
        Set(value As ControleFluxoImpressora)
            _controlFluxo = value
        End Set
    End Property

    Public Property BitParada() As BitParadaImpressora
        Get
            Return _bitParada
        End Get
        Set(value As BitParadaImpressora)
            _bitParada = value
        End Set
    End Property

    Public Property Paridade() As ParidadeImpressora
        Get
            Return _paridade
        End Get
        Set(value As ParidadeImpressora)
            _paridade = value
        End Set
    End Property

    Public Property BitDados() As Double
        Get
            Return _bitDados
        End Get
        Set(value As Double)
            _bitDados = value
        End Set
    End Property

    Public Property Velocidade() As Double
        Get
            Return _velocidade
        End Get
        Set(value As Double)
            _velocidade = value
        End Set
    End Property

    Public Property Porta() As String
        Get
            Return _porta
        End Get
        Set(value As String)
            _porta = value
        End Set
    End Property

    Public Property Modelo() As ModeloImpressora
        Get
            Return _modelo
        End Get
        Set(value As ModeloImpressora)
            _modelo = value
        End Set
    End Property

#End Region

#Region "Métodos Públicos"


    Sub ObterConfiguracaoSistema(ByVal idLojaConfig As Integer)
        Try
            ' The licence must load before the query, because the store, register and CNPJ used
            ' below come from licenca.Cliente(0); on failure nothing is queried and no field
            ' changes.
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            Dim tabelaConfig As DataTable = New DataTable
            ' Store and register are converted to text, with backslashes and single quotes doubled
            ' before being placed between quotes, e.g. a store id of 12 yields idloja='12'.
            tabelaConfig = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_cx where idloja='" & Replace(Replace(CStr(licenca.Cliente(0).DadosFiscais.IdLoja), "\", "\\"), "'", "''") & "' and numero_caixa='" & Replace(Replace(CStr(licenca.Cliente(0).DadosFiscais.NumeroCaixa), "\", "\\"), "'", "''") & "'", CytaRio.TipoConexaoBancoDados.MYSQL_INTERNET, "", "evrafen")

            ' An empty result means this register has no configuration; when several rows match,
            ' only the first is read.
            If tabelaConfig.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível obter os dados da configuração!")
            End If

            ' A blank modelo_ecf leaves _modelo unchanged, which is the enum default on a fresh
            ' object.
            If tabelaConfig.Rows(0)("modelo_ecf") <> "" Then
                _modelo = ObtemModeloPeloNome(tabelaConfig.Rows(0)("modelo_ecf"))
            End If

            ' These columns go in by implicit conversion; a value that cannot convert raises an
            ' error, which is caught below and rethrown.
            _porta = tabelaConfig.Rows(0)("porta_serial_ecf")
            _velocidade = tabelaConfig.Rows(0)("ecf_bit_por_segundo")
            _bitDados = tabelaConfig.Rows(0)("ecf_bit_por_dados")
            ' The three mapping functions fall back to a default for unknown text, so an
            ' unexpected column value gives a default setting, not an error.
            _paridade = ObtemParidadePeloNome(tabelaConfig.Rows(0)("ecf_paridade"))
            _bitParada = ObtemBitParadaPeloNome(tabelaConfig.Rows(0)("ecf_bit_de_parada"))
            _controlFluxo = ObtemControleFluxoPeloNome(tabelaConfig.Rows(0)("ecf_controle_fluxo"))

            _satCodigoAtivacao = tabelaConfig.Rows(0)("codigo_ativacao")
            _satCodigoVinculacao = tabelaConfig.Rows(0)("codigo_vinculacao")

            _satHomologacao = tabelaConfig.Rows(0)("sat_homologacao")

            _satCnpjHomologacao = tabelaConfig.Rows(0)("sat_homologacao_cnpj")
            _satAssinaturaHomologacao = tabelaConfig.Rows(0)("sat_homologacao_assinatura")
            _satIeHomologacao = tabelaConfig.Rows(0)("sat_homologacao_ie")
            _satImHomologacao = tabelaConfig.Rows(0)("sat_homologacao_im")
            _satCnpjClienteHomologacao = tabelaConfig.Rows(0)("sat_homologacao_cnpj_cliente")

            _cnpjSoftwareCliente = "00000000000000" & licenca.Cliente(0).DadosFiscais.Cnpj

        Catch ex As Exception
            ' Only the message is kept, so callers lose the original exception type and stack.
            ' Fields assigned before the failure keep their new values.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' "Nenhum" and any unlisted text both give None, so an unknown parity name behaves like no
    ''' parity.
    ''' </summary>
    Public Function ObtemParidadePeloNome(ByVal nome As String) As ParidadeImpressora
        Try

            Select Case nome
                Case "Even"
                    Return ParidadeImpressora.Even
                Case "Odd"
                    Return ParidadeImpressora.Odd
                Case "Nenhum"
                    Return ParidadeImpressora.None
                Case "Mark"
                    Return ParidadeImpressora.Mark
                Case "Space"
                    Return ParidadeImpressora.Space
                Case Else
                    Return ParidadeImpressora.None
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' "Hardware" means RTS_CTS. Unknown text falls back to XON_XOFF, not None, so flow control is
    ''' off only for exactly "Nenhum".
    ''' </summary>
    Public Function ObtemControleFluxoPeloNome(ByVal nome As String) As ControleFluxoImpressora
        Try

            Select Case nome
                Case "Xon / Xoff"
                    Return ControleFluxoImpressora.XON_XOFF
                Case "Hardware"
                    Return ControleFluxoImpressora.RTS_CTS
                Case "Nenhum"
                    Return ControleFluxoImpressora.None
                Case Else
                    Return ControleFluxoImpressora.XON_XOFF
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only "1", "1.5" and "2" are recognized; any other text, e.g. "1,5", gives One.
    ''' </summary>
    Public Function ObtemBitParadaPeloNome(ByVal nome As String) As BitParadaImpressora
        Try

            Select Case nome
                Case "1"
                    Return BitParadaImpressora.One
                Case "1.5"
                    Return BitParadaImpressora.OneAndHalf
                Case "2"
                    Return BitParadaImpressora.Two
                Case Else
                    Return BitParadaImpressora.One
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Several database names share a model, and text that matches no name gives Bematech, so
    ''' Nenhum results only from exactly "NENHUM".
    ''' </summary>
    Public Function ObtemModeloPeloNome(ByVal nomeImpressora As String) As ModeloImpressora
        Try

            Select Case nomeImpressora
                ' "ELGIN 1" maps to NaoFiscal, the same as "NAO FISCAL" below.
                Case "ELGIN 1"
                    Return ModeloImpressora.NaoFiscal

                Case "DATAREGIS"
                    Return ModeloImpressora.DataRegis

                Case "EPSON"
                    Return ModeloImpressora.Epson

                ' The numbered variants collapse into one model, e.g. "BEMATECH 2" gives Bematech;
                ' "URANO 1" and "URANO 2" behave the same way below.
                Case "BEMATECH", "BEMATECH 1", "BEMATECH 2"
                    Return ModeloImpressora.Bematech

                Case "SWEDA"
                    Return ModeloImpressora.Sweda

                Case "DARUMA"
                    Return ModeloImpressora.Daruma

                Case "SCHALTER"
                    Return ModeloImpressora.Schalter

                Case "MECAF"
                    Return ModeloImpressora.Mecaf

                Case "YANCO"
                    Return ModeloImpressora.Yanco

                Case "URANO", "URANO 1", "URANO 2"
                    Return ModeloImpressora.Urano

                Case "ICASH"
                    Return ModeloImpressora.ICash

                Case "QUATTRO"
                    Return ModeloImpressora.Quattro

                Case "FISCNET"
                    Return ModeloImpressora.FiscNET

                Case "NCR"
                    Return ModeloImpressora.NCR

                Case "SWEDASTX"
                    Return ModeloImpressora.SwedaSTX

                Case "ESCECF"
                    Return ModeloImpressora.EscECF

                Case "NENHUM"
                    Return ModeloImpressora.Nenhum

                Case "NAO FISCAL"
                    Return ModeloImpressora.NaoFiscal

                ' The fallback here is Bematech, not Nenhum.
                Case Else
                    Return ModeloImpressora.Bematech
            End Select


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region


End Class
