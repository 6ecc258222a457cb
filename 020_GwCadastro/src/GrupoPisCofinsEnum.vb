' Lists the PIS/COFINS tax situation codes as enum members. Each member carries a Description
' attribute from System.ComponentModel whose text starts with the two-digit code, a dash and its
' label, so a list built from the descriptions shows entries such as "49 - Outras Operações de
' Saída". The fiscal code appears in only two places: the digits after the leading underscore of
' the member name and the first two characters of the Description. The integer behind each member
' is only its position in the declaration.
Imports System.ComponentModel

''' <summary>
''' Members have no explicit values, so they number from 0 in declaration order and the integer
''' never equals the fiscal code. For example, _01 is 0, _09 is 8, _49 is 9, _50 is 10, _70 is 25,
''' and _99, the last of the 33 members, is 32. To get the code back from a member, read the first
''' two characters of its Description or the digits in its name, not its integer. Inserting,
''' removing or reordering a member shifts the integer of every member after it.
''' </summary>
Public Enum GrupoPisCofinsEnum
    <Description("01 - Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))")>
    _01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo
    <Description("02 - Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))")>
    _02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada
    <Description("03 - Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)")>
    _03_Operação_Tributável_base_de_cálculo_quantidade_vendida_x_alíquota_por_unidade_de_produto
    <Description("04 - Operação Tributável (tributação monofásica (alíquota zero))")>
    _04_Operação_Tributável_tributação_monofásica_alíquota_zero
    <Description("05 - Operação Tributável (Substituição Tributária)")>
    _05_Operação_Tributável_Substituição_Tributária
    <Description("06 - Operação Tributável (alíquota zero)")>
    _06_Operação_Tributável_alíquota_zero
    <Description("07 - Operação Isenta da Contribuição")>
    _07_Operação_Isenta_da_Contribuição
    <Description("08 - Operação Sem Incidência da Contribuição")>
    _08_Operação_Sem_Incidência_da_Contribuição
    <Description("09 - Operação com Suspensão da Contribuição")>
    _09_Operação_com_Suspensão_da_Contribuição
    <Description("49 - Outras Operações de Saída")>
    _49_Outras_Operações_de_Saída
    <Description("50 - Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Tributada no Mercado Interno")>
    _50_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno
    <Description("51 - Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Não Tributada no Mercado Interno")>
    _51_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno
    <Description("52 - Operação com Direito a Crédito - Vinculada Exclusivamente a Receita de Exportação")>
    _52_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_de_Exportação
    <Description("53 - Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")>
    _53_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno
    <Description("54 - Operação com Direito a Crédito - Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")>
    _54_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação
    <Description("55 - Operação com Direito a Crédito - Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação")>
    _55_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação
    <Description("56 - Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação")>
    _56_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação
    <Description("60 - Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno")>
    _60_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno
    <Description("61 - Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno")>
    _61_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno
    <Description("62 - Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação")>
    _62_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_de_Exportação
    <Description("63 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")>
    _63_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno
    <Description("64 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")>
    _64_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação
    <Description("65 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação")>
    _65_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação
    <Description("66 - Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação")>
    _66_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação
    <Description("67 - Crédito Presumido - Outras Operações")>
    _67_Crédito_Presumido_Outras_Operações
    <Description("70 - Operação de Aquisição sem Direito a Crédito")>
    _70_Operação_de_Aquisição_sem_Direito_a_Crédito
    <Description("71 - Operação de Aquisição com Isenção")>
    _71_Operação_de_Aquisição_com_Isenção
    <Description("72 - Operação de Aquisição com Suspensão")>
    _72_Operação_de_Aquisição_com_Suspensão
    <Description("73 - Operação de Aquisição a Alíquota Zero")>
    _73_Operação_de_Aquisição_a_Alíquota_Zero
    <Description("74 - Operação de Aquisição sem Incidência da Contribuição")>
    _74_Operação_de_Aquisição_sem_Incidência_da_Contribuição
    <Description("75 - Operação de Aquisição por Substituição Tributária")>
    _75_Operação_de_Aquisição_por_Substituição_Tributária
    <Description("98 - Outras Operações de Entrada")>
    _98_Outras_Operações_de_Entrada
    <Description("99 - Outras Operações")>
    _99_Outras_Operações
End Enum
