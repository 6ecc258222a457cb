Imports Newtonsoft.Json

' Rows of the suite's tables as the web API and the programs exchange them, named as the columns.
Namespace Model

    Public Class gw_vendasModel
        Public Property id As Integer
        Public Property codigo_produto As String
        Public Property descricao_produto As String
        Public Property quantidade As Double
        Public Property unidade_venda As String
        Public Property status As String
        Public Property ticket_placa As String
    End Class

    Public Class gw_bancoModel
    End Class

    ''' <summary>A notification message of the chat service.</summary>
    Public Class msgNotificacao
        Public Property room As String
        Public Property user As String
        Public Property user_id As String
        Public Property msg As String
        Public Property data As String
        Public Property comanda As String
    End Class

    Public Class model_gw_estoque_fichatecnica
        Public Property id As Integer
        Public Property codigo_produtomaster As String
        Public Property qtd As Double
        Public Property qtdAlterada As Double
    End Class

End Namespace
