' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_banco
        Public Property id As Long
        Public Property idloja As Long
    End Class

End Namespace
