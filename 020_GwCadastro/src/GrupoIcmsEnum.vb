Imports System.ComponentModel

''' <summary>
'''  Enum utiliado para completar  o Arquivo XML da NFE Tipo de Modalidade de ICMS 
'''  Algorítimo Filtra pela ordem do Item caso seja modificada reestruturar item AdicionarRegraValidacao em FrmParametroMatrizBase ModuloImpostoCarregarGrupoImpostoAtivo  
''' </summary>
Public Enum GrupoIcmsEnum
    'GrupoIcms || FormacaoCompleta MOD_ICMS_NFE
    <Description("0 - Margem Valor Agregado (%) Para o Simples Nacional em que optarem pela repartição de receita com base em informações econômico-fiscais declaradas em CONVÊNIO ou PROTOCOLO	101 - Tributada pelo Simples Nacional com permissão de crédito")>
    _101_Tributada_pelo_Simples_Nacional_com_permissão_de_credito

    <Description("0 - Margem Valor Agregado (%) Para o Simples Nacional em que optarem pela repartição de receita com base em informações econômico-fiscais declaradas em CONVÊNIO ou PROTOCOLO	102 - Tributada pelo Simples Nacional sem permissão de crédito")>
    _102_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito

    <Description("0 - Margem Valor Agregado (%) Para o Simples Nacional em que optarem pela repartição de receita com base em informações econômico-fiscais declaradas em CONVÊNIO ou PROTOCOLO	103 - Isenção do ICMS no Simples Nacional para faixa de receita bruta")>
    _103_Isenção_do_ICMS_no_Simples_Nacional_para_faixa_de_receita_bruta

    <Description("10 - Margem Valor Agregado (%) Para o Simples Nacional com ST	201 - Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por substituição")>
    _201_Tributada_pelo_Simples_Nacional_com_permissão_de_crédito_e_com_cobrança_do_ICMS_por_Substituição

    <Description("10 - Margem Valor Agregado (%) Para o Simples Nacional com ST	202 - Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por substituição tributária")>
    _202_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito_e_com_cobrança_do_ICMS_por_Substituição_Tributária

    <Description("10 - Margem Valor Agregado (%) Para o Simples Nacional com ST	203 - Isenção Do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança Do ICMS por substituição tributária")>
    _203_Isenção_Do_ICMS_nos_Simples_Nacional_para_faixa_de_receita_bruta_e_com_cobrança_Do_ICMS_por_Substituição_Tributária

    <Description("20 - Pauta (Valor) Para o Simples Nacional com ST	300_Imune")>
    _300_Imune

    <Description("30 - Pauta (Valor) Para o Simples Nacional com ST	400_Não tributada pelo Simples Nacional")>
    _400_Não_tributada_pelo_Simples_Nacional

    <Description("40 - Preço Tabelado Máximo (valor) Para o Simples Nacional com ST	500_ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação")>
    _500_ICMS_cobrado_anteriormente_por_substituição_tributária_substituído_ou_por_antecipação

    <Description("50 - Valor da operação	900 - Outros")>
    _900_Outros

    'GRUPO ICMS OUTROS NFE
    <Description("00 - Tributada integralmente")>
    _00_Tributada_integralmente

    <Description("10 - Tributada e com cobrança do ICMS por substituição tributária")>
    _10_Tributada_e_com_cobrança_do_ICMS_por_substituição_tributária

    <Description("20 - Com redução de base de cálculo")>
    _20_Com_redução_de_base_de_cálculo

    <Description("30 - Isenta ou não tributada e com cobrança do ICMS por substituição tributária")>
    _30_Isenta_ou_não_tributada_e_com_cobrança_do_ICMS_por_substituição_tributária

    <Description("40 - Isenta")>
    _40_Isenta

    <Description("41 - Não tributada")>
    _41_Não_tributada

    <Description("50 - Suspensão")>
    _50_Suspensão

    <Description("51 - Diferimento")>
    _51_Diferimento

    <Description("60 - ICMS cobrado anteriormente por substituição tributária")>
    _60_ICMS_cobrado_anteriormente_por_substituição_tributária

    <Description("70 - Com redução de base de cálculo e cobrança do ICMS por substituição tributária")>
    _70_Com_redução_de_base_de_cálculo_e_cobrança_do_ICMS_por_substituição_tributária

    <Description("90 - Outros")>
    _90_Outros
End Enum
