''' <summary>
''' Members take 0 to 6 by position, so reordering changes their integer values.
''' </summary>
Public Enum ModuloVenda
    BALCAO
    CARTAO
    MESA
    DELIVERY
    BILHETERIA
    ORCAMENTO
    NFS
End Enum
