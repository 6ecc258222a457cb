''' <summary>
''' Sorts a SAT reply by sector, with values fixed explicitly at 0, 1 and 2.
''' </summary>
Public Enum SetorRespostaSat
    GERENCIADOR_ATIVO = 0
    VINCULACAO = 1
    OUTROS = 2
End Enum
