Imports Newtonsoft.Json

' The answers of the provider's web API.
Namespace Retorno

    ''' <summary>The plain answer: status and message.</summary>
    Public Class Geral
        Public Property status As Enuns.TipoRetornoApi
        Public Property msg As String
    End Class

    Public Class PlanoContas
        Public Property chave As String
        Public Property plano1 As String
        Public Property plano2 As String
        Public Property plano3 As String
        Public Property plano4 As String
    End Class

    Public Class CertificadoDados
        Public Property numeroSerie As String
        Public Property razaoSocial As String
        Public Property cnpj As String
        Public Property certificadora As String
        Public Property vencimento As DateTime
    End Class

    Public Class FireBase
        Public Property shortLink As String
        Public Property previewLink As String
    End Class

    ''' <summary>A stock sector chosen for a report (its name as the gw_setores_estoque rows give it).</summary>
    Public Class EstoqueSetores
        Public Property estoque As String
    End Class

    Public Class RetornoX
        Public Property status As StatusRetornoX
        Public Property msg As String

        Public Enum StatusRetornoX
            Sucesso
            Falha
        End Enum
    End Class

End Namespace
