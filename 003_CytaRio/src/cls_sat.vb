' Plain classes describe an XML document for XmlSerializer, with every value held as a string so
' text is written exactly as assigned, with no numeric formatting. Each property becomes a child
' element named after the property, except where an attribute gives another name. detalhes holds
' one item and nests a produtos object under prod, and emitente nests its address under enderEmit.
' Those nested objects are created when the parent is built, so callers can fill sub-fields at
' once without a null reference.
Imports System.Xml.Serialization
''' <summary>
''' Totals are strings, so any decimal separator or rounding must be applied before the values are
''' assigned.
''' </summary>
<Serializable()>
Public Class ICMSTot
    Public Property vICMS As String
    Public Property vProd As String
    Public Property vDesc As String
    Public Property vPIS As String
    Public Property vCOFINS As String
    Public Property vPISST As String
    Public Property vCOFINSST As String
    Public Property vOutro As String
End Class

<Serializable()>
Public Class detalhes
    ''' <summary>
    ''' The item number is written as an attribute on the item element rather than as a child
    ''' element.
    ''' </summary>
    <XmlAttribute("nItem")>
    Public Property nItem As String

    <XmlElement("prod")>
    Public Property produtos As produtos = New produtos
End Class
<Serializable()>
Public Class produtos
    Public Property cProd As String
    Public Property xProd As String
    Public Property NCM As String
    Public Property CFOP As String
    Public Property uCom As String
    Public Property qCom As String
    Public Property vUnCom As String
    Public Property vProd As String
    Public Property indRegra As String
    Public Property vItem As String
    Public Property vRatDesc As String
    Public Property vRatAcr As String

End Class
<Serializable()>
Public Class emitente
    Public Property CNPJ As String
    Public Property xNome As String
    Public Property xFant As String
    Public Property IE As String
    Public Property IM As String
    Public Property cRegTrib As String
    Public Property indRatISSQN As String

    <XmlElement("enderEmit")>
    Public Property endereco As emitenteEndereco = New emitenteEndereco


End Class
<Serializable()>
Public Class emitenteEndereco
    Public Property xLgr As String
    Public Property nro As String
    Public Property xBairro As String
    Public Property xMun As String
    Public Property CEP As String
End Class
<Serializable()>
Public Class identificacao

    Public Property cUF As String
    Public Property cNF As String

    ''' <summary>
    ''' The value is read from and written to an element named mod, not modulo.
    ''' </summary>
    <XmlElement("mod")>
    Public Property modulo As String
    Public Property nserieSAT As String
    Public Property nCFe As String
    Public Property dEmi As String
    Public Property hEmi As String
    Public Property cDV As String
    Public Property tpAmb As String
    Public Property CNPJ As String
    Public Property signAC As String
    Public Property assinaturaQRCODE As String
    Public Property numeroCaixa As String

End Class
