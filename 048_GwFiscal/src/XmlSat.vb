' Root CFe element for XML serialization, holding one infCFe element.
Imports System.Xml.Serialization
<Serializable()>
<XmlRoot("CFe")>
Public Class XmlSat
    <XmlElement("infCFe")>
    Public Property informacao As New informacao
End Class
