' Declares two data holders with no logic of their own; callers fill and read them member by
' member. cls_sat_informacoes holds text and date properties covering a serial number, network
' settings, memory and battery readings, software and XML versions, certificate dates, list bounds
' and the timing of SEFAZ communication. retornoDFe groups an ACBrLib NotaFiscal and an
' EnvioRetornoResposta with two path strings and a Boolean flag, so one value can carry a document
' together with its send result.
Imports GwLicenca
Imports NFe.Danfe.Base
Imports NFe.Servicos.Base
Imports NFe.Classes.Servicos.Tipos
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Utils
Imports ACBrLib.Core
Imports ACBrLib.NFe
Imports ACBrLib.Core.NFCe
Imports Newtonsoft.Json
Imports System.Math


''' <summary>
''' Each property reads and writes its own private field with no validation or conversion, so values
''' arrive exactly as the caller supplies them. Readings such as memory, battery level and the list
''' bounds are kept as text, so any code that compares them numerically must parse them first.
''' </summary>
Public Class cls_sat_informacoes
    Private _numeroSerie As String
    Private _tipoLan As String
    Private _ip As String
    Private _mac As String
    Private _mascara As String
    Private _gateway As String
    Private _dns1 As String
    Private _dns2 As String
    Private _statusLan As String
    Private _nivelBateria As String
    Private _memoriaTotal As String
    Private _memoriaUsada As String
    ''' <summary>
    ''' Date fields hold Date.MinValue (1/1/0001 00:00) until assigned, so an unset date cannot be
    ''' told apart from that value. String fields start as Nothing, not as an empty string.
    ''' </summary>
    Private _dataHoraAtual As Date
    Private _versaoSoftware As String
    Private _versaoXml As String
    Private _ultimoCancelamento As String
    Private _listaInicial As String
    Private _listaFinal As String
    Private _ultimaTransmissaoSefaz As Date
    Private _dataEmissaoCertificado As Date
    Private _dataVencimentoCerficado As Date
    Private _estadoOperacional As String
    Private _ultimoCupomEmitido As String
    Private _ultimaComunicaoSefaz As Date
    ''' <summary>
    ''' An Integer counter that reads 0 until a value is assigned.
    ''' </summary>
    Private _diasSemConexao As Integer

    ''' <summary>
    ''' DiasSemConexao and UltimaComunicaoSefaz are set independently, and nothing here keeps the
    ''' day count consistent with the stored date.
    ''' </summary>
    Public Property DiasSemConexao() As Integer
        Get
            Return _diasSemConexao
        End Get
        Set(ByVal value As Integer)
            _diasSemConexao = value
        End Set
    End Property
    Public Property UltimaComunicaoSefaz() As Date
        Get
            Return _ultimaComunicaoSefaz
        End Get
        Set(ByVal value As Date)
            _ultimaComunicaoSefaz = value
        End Set
    End Property

    Public Property UltimoCupomEmitido() As String
        Get
            Return _ultimoCupomEmitido
        End Get
        Set(ByVal value As String)
            _ultimoCupomEmitido = value
        End Set
    End Property

    Public Property EstadoOperacional() As String
        Get
            Return _estadoOperacional
        End Get
        Set(ByVal value As String)
            _estadoOperacional = value
        End Set
    End Property

    Public Property DataVencimentoCerficado() As Date
        Get
            Return _dataVencimentoCerficado
        End Get
        Set(ByVal value As Date)
            _dataVencimentoCerficado = value
        End Set
    End Property

    Public Property DataEmissaoCertificado() As Date
        Get
            Return _dataEmissaoCertificado
        End Get
        Set(ByVal value As Date)
            _dataEmissaoCertificado = value
        End Set
    End Property
    Public Property UltimaTransmissaoSefaz() As Date
        Get
            Return _ultimaTransmissaoSefaz
        End Get
        Set(ByVal value As Date)
            _ultimaTransmissaoSefaz = value
        End Set
    End Property
    Public Property ListaFinal() As String
        Get
            Return _listaFinal
        End Get
        Set(ByVal value As String)
            _listaFinal = value
        End Set
    End Property
    Public Property ListaInicial() As String
        Get
            Return _listaInicial
        End Get
        Set(ByVal value As String)
            _listaInicial = value
        End Set
    End Property

    Public Property UltimoCancelamento() As String
        Get
            Return _ultimoCancelamento
        End Get
        Set(ByVal value As String)
            _ultimoCancelamento = value
        End Set
    End Property

    Public Property VersaoXml() As String
        Get
            Return _versaoXml
        End Get
        Set(ByVal value As String)
            _versaoXml = value
        End Set
    End Property

    Public Property VersaoSoftware() As String
        Get
            Return _versaoSoftware
        End Get
        Set(ByVal value As String)
            _versaoSoftware = value
        End Set
    End Property

    Public Property DataHoraAtual() As Date
        Get
            Return _dataHoraAtual
        End Get
        Set(ByVal value As Date)
            _dataHoraAtual = value
        End Set
    End Property

    Public Property MemoriaUsada() As String
        Get
            Return _memoriaUsada
        End Get
        Set(ByVal value As String)
            _memoriaUsada = value
        End Set
    End Property

    Public Property MemoriaTotal() As String
        Get
            Return _memoriaTotal
        End Get
        Set(ByVal value As String)
            _memoriaTotal = value
        End Set
    End Property

    Public Property NivelBateria() As String
        Get
            Return _nivelBateria
        End Get
        Set(ByVal value As String)
            _nivelBateria = value
        End Set
    End Property

    Public Property StatusLan() As String
        Get
            Return _statusLan
        End Get
        Set(ByVal value As String)
            _statusLan = value
        End Set
    End Property

    Public Property Dns2() As String
        Get
            Return _dns2
        End Get
        Set(ByVal value As String)
            _dns2 = value
        End Set
    End Property

    Public Property Dns1() As String
        Get
            Return _dns1
        End Get
        Set(ByVal value As String)
            _dns1 = value
        End Set
    End Property

    Public Property Gateway() As String
        Get
            Return _gateway
        End Get
        Set(ByVal value As String)
            _gateway = value
        End Set
    End Property

    Public Property Mascara() As String
        Get
            Return _mascara
        End Get
        Set(ByVal value As String)
            _mascara = value
        End Set
    End Property

    Public Property Mac() As String
        Get
            Return _mac
        End Get
        Set(ByVal value As String)
            _mac = value
        End Set
    End Property

    Public Property Ip() As String
        Get
            Return _ip
        End Get
        Set(ByVal value As String)
            _ip = value
        End Set
    End Property

    Public Property TipoLan() As String
        Get
            Return _tipoLan
        End Get
        Set(ByVal value As String)
            _tipoLan = value
        End Set
    End Property

    Public Property NumeroSerie() As String
        Get
            Return _numeroSerie
        End Get
        Set(ByVal value As String)
            _numeroSerie = value
        End Set
    End Property
End Class
''' <summary>
''' Plain public fields with no constructor: nota, resposta, caminhoServidor and caminhoServidorPdf
''' start as Nothing until assigned, and isSincromo starts as False.
''' </summary>
Public Class retornoDFe
    ''' <summary>
    ''' Keeps the ACBrLib note object next to the reply, so a caller can read the document data and
    ''' the send result from one returned value.
    ''' </summary>
    Public nota As ACBrLib.NFe.NotaFiscal
    Public resposta As ACBrLib.Core.DFe.EnvioRetornoResposta
    ''' <summary>
    ''' Holds the server path as text exactly as the caller assigns it; no separator conversion
    ''' happens in this type.
    ''' </summary>
    Public caminhoServidor As String
    Public caminhoServidorPdf As String
    Public isSincromo As Boolean
End Class
