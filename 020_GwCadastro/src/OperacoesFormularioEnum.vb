''' <summary>
''' Distinct values from 0 in declaration order: NOVO is 0, SAIDA is 8, CONCATENAR 9 and VENDAS 10.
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
    CONCATENAR
    VENDAS
End Enum
