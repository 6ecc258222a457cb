''' <summary>
''' PENDENTE is 0, the value an unassigned field of this type holds.
''' </summary>
Public Enum BiometriaPreenchidaEnum
    PENDENTE
    AGUARDANDO
    PREENCHIDA
    NENHUMA_BIOMETRIA
    BIOMETRIA_NAO_ENCONTRADA 'Valor retornado pela dll quando o operador já está cadastrado em outro REP e o REP atual deve ir na base para carregar.
    FALHA_NA_LEITURA
End Enum
