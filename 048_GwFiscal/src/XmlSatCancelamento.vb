' The CF-e-SAT cancellation document (root CFeCanc) that the SAT answers with, read by cls_fiscal_sat.DeserializaXml.
Imports System.Xml.Serialization
<Serializable()>
<XmlRoot("CFeCanc")>
Public Class XmlSatCancelamento
    ''' <summary>
    ''' The New initializer leaves informacao as an empty instance, not Nothing, when infCFe is
    ''' missing.
    ''' </summary>
    <XmlElement("infCFe")>
    Public Property informacao As New informacaoCancelamento
End Class

<Serializable()>
Public Class informacaoCancelamento
    ''' <summary>
    ''' Id, chCanc and versao are read from attributes on infCFe, not from child elements.
    ''' </summary>
    <XmlAttribute("Id")>
    Public Property Id As String
    <XmlAttribute("chCanc")>
    Public Property chCanc As String
    <XmlAttribute("versao")>
    Public Property versao As String
    ''' <summary>
    ''' Without an attribute, dEmi and hEmi map to child elements with exactly these names.
    ''' </summary>
    Public Property dEmi As String
    Public Property hEmi As String
    <XmlElement("ide")>
    Public Property identificacao As New identificacaoCancelamento
    <XmlElement("emit")>
    Public Property emitente As New emitente
    <XmlElement("dest")>
    Public Property dest As New dest
    <XmlElement("total")>
    Public Property total As New total
End Class
