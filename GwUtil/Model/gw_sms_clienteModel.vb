' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Model

    Public Class gw_sms_clienteModel
        Public Property idloja As Long
        Public Property saldo_sms As Long
    End Class

End Namespace
