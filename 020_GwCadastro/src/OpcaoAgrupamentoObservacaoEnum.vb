''' <summary>
''' Values run from 0 to 4 in declaration order; inserting a member above APP changes its number.
''' </summary>
Public Enum OpcaoAgrupamentoObservacaoEnum
    LISTAGEM
    OBS
    SUBGRUPO_OBS
    TITULO 'TITULO DA OBSERVACAO (AGRUPAMENTO DE OBSERVACOES DA LISTAGEM)
    APP
    ' Members that 019 (GwVendas) names, appended at the end
    NomeObservacao
End Enum
