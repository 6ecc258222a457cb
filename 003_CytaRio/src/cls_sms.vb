' Two data carriers for an SMS send request and its reply. If Newtonsoft.Json serializes them, it
' uses the property names unchanged as JSON keys, because no attributes rename them.
Imports Newtonsoft.Json


Public Class cls_sms_envio

    Public Property IdLoja As Integer
    Public Property Fantasia As String
    Public Property Razao As String
    Public Property NumeroCaixa As Integer
    Public Property NumeroFechamento As Integer
    Public Property CodigoOperador As Integer
    Public Property Ddd As String
    Public Property Telefone As String
    Public Property Mensagem As String
    Public Property NomeOperador As String
    Public Property retorno As String
    ''' <summary>
    ''' The date is a string, so whatever format the other side sends passes through without being
    ''' parsed.
    ''' </summary>
    Public Property Data As String
    Public Property msgerror As String

End Class
Public Class cls_retornoSms

    Public Property status As Integer
    Public Property retorno As String
    Public Property data As String
    Public Property msgerror As String
    Public Property msg As String

End Class
