' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Tabelas

    Public Class gw_cadastro_franquias
        Public Property codigo_franqueador As Long
        Public Property fantasia_franqueador As String
        Public Property razao_franqueador As String
        Public Property codigo_franqueado As Long
        Public Property fantasia_franqueado As String
        Public Property razao_franqueado As String
        Public Property datahora As Date
        Public Property codigo_operador As Long
        Public Property nome_operador As String
    End Class

End Namespace
