''' <summary>
''' Maps the identification element, keeping its values as raw strings; only mod gets a different
''' property name, modulo.
''' </summary>
<Serializable()>
Public Class identificacao
    Public Property cUF() As String

    Public Property cNF() As String

    <Xml.Serialization.XmlElement("mod")>
    Public Property modulo() As String

    Public Property nserieSAT() As String

    Public Property nCFe() As String

    Public Property dEmi() As String

    ''' <summary>
    ''' Date and DateTime are the same type. Unlike the text fields dEmi and hEmi, these typed
    ''' fields also serialize as elements of their own.
    ''' </summary>
    Public Property dataEmissao() As Date

    Public Property dataHoraEmissao() As DateTime

    Public Property hEmi() As String

    Public Property cDV() As String

    Public Property tpAmb() As String

    Public Property CNPJ() As String

    Public Property signAC() As String

    Public Property assinaturaQRCODE() As String

    Public Property numeroCaixa() As String


End Class
