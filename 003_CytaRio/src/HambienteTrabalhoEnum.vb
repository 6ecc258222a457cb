''' <summary>
''' HOMOLOGACAO is 0, so an unset variable means HOMOLOGACAO, not PRODUCAO.
''' </summary>
Public Enum HambienteTrabalhoEnum
    HOMOLOGACAO
    PRODUCAO
End Enum
