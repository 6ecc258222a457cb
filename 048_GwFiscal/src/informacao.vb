' Shapes the infCFe element. Id and the three version values become XML attributes, and the other
' parts become child elements. The child objects and the det list are created up front, so an
' unset part still serializes as an empty element.
Imports System.Xml.Serialization
<Serializable()>
Public Class informacao
    <XmlAttribute("Id")>
    Public Property Id As String
    <XmlAttribute("versao")>
    Public Property versao As String
    <XmlAttribute("versaoDadosEnt")>
    Public Property versaoDadosEnt As String
    <XmlAttribute("versaoSB")>
    Public Property versaoSB As String
    <XmlElement("ide")>
    Public Property identificacao As New identificacao
    <XmlElement("emit")>
    Public Property emitente As New emitente
    ''' <summary>
    ''' Each detalhes item becomes its own det element, with no wrapper element around the list.
    ''' </summary>
    <XmlElement("det")>
    Public Property detalhes As New List(Of detalhes)
    <XmlElement("total")>
    Public Property total As New total
    <XmlElement("pgto")>
    Public Property pgto As New pgto
    <XmlElement("infAdic")>
    Public Property infAdic As New infAdic
    <XmlElement("dest")>
    Public Property dest As New dest
End Class
