''' <summary>
''' Four enumerations whose members take implicit values counting up from zero in declaration order,
''' so inserting or reordering members changes every later member's value.
''' </summary>
Public Enum PlayerAppEnum
    IFOOD
    GW_MOBILE
    EVRAFEN
    APP_TERCEIROS
    DELIVERY_DIRETO
    ANOTA_AI
    IFOOD_2
    OPEN_DELIVERY
    RAPPI
    AIQFOME
End Enum

Public Enum DisponibilidadeEnum
    AVAILABLE
    UNAVAILABLE
    DELETED
End Enum

Public Enum ModuloOperacao
    CAIXA
    TERMINAL
End Enum

Public Enum LicencaApp
    Comanda
    GwFast
    GwTotem
    TabletMesa
End Enum
