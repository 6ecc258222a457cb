''' <summary>
''' Maps an element whose string properties serialize as child elements of the same name, with the
''' address nested under enderEmit and created up front so a new instance always has it.
''' </summary>
<Serializable()>
Public Class emitente

    Public Property CNPJ() As String

    Public Property xNome() As String

    Public Property xFant() As String

    Public Property IE() As String

    Public Property IM() As String

    Public Property cRegTrib() As String

    Public Property indRatISSQN() As String

    <Xml.Serialization.XmlElement("enderEmit")>
    Public Property endereco() As New emitenteEndereco
End Class
''' <summary>
''' Holds the address written under enderEmit; XmlSerializer leaves out any field left as Nothing.
''' </summary>
<Serializable()>
Public Class emitenteEndereco

    Public Property xLgr() As String

    Public Property nro() As String

    Public Property xCpl() As String

    Public Property xBairro() As String

    Public Property xMun() As String

    Public Property CEP() As String

    Public Property cUF() As String
End Class
