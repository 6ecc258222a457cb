' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_abertura_caixa
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_fechamento As Long
    End Class

End Namespace
