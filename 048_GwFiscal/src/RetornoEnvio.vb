' Maps the XML reply to a submitted batch of RPS records onto plain classes that XmlSerializer
' fills by element and attribute name. NFSeRetornoRPS wraps one RetornoEnvioLoteRPS, which holds a
' Cabecalho with the success flag and batch summary, plus one Erro, one Alerta and one
' ChaveNFeRPS. NFSeRetornoCancelamento reuses that same RetornoEnvioLoteRPS shape under another
' element name. There are no methods: all state is properties set during deserialization.
Imports System.Xml.Serialization

<XmlRoot(ElementName:="CPFCNPJRemetente")>
Public Class CPFCNPJRemetente
    <XmlElement(ElementName:="CNPJ")>
    Public Property CNPJ As Double
End Class

<XmlRoot(ElementName:="InformacoesLote")>
Public Class InformacoesLote
    <XmlElement(ElementName:="NumeroLote")>
    Public Property NumeroLote As Integer
    <XmlElement(ElementName:="InscricaoPrestador")>
    Public Property InscricaoPrestador As Integer
    <XmlElement(ElementName:="CPFCNPJRemetente")>
    Public Property CPFCNPJRemetente As CPFCNPJRemetente
    <XmlElement(ElementName:="DataEnvioLote")>
    Public Property DataEnvioLote As DateTime
    <XmlElement(ElementName:="QtdNotasProcessadas")>
    Public Property QtdNotasProcessadas As Integer
    <XmlElement(ElementName:="TempoProcessamento")>
    Public Property TempoProcessamento As Integer
    <XmlElement(ElementName:="ValorTotalServicos")>
    Public Property ValorTotalServicos As Decimal
End Class

<XmlRoot(ElementName:="Cabecalho")>
Public Class Cabecalho
    ''' <summary>
    ''' Parsed as xs:boolean, so the element text must be "true", "false", "1" or "0".
    ''' </summary>
    <XmlElement(ElementName:="Sucesso")>
    Public Property Sucesso As Boolean
    <XmlElement(ElementName:="InformacoesLote")>
    Public Property InformacoesLote As InformacoesLote
    ''' <summary>
    ''' XmlIgnore keeps the serializer from reading or writing this property, so it stays Nothing
    ''' after deserialization.
    ''' </summary>
    <XmlIgnore>
    Public Property Xmlns As Object
    <XmlAttribute(AttributeName:="Versao")>
    Public Property Versao As Integer
    ''' <summary>
    ''' XmlText collects any loose character data inside the element, alongside its child elements.
    ''' </summary>
    <XmlText>
    Public Property Text As String
End Class

<XmlRoot(ElementName:="ChaveRPS")>
Public Class ChaveRPS
    <XmlElement(ElementName:="InscricaoPrestador")>
    Public Property InscricaoPrestador As Integer
    <XmlElement(ElementName:="SerieRPS")>
    Public Property SerieRPS As Integer
    <XmlElement(ElementName:="NumeroRPS")>
    Public Property NumeroRPS As Integer
End Class

''' <summary>
''' Erro and Alerta share one shape, and a non-numeric Codigo makes deserialization throw because it
''' maps to Integer.
''' </summary>
<XmlRoot(ElementName:="Erro")>
Public Class Erro
    <XmlElement(ElementName:="Codigo")>
    Public Property Codigo As Integer
    <XmlElement(ElementName:="Descricao")>
    Public Property Descricao As String
    <XmlElement(ElementName:="ChaveRPS")>
    Public Property ChaveRPS As ChaveRPS
    <XmlIgnore>
    Public Property Xmlns As Object
    <XmlText>
    Public Property Text As String
End Class

<XmlRoot(ElementName:="Alerta")>
Public Class Alerta
    <XmlElement(ElementName:="Codigo")>
    Public Property Codigo As Integer
    <XmlElement(ElementName:="Descricao")>
    Public Property Descricao As String
    <XmlElement(ElementName:="ChaveRPS")>
    Public Property ChaveRPS As ChaveRPS
    <XmlIgnore>
    Public Property Xmlns As Object
    <XmlText>
    Public Property Text As String
End Class

<XmlRoot(ElementName:="ChaveNFe")>
Public Class ChaveNFe
    <XmlElement(ElementName:="InscricaoPrestador")>
    Public Property InscricaoPrestador As Integer
    <XmlElement(ElementName:="NumeroNFe")>
    Public Property NumeroNFe As Integer
    <XmlElement(ElementName:="CodigoVerificacao")>
    Public Property CodigoVerificacao As String
End Class

''' <summary>
''' Pairs a ChaveNFe element with a ChaveRPS element.
''' </summary>
<XmlRoot(ElementName:="ChaveNFeRPS")>
Public Class ChaveNFeRPS
    <XmlElement(ElementName:="ChaveNFe")>
    Public Property ChaveNFe As ChaveNFe
    <XmlElement(ElementName:="ChaveRPS")>
    Public Property ChaveRPS As ChaveRPS
    <XmlIgnore>
    Public Property Xmlns As Object
    <XmlText>
    Public Property Text As String
End Class

<XmlRoot(ElementName:="RetornoEnvioLoteRPS")>
Public Class RetornoEnvioLoteRPS
    ''' <summary>
    ''' Each child is a single object, so only one element of each kind is held, and an absent
    ''' element leaves its property Nothing.
    ''' </summary>
    <XmlElement(ElementName:="Cabecalho")>
    Public Property Cabecalho As Cabecalho
    <XmlElement(ElementName:="Erro")>
    Public Property Erro As Erro
    <XmlElement(ElementName:="Alerta")>
    Public Property Alerta As Alerta
    <XmlElement(ElementName:="ChaveNFeRPS")>
    Public Property ChaveNFeRPS As ChaveNFeRPS
    <XmlAttribute(AttributeName:="xsd")>
    Public Property Xsd As String
    <XmlAttribute(AttributeName:="xsi")>
    Public Property Xsi As String
    <XmlAttribute(AttributeName:="xmlns")>
    Public Property Xmlns As String
    <XmlText>
    Public Property Text As String
End Class

<XmlRoot(ElementName:="NFSeRetornoRPS")>
Public Class NFSeRetornoRPS
    <XmlElement(ElementName:="RetornoEnvioLoteRPS")>
    Public Property RetornoEnvioLoteRPS As RetornoEnvioLoteRPS
End Class

''' <summary>
''' With no XmlRoot attribute, the serializer expects the root element name to be the class name,
''' NFSeRetornoCancelamento.
''' </summary>
Public Class NFSeRetornoCancelamento
    <XmlElement(ElementName:="RetornoCancelamentoNFe")>
    Public Property RetornoCancelamentoNFe As RetornoEnvioLoteRPS
End Class
