''' <summary>
''' Person types: FISICA is 0, so an unset field means FISICA, and JURIDICA is 1.
''' </summary>
Public Enum TipoPessoaEnum
    FISICA
    JURIDICA
End Enum
