''' <summary>
''' Nine distinct values from 0 to 8 in declaration order: NOVO is 0 and SAIDA is 8.
''' </summary>
Public Enum OperacoesFormularioEnum
    NOVO
    CANCELAR
    GRAVAR
    EDITAR
    EXCLUIR
    INSERIR
    ALTERAR
    ACESSO
    SAIDA
End Enum
