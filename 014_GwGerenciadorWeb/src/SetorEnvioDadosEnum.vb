''' <summary>
''' Two members, FECHAMENTO as 0 and CADASTROS as 1, whose explicit integer values stay fixed if
''' members are reordered.
''' </summary>
Public Enum SetorEnvioDadosEnum

    FECHAMENTO = 0
    CADASTROS = 1

End Enum
