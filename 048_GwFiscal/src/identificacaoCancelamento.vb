Imports System.Xml.Serialization

Imports DFe.Classes.Entidades
Imports DFe.Utils
Imports NFe.Classes.Servicos.Tipos

<Serializable()>
Public Class identificacaoCancelamento
    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor; removing it breaks
    ''' serialization.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Property cUF As String 'Código Identificação do Estado 2 N
    Public Property cNF As String 'Nº Nota Fiscal

    ''' <summary>
    ''' XmlSerializer writes this under the element name mod, so renaming the property leaves
    ''' the XML unchanged.
    ''' </summary>
    <XmlElement("mod")>
    Public Property modulo As String 'Modelo do Documento Fiscal
    Public Property nserieSAT As String 'Número de série do equipamento SAT-CF-e 9 N Informar nú
    'mero de série válido.
    Public Property nCFe As String 'Número do cupom fiscal gerado pelo SAT

    Public Property dEmi As String 'Data de emissão 8
    ''' <summary>
    ''' Not derived from dEmi or hEmi here; each is set and serialized independently.
    ''' </summary>
    Public Property dataEmissao As Date
    Public Property dataHoraEmissao As Date
    Public Property hEmi As String 'Horário de emissão 6 HHMMSS
    Public Property cDV As String 'Código Verificador 1 N
    Public Property tpAmb As String 'Tipo de ambiente 1 N 1 – produção 2 - homologação
    Public Property CNPJ As String 'Informar o CNPJ do contribuinte.
    Public Property signAC As String '344 C Assinatura do AC 
    Public Property assinaturaQRCODE As String '392 C Assinatura do QRCODE 
    Public Property numeroCaixa As String 'Informar número do ponto de venda.

End Class
