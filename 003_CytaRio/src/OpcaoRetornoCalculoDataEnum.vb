''' <summary>
''' RODAPE_PRE_CONTA is 0 and therefore the default of an unset variable.
''' </summary>
Public Enum OpcaoRetornoCalculoDataEnum
    RODAPE_PRE_CONTA
    MAPA_SALAO
    SOMENTE_DIAS
    ' Names the callers use, appended so that the ones above keep their numbers.
    Hora
    HORAS_MINUTOS
End Enum
