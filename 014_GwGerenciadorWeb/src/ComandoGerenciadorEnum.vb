''' <summary>
''' Two commands with explicit integers, ABRIR_GERADORBD as 0 and ABRIR_UPDATE as 1, fixed even if
''' members are reordered.
''' </summary>
Public Enum ComandoGerenciadorEnum

    ABRIR_GERADORBD = 0
    ABRIR_UPDATE = 1


End Enum
