' Holds the application's process-wide state as public module fields: shared service objects,
' license objects and one reference slot per form, so any form or class can reach them without
' passing them along. Main starts the program by building the loading form and running the Windows
' Forms message loop on it. CarregaFormularios creates the service and license objects, so it must
' run before any code reads those fields, otherwise they are Nothing. The form fields are only
' declared here; each stays Nothing until code elsewhere assigns an instance.
Imports System.Runtime.InteropServices
Imports MireVel
Imports CytaRio.Funcoes.EnumFuncoes
Imports TorvaBex
Imports GwCadastro
Imports GwTef
Imports GwTef.Gw
Imports GwLicenca.Gw
Imports GwFidelidadeDll
Imports GwOffice

Module mdl_formularios

    ''' <summary>
    ''' Created by CarregaFormularios; Nothing until that call.
    ''' </summary>
    Public utilitarios As CytaRio.Funcoes

    '#############################################
    '               LICENCAS
    '#############################################

    Public licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Three separate Licenca instances are kept, each created with its own New in
    ''' CarregaFormularios, so state held in one is not seen through the others.
    ''' </summary>
    Public licencaValidacao As GwLicenca.Gw.Licenca
    Public licencaCadastro As GwLicenca.Gw.Licenca

    '#############################################
    '               FUNCOES
    '#############################################

    Public configuracao As MireVel.Configuracao.Funcoes
    ''' <summary>
    ''' These service fields are each filled once by CarregaFormularios and then shared by every
    ''' caller through the module.
    ''' </summary>
    Public funcoesLocais As cls_funcoes_locais
    Public cadastro As GwCadastro.Operacoes
    Public vendasFuncoes As TorvaBex.Vendas
    Public Tef As GwTef.Gw.TefOperacoes
    Public impressor As GwDllImpressor.Impressor
    ''' <summary>
    ''' Neither this field nor GwNfcFuncoes is assigned in CarregaFormularios; they keep their
    ''' default value until other code sets them.
    ''' </summary>
    Public relatorioSelecionado As GwOffice.EnumGw.DescricaoPerfilEnum
    Public GwNfcFuncoes As GwDllNFC.Funcoes

    '#############################################
    '               FORMULARIOS
    '#############################################

    Public formDelalhePedidoCalendario As frm_delivery_detalhe_calendario
    ''' <summary>
    ''' Form slots from here to the end of the list are plain references: declaring them creates
    ''' nothing, so callers must test for Nothing or create the form before using it.
    ''' </summary>
    Public formAutoAtendimentoAtiva As frm_auto_atendimento_ativa
    Public FormPortariaAlteraLimite As frm_portaria_altera_limite
    Public formVinculacaoNfcPendura As GwDllNFC.frm_vinculacao

    Public formDivisaoComissao As frm_divisao_comissao
    Public formDivisaoCupom As frm_divisao_cupom_fiscal
    Public form_controle_licenca_comanda As frm_controle_licenca_app

    Public form_controle_pos_pdv As frm_controle_de_pos
    Public form_visualizacao_foto As frm_visualizar_foto
    ''' <summary>
    ''' Same type as form_teclado_numerico but a separate slot, so two keypad instances can be held
    ''' at the same time.
    ''' </summary>
    Public formTecladoVisualizacao As frm_teclado_numerico

    Public form_Load As frm_load_sistema
    Public form_selecao_modulos As frm_selecao_modulos
    Public form_abertura_caixa As frm_abertura_caixa
    Public form_teclado_numerico As frm_teclado_numerico
    Public form_mesa_cartao_balcao_teclado As frm_mesa_cartao_balcao_teclado
    Public form_mesa_cartao_balcao_touch As frm_mesa_cartao_balcao_touch
    Public form_checagem_emissor As frm_checagem_emissor_fiscal
    Public form_touch_sub_prod_obs As frm_touch_subgrupos_produtos_obs
    Public form_fechamento_caixa As frm_fechamento_caixa
    Public form_teclado_alfa_804_222 As frm_teclado_alfanumerico
    Public form_observacao As frm_observacao
    Public form_procura_produtos As frm_pesquisa_produtos
    Public form_pizza_lancamento_touch As frm_pizza_lancamento_touch
    Public form_pizza_obrigatorio_touch As frm_pizza_obrigatorio_touch
    Public form_pizza_montagem_touch As frm_pizza_montagem_touch
    Public form_pizza_adicionais_touch As frm_pizza_adicionais_touch
    Public form_combo_Lancamento_touch As frm_combo_lancamento
    Public form_combo_montagem_touch As frm_combo_montagem
    Public form_hamburguer_lancamento As frm_hamburguer_lancamento
    Public form_hamburguer_adicionais As frm_hamburguer_adicionais
    Public form_recebimento As frm_recebimento_venda
    Public form_controle_espera As frm_controle_espera
    Public form_controle_troco As frm_controle_troco
    Public form_controle_pagamento_retirada As frm_pagamento_retirada
    Public form_controle_pedura As frm_controle_pendura
    Public form_pendura_acerto_debito As frm_pendura_debito_acerto
    Public form_controle_cupons As frm_cupons_emitidos
    Public form_motivo_cancelamento As frm_motivo_cancelamento
    Public form_menu_fiscal As frm_menu_fiscal
    Public form_fechamento_reimpressao As frm_fechamento_reimpressao
    Public form_menu_elevado As frm_menu_elevado_touch
    Public form_relatorio_base As frm_relatorio_base
    Public form_sms_listagem As frm_sms_listagem
    Public form_barra_progresso As frm_barra_progresso
    Public form_sms_controle_senha_balcao As frm_sms_controle_senha_balcao
    Public form_cardapio_favorito As frm_favoritos_cardapio
    Public form_balcao_teclado As frm_balcao_teclado
    Public form_fechamento_conta As frm_fechamento_conta
    Public form_transferencia As frm_transferncia
    Public form_desbloqueio_lancamento As frm_desbloquear_lancamento
    Public form_controle_repique As frm_controle_repique
    Public form_teclado_lancamento As frm_teclado_lancamento_mesa_cartao
    Public form_agrupar_mesa_cartao As frm_agrupar_mesa_cartao
    Public form_mapa_salao As frm_mapa_salao
    ''' <summary>
    ''' Shares the frm_mapa_salao type with form_mapa_salao; keeping two fields lets two separate
    ''' map instances exist side by side.
    ''' </summary>
    Public form_mapa_salao_teclado As frm_mapa_salao
    Public form_desagrupar_mesa_cartao As frm_desagrupar_mesa_cartao
    Public form_bloquear_cartao As frm_bloquear_cartao
    Public form_pagamento_parcial As frm_pagamento_parcial
    Public form_mapa_configuracao As frm_configuracao_mapa_mesa_cartao
    Public form_controle_clube As frm_controle_clube
    Public form_consulta_consumo As frm_consulta_consumo_cartao
    Public form_portaria_geracao As frm_portaria_geracao
    Public form_portaria_validacao As frm_portaria_validacao
    Public form_cliente_consulta As GwCadastro.frm_clientes_pesquisa
    Public form_cliente_bloqueio As frm_clientes_bloqueio
    Public form_teclado_touch_pesquisa_produto As frm_teclado_touch_pesquisa_produto
    Public form_delivery As frm_delivery
    Public form_cadastro_cliente As frm_cadastro_cliente
    Public form_teclado_qtd_produto As frm_teclado_touch_qtd_produto
    Public form_delivery_finaliza As frm_delivery_finaliza_pedido
    Public form_delivery_expedicao As frm_delivery_expedicao
    Public form_delivery_pedidos As frm_delivery_pedido_realizados
    Public form_delivery_pedidos_realizados As frm_delivery_listagem_pedidos_cliente
    Public form_mesa_cartao_botao_mapa As frm_mesa_cartao_botao_mapa
    Public form_pesquisa_cliente As frm_pesquisa_cliente
    Public form_calculadora As frm_calculadora
    Public form_contador_moedas As frm_contador_moeda
    Public form_clientes_listagem As frm_clientes_listagem
    Public form_resumo_venda As frm_resumo_venda
    Public form_dados_empresa As frm_dados_empresa
    Public form_observacao_edicao As frm_observacao_edicao
    Public form_transferencia_posicao_mesa As frm_transferencia_posicao_mesa
    Public form_impressor_spool As frm_impressor_spool
    Public form_pendura_extrato As frm_pendura_extrato
    Public formBloqueioProduto As frm_bloqueio_produto
    Public formNotificacaoApp As frm_notificacao_app
    Public formRestricaoMes As frm_restringir_mesa_servico
    Public form_gerar_codigo_validacao As frm_gerar_codigo_validacao
    Public form_portaria_vincular_dependente As frm_portaria_vincular_dependente

    ''' <summary>
    ''' Win32 SetParent from user32 makes the window hWndChild a child of hWndNewParent and returns
    ''' the previous parent handle, or IntPtr.Zero on failure. The empty body is required syntax;
    ''' the runtime binds the call to the native export named by the declaration.
    ''' </summary>
    <DllImport("user32")>
    Public Function SetParent(ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr

    End Function

    ''' <summary>
    ''' Two base addresses, one for production and one for a local host; the production one ends in
    ''' a query parameter followed by '=', so a value has to be appended before it is used.
    ''' </summary>
    Public Const urlCardapioDigitalProducao = "http://www.cardapio-digital.example/office/Cardapio/Index/idloja="
    Public Const urlCardapioDigitalDebug = "http://www.localhost/office/Cardapio/"


    ''' <summary>
    ''' Creates the shared service and license objects in one place. Calling it again replaces every
    ''' one of them with a fresh instance, dropping any state the old ones held. It always returns
    ''' True, so the result cannot signal failure; an exception thrown by a constructor propagates
    ''' to the caller instead.
    ''' </summary>
    Public Function CarregaFormularios() As Boolean

        utilitarios = New CytaRio.Funcoes
        licenca = New GwLicenca.Gw.Licenca
        licencaValidacao = New GwLicenca.Gw.Licenca
        licencaCadastro = New GwLicenca.Gw.Licenca
        configuracao = New MireVel.Configuracao.Funcoes
        funcoesLocais = New cls_funcoes_locais
        cadastro = New GwCadastro.Operacoes
        vendasFuncoes = New TorvaBex.Vendas
        Tef = New GwTef.Gw.TefOperacoes
        impressor = New GwDllImpressor.Impressor

        Return True

    End Function

    ''' <summary>
    ''' Application.Run shows form_Load and blocks on its message loop; Main returns only after that
    ''' loop ends, which happens when the form passed to it closes.
    ''' </summary>
    Public Sub Main()

        ' The instance is stored in the module field before the loop starts, so other code can
        ' reach the loading form through form_Load while it is open.
        form_Load = New frm_load_sistema
        Application.Run(form_Load)

    End Sub

End Module
