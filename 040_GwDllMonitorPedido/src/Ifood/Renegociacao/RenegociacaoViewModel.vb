' Bundles a polling event with a dispute and a settlement, so one renegotiation travels as a
' single object.
Imports GwEnum.RetornoIFood

Namespace Ifood.Renegociacao
    Public Class RenegociacaoViewModel

        Public Property Evento As RespostaPolling
        Public Property Handsahke As HandshakeDispute
        Public Property Settellment As HandshakeSettlement

    End Class
End Namespace
