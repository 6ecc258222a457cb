''' <summary>
''' Values 0 to 6 follow declaration order; add new sectors only at the end.
''' </summary>
Public Enum SetorEnvioFechamentoEnum
    FECHAMENTO
    CADASTROS
    GERAR_BD
    ATUALIZACAO
    DELIVERY
    LICENCA
    AGENDAMENTO_EXPORTACAO
    ' Names the callers use, appended so that the ones above keep their numbers.
    CADASTRO
    CARDÁPIO_WEB
    GwFechamentoConfiguracao
    TODOS
End Enum
