''' <summary>
''' There is no Flags attribute, so GRUPO_SUBGRUPO (13) is its own option, not GRUPO Or SUBGRUPO.
''' </summary>
Public Enum OpcaoPesquisaProduto
    CODIGO
    DESCRICAO
    GRUPO
    SUBGRUPO
    TODOS
    ECOMMERCE
    SETOR_IMPRESSAO
    OPERADOR
    CFOP
    NCM
    APP
    ECOMMERCE_PLAYER
    GERENCIADOR_PENDENTE
    GRUPO_SUBGRUPO
    IMAGENS
    TABLET_MESA
    pesquisaAvancada
    ' Members that 019 (GwVendas) names, appended at the end
    COMBO
    PESQUISA_PARCIAL
    TodosMenosInativos
End Enum
