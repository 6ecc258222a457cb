''' <summary>
''' Maps one item element: attribute nItem, child prod holding the product fields, and child
''' imposto, with both children starting as empty objects.
''' </summary>
<Serializable()>
Public Class detalhes

    <Xml.Serialization.XmlElement("prod")>
    Public Property produtos() As New produtos

    <Xml.Serialization.XmlAttribute("nItem")>
    Public Property nItem() As String


    <Xml.Serialization.XmlElement("imposto")>
    Public Property imposto() As New imposto

End Class
<Serializable()>
Public Class imposto
    Public Property vItem12741() As String

End Class
