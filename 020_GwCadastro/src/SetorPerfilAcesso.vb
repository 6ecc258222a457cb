''' <summary>
''' Access-profile sectors: system opening is 0, cash opening 1 and cash closing 2.
''' </summary>
Public Enum SetorPerfilAcesso
    SISTEMA_ABERTURA_SISTEMA
    SISTEMA_ABERTURA_CAIXA
    SISTEMA_FECHAMENTO_CAIXA
End Enum
