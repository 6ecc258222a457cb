' Global, process-wide references to the application's forms and two helper objects, plus a Win32
' SetParent import. Fields declared without New hold Nothing until some caller assigns them.
' Fields declared with New are built when the module first initializes. Those are the two helpers,
' the alphanumeric keyboard, client list, product search and progress-bar forms. Every caller
' shares the same instances, so a form stored here is reused until it is replaced.
Imports System.Runtime.InteropServices

Module mdl_formularios

    Public formSelecaoTabela As frm_tabela_precos
    Public formSelecaoPlanoConta As frm_selecao_plano_conta_tree
    Public formHappyHour As frm_happy_hour
    Public formQrCodeAppEvraFen As frm_evrafen_app_qrcode


    'Cadastro Operadores
    Public form_login_vendas As frm_teclado_senha_acesso
    Public form_clientes_pesquisa As frm_clientes_pesquisa
    Public form_operadores_perfil As frm_operadores_perfil
    Public form_operadores_cadastro As frm_operadores_cadastro
    Public form_operadores_cadastro_novo As frm_operadores_cadastro_novo
    Public form_operadores_cadastro_senha As frm_operadores_cadastro_senha
    Public form_cadastro_setores_impressao As frm_cadastro_setor_impressao
    Public form_cadastro_unidades As frm_cadastro_unidades
    Public form_cadastro_grupo_subgrupo As frm_cadastro_grupo_subgrupo

    Public form_cadastro_editar_grupo_subgrupo As frm_cadastro_editar_grupo_subgrupo

    Public form_cadastro_grupo_subgrupo_Ordenacao As frm_cadastro_grupo_subgrupo_ordenacao
    Public form_cadastro_grupo_subgrupo_ecommerce As frm_cadastro_grupo_subgrupo_ecommerce

    Public form_cadastro_grupo_fiscal As frm_cadastro_grupo_fiscal
    Public form_teclado_alfanumerico As frm_teclado_alfanumerico

    ''' <summary>
    ''' Each ICMS-numbered field has its own form type; combined names such as 201_202_203 and
    ''' 40_41_50 use one form type for several codes.
    ''' </summary>
    Public form_cadastro_grupo_fiscal_Icms_00 As frm_cadastro_grupo_fiscal_Icms_00
    Public form_cadastro_grupo_fiscal_Icms_101 As frm_cadastro_grupo_fiscal_Icms_101
    Public form_cadastro_grupo_fiscal_Icms_102 As frm_cadastro_grupo_fiscal_Icms_102
    Public form_cadastro_grupo_fiscal_Icms_103 As frm_cadastro_grupo_fiscal_Icms_103
    Public form_cadastro_grupo_fiscal_Icms_20 As frm_cadastro_grupo_fiscal_Icms_20
    Public form_cadastro_grupo_fiscal_Icms_201_202_203 As frm_cadastro_grupo_fiscal_Icms_201_202_203
    Public form_cadastro_grupo_fiscal_Icms_30 As frm_cadastro_grupo_fiscal_Icms_30
    Public form_cadastro_grupo_fiscal_Icms_40_41_50 As frm_cadastro_grupo_fiscal_Icms_40_41_50
    Public form_cadastro_grupo_fiscal_Icms_51 As frm_cadastro_grupo_fiscal_Icms_51
    Public form_cadastro_grupo_fiscal_Icms_60 As frm_cadastro_grupo_fiscal_Icms_60
    Public form_cadastro_grupo_fiscal_Icms_70 As frm_cadastro_grupo_fiscal_Icms_70
    Public form_cadastro_grupo_fiscal_Icms_90 As frm_cadastro_grupo_fiscal_Icms_90

    Public form_cadastro_grupo_fiscal_Icms_10 As frm_cadastro_grupo_fiscal_Icms_10
    Public form_cadastro_grupo_fiscal_Icms_300 As frm_cadastro_grupo_fiscal_Icms_300
    Public form_cadastro_grupo_fiscal_Icms_400 As frm_cadastro_grupo_fiscal_Icms_400
    Public form_cadastro_grupo_fiscal_Icms_500 As frm_cadastro_grupo_fiscal_Icms_500
    Public form_cadastro_grupo_fiscal_Icms_900 As frm_cadastro_grupo_fiscal_Icms_900

    Public form_cadastro_grupo_fiscal_base_calculo As frm_cadastro_grupo_fiscal_base_calculo
    Public form_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99 As frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99

    Public form_cadastro_imposto_codigo_ncm As frm_cadastro_imposto_codigo_ncm
    Public form_cadastro_imposto_codigo_cest As frm_cadastro_imposto_codigo_cest
    Public form_cadastro_imposto_codigo_cfop As frm_cadastro_imposto_codigo_cfop

    Public form_cadastro_produto As frm_cadastro_produto
    Public form_cadastro_grupo_subgrupo_selecao As frm_cadastro_grupo_subgrupo_selecao

    'cadastro_produtos
    Public form_cadastro_produto_ordenacao As frm_cadastro_produto_ordenacao
    Public form_cadastro_produto_adicional As frm_cadastro_produto_adicional
    Public form_cadastro_produto_obrigatorio As frm_cadastro_produto_obrigatorio
    Public form_cadastro_produto_pizza_montagem As frm_cadastro_produto_pizza_montagem
    Public form_cadastro_produto_combo_montagem As frm_cadastro_produto_combo_montagem
    Public form_cadastro_produto_desconto As frm_cadastro_produto_desconto
    Public form_cadastro_formas_recebimento As frm_cadastro_formas_pagamento
    Public form_cadastro_produto_observacao As frm_cadastro_produto_observacao
    Public form_cadastro_produto_grupo_observacao As frm_cadastro_produto_grupo_observacao

    ' Cadastro Cliente
    Public funcoesLocais As New cls_funcoes_locais
    Public funcoesCadastros As New Operacoes

    Public form_clientes_cadastro As frm_clientes_cadastro
    Public form_clientes_cadastro_novo As frm_clientes_cadastro_novo

    ''' <summary>
    ''' Unlike the Nothing-valued fields around them, these three forms are constructed eagerly. If
    ''' one is closed after a modeless Show, the field still points at the disposed instance.
    ''' </summary>
    Public form_teclado_alfa As New frm_teclado_cadastro_alfanumerico
    Public form_clientes_listagem As New frm_clientes_listagem
    Public form_produtos_procura As New frm_pesquisa_produtos

    Public form_vincular_cardapio_comanda As frm_vincular_cardapio_comanda
    ' Cadastro dos Produtos do Ecommerce
    Public form_produtos_cardapio_digital As frm_produtos_cardapio_digital

    Public form_cadastro_produto_cardapio_setor As frm_cadastro_produto_cardapio_setor

    ' Escolher empresas quando existir mais de uma empresa cadastrada
    Public form_selecao_empresas As frm_selecao_empresa_novo

    ''' <summary>
    ''' Win32 SetParent re-parents the child window handle under the new parent handle. It returns
    ''' the previous parent, or IntPtr.Zero on failure.
    ''' </summary>
    <DllImport("user32", EntryPoint:="SetParent")>
    Public Function SetParent(ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' One eagerly created progress-bar instance, reused by every caller through this field.
    ''' </summary>
    Public form_barra_progresso As New frm_barra_progresso

End Module
