''' <summary>
''' Holds vTroco, and writes each MP entry as a repeated MP element with no list element wrapped
''' around them.
''' </summary>
<Serializable()>
Public Class pgto
    Public Property vTroco() As String

    <Xml.Serialization.XmlElement("MP")>
    Public Property MP() As New List(Of MP)

End Class
<Serializable()>
Public Class MP
    Public Property cMP() As String

    Public Property vMP() As String

End Class
