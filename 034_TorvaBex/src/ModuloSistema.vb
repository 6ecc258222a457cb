''' <Summary>
''' Module Sistema
''' </Summary>
Public Enum ModuloSistema
    ''' <summary>
    ''' Members take implicit values from 0 in the order listed, so CARTAO is 0 and ORCAMENTO is 6.
    ''' Inserting or reordering a member renumbers every member after it. A variable of this type
    ''' that was never assigned reads as CARTAO.
    ''' </summary>
    CARTAO
    MESA
    DELIVERY
    BALCAO
    BILHETERIA
    COMANDA
    ORCAMENTO
    ' Names the callers use beyond the seven above, appended so that those keep their numbers.
    APP
    AutoAtendimento
    Babilonia
    BALCAO_ENTREGA
    BILHETEIRO
    DeliveryLanches
    DeliveryPizza
    EvraFen
    Geral
    Indefinido
    JOB
    MESA_CARTAO
    MesaLancamento
    Mesas
    NAO_DEFINIDO
    Padrao
    PEDIDO_DELIVERY
    Portaria
    Restaurante
    SALAO
    SMS
    Tele
    TerminaisDeLancamento
    TESTE_KDS
    Totem
    VAZIO
    vendas
    VENDAS_DELIVERY
    VENDAS_RESTAURANTE
End Enum
