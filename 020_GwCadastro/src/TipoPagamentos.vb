''' <summary>
''' Values follow declaration order from ESPECIE = 0 to VOUCHER = 12; append new types at the end.
''' </summary>
Public Enum TipoPagamentos
    ESPECIE
    CHEQUE
    CORTESIA
    CREDITO
    DEBITO
    PENDURA
    PROMOCIONAL
    TICKET
    BOLETO
    PICPAY
    PREPAGO
    PIX
    VOUCHER
    ' Members that 019 (GwVendas) names, appended at the end
    BoletoBancario
    CartaoCredito
    CartaoDebito
    Credito_Devolucao
    Dinheiro
    Pre_pago
    Vale
End Enum
