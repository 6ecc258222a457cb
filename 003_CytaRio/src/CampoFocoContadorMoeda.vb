''' <summary>
''' Names twelve denominations in ascending order, from one centavo (0) to one hundred reais (11).
''' </summary>
Public Enum CampoFocoContadorMoeda
    UM_CENTAVO
    CINCO_CENTAVOS
    DEZ_CENTAVOS
    VINTE_CINCO_CENTAVOS
    CINQUENTA_CENTAVOS
    UM_REAL
    DOIS_REAIS
    CINCO_REAIS
    DEZ_REAIS
    VINTE_REAIS
    CINQUENTA_REAIS
    CEM_REAIS
End Enum
