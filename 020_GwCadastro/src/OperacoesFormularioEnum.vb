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
    ' Members that 019 (GwVendas) names, appended at the end
    Alteracao
    DESCONTO
    FECHAR_MESA_CARTAO
    OP_MENU_FISCAL
    Observacao
    OpcaoEscolhida
    Tef_Operacao
    vendas_abrir_tela_desconto
End Enum
