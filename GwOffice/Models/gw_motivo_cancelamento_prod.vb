' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_motivo_cancelamento_prod
        Public Property id As Long
        Public Property idloja As String
        Public Property razao As String
        Public Property fantasia As String
        Public Property motivo_cancelamento As String
        Public Property ordenacao As Long
        Public Property codigo_operado As Long
        Public Property nome_operado As String
        Public Property datahora As Date
        Public Property excluido As Integer
    End Class

End Namespace
