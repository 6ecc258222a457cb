' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_setores_estoque
        Public Property id As Long
        Public Property idloja As Long
        Public Property descricao As String
    End Class

End Namespace
