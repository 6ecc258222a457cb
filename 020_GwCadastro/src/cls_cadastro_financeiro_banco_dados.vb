' Plain data holder for a bank's boleto settings, with strings for codes and printed texts and an
' ACBr collection type in BancoHomologado; only JurosMes has an explicit backing field.
Imports ACBrLib.Core.Boleto
Public Class cls_cadastro_financeiro_banco_dados

    Public Property Id As Int64

    Public Property Nome As String

    Public Property NumeroAgencia As String
    Public Property DigitoAgencia As String
    Public Property CodigoCedente As String

    Public Property Msg1 As String
    Public Property Msg2 As String
    Public Property Msg3 As String

    ''' <summary>
    ''' Backed by _jurosMes, so an object never given a value reads "0" rather than Nothing, unlike
    ''' the other string properties.
    ''' </summary>
    Public Property JurosMes As String

        Set(value As String)

            _jurosMes = value

        End Set

        Get

            Return _jurosMes

        End Get

    End Property

    Public Property Multa As Decimal
    Public Property DiasProtesto As Int32
    Public Property Instrucao1 As String
    Public Property Instrucao2 As String
    Public Property Aceite As String
    Public Property NumeroConta As String
    Public Property DigitoConta As String
    Public Property CodigoTransmissao As String
    Public Property Convenio As String

    Public Property Modalidade As String
    Public Property LocalPagamento As String
    Public Property BancoHomologado As ACBrTipoCobranca

    Public Property Instrucao1Codigo As String
    Public Property Instrucao2Codigo As String
    Public Property Carteira As String

    Public Property EspecieDocumento As String

    Private _jurosMes As String = "0"

End Class
