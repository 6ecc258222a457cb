' Maps the infCpl text and one obsFisco element, whose xCampo is written as an attribute and
' xTexto as a child element.
Imports System.Xml.Serialization

<Serializable()>
Public Class infAdic

    Public Property infCpl() As String

    <XmlElement("obsFisco")>
    Public Property obsFisco() As New obsFisco

End Class
<Serializable()>
Public Class obsFisco
    <XmlAttribute("xCampo")>
    Public Property xCampo() As String

    Public Property xTexto() As String


End Class
