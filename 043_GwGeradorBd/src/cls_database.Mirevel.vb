' Builds one long text out of repeated CriaQueryProcedure calls for the mirevel table and hands it
' to RealizaConecaoMysqlDataTable on the local connection. Each call passes the table name, a
' column name and a type, which is usually an Enuns.TipoCampoTabela member. Most calls also pass a
' number, and some add a fifth value. The returned text is appended to superQuery, which is
' declared outside this method. The text is sent in four pieces: the first three sends are each
' followed by a plain assignment that restarts superQuery, and the last send is followed by
' clearing it. With On Error Resume Next in force, a failure in any call or send does not stop the
' statements after it.
Imports GwEnum
Imports CytaRio
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports Ionic.Zip


Partial Public Class cls_database


    ''' <summary>
    ''' Adds every option column of mirevel by joining the text from CriaQueryProcedure into
    ''' superQuery and sending it to the local "evrafen" database in four batches. Each batch is
    ''' run by RealizaConecaoMysqlDataTable, and after that superQuery is started again from
    ''' scratch.
    ''' </summary>
    Sub mirevel()
        ' With this in force, a run-time error in any statement, including a failed send, is
        ' skipped and execution continues with the next statement. Every remaining batch is still
        ' built and sent, and the reset on the last line still runs, so no exception from this
        ' method reaches the caller.
        On Error Resume Next
        ' _statusTexto is assigned once here, before any text is built, and is not changed again
        ' while the four sends run.
        _statusTexto = "Tabela Gw Configuração..."

        'tabela mirevel
        superQuery += CriaQueryProcedure("mirevel", "", 8, 0, "")
        ' These three calls pass the literal 0 as the type argument where later calls name an
        ' Enuns.TipoCampoTabela member, so they get the type whose value is 0; renumbering that
        ' enum would change what they produce.
        superQuery += CriaQueryProcedure("mirevel", "nfce_contingencia", 0, 1)
        superQuery += CriaQueryProcedure("mirevel", "nfce_via_estabelecimento", 0, 1)
        superQuery += CriaQueryProcedure("mirevel", "imprimir_compravante_transferencia", 0, 1)
        ' The checkbox calls from here down to pedir_senha_atendente all pass 1 as the number and
        ' give no fifth argument, so CriaQueryProcedure's declared default for that parameter
        ' applies to each of them.
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_ativo", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_reabertura", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_exclusao", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_transferencia", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_cancelamento_cupom", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_espera_balcao", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_agrupamento", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_cancelamento_lancamento", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_desconto", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_sem_servico", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_desagrupamento", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_finaliza_delivery", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_expedicao", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_cancela_expedicao", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "gerente_virtual_ocorrencia", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "pedir_senha_atendente", Enuns.TipoCampoTabela.checkbox, 1)
        ' Passes the decimal type with 0 as the number and no fifth argument;
        ' percentual_servico_balcao and porcentagem_balcao_pdv further down use the same shape.
        superQuery += CriaQueryProcedure("mirevel", "limite_pendura", Enuns.TipoCampoTabela.decimal, 0)
        ' Text settings use the mediumtext type with numbers such as 0, 100, 200, 300 or 500. What
        ' that number controls is decided inside CriaQueryProcedure, not here.
        superQuery += CriaQueryProcedure("mirevel", "ecommerce_subgrupo_principal", Enuns.TipoCampoTabela.mediumtext, 100)
        ' Unlike the checkboxes above, this one supplies a fifth argument of 1. Later checkboxes
        ' vary between passing 1, 0, nothing, or the quoted "1" used for backup.
        superQuery += CriaQueryProcedure("mirevel", "pendente_exportacao", Enuns.TipoCampoTabela.checkbox, 1, 1)
        ' The fifth argument here is "LAYOUT1" with no space, which differs from the "LAYOUT 1"
        ' text passed later for layout_lista_lancamento_produtos and
        ' delivery_layout_lista_pedidos.
        superQuery += CriaQueryProcedure("mirevel", "layout_impressao_pedido", Enuns.TipoCampoTabela.mediumtext, 100, "LAYOUT1")
        superQuery += CriaQueryProcedure("mirevel", "mapa_key", Enuns.TipoCampoTabela.mediumtext, 200)
        ' mapa_provedor receives a text fifth argument naming a provider; mapa_opcao in the last
        ' batch is a separate setting with its own text value.
        superQuery += CriaQueryProcedure("mirevel", "mapa_provedor", Enuns.TipoCampoTabela.mediumtext, 100, "MICROSOFT_BING")
        superQuery += CriaQueryProcedure("mirevel", "portaria_obrigar_doc", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "delivery_pedir_atendente", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "delivery_layout_pedido", Enuns.TipoCampoTabela.mediumtext, 100, "LAYOUT1")
        superQuery += CriaQueryProcedure("mirevel", "delivery_layout_expedicao", Enuns.TipoCampoTabela.mediumtext, 100, "LAYOUT1")
        superQuery += CriaQueryProcedure("mirevel", "cartao_entregar_mesa", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "taxa_cupom_acrescimo", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "servico_cupom_acrescimo", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "restringir_mesa_sem_servico", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "fechamento_somente_bordero", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "nfe_reduz_base_pis", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "opcao_identificacao_balcao", Enuns.TipoCampoTabela.mediumtext, 100, "TELEFONE")
        superQuery += CriaQueryProcedure("mirevel", "repetir_cabecalho", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "recibo_resumido", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 25/03/2020
        superQuery += CriaQueryProcedure("mirevel", "nao_preencher_valor_baixa", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 03/04/2020
        superQuery += CriaQueryProcedure("mirevel", "exportar_cadastros_versao_antiga", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 07/04/2020
        superQuery += CriaQueryProcedure("mirevel", "nfe_monitorar", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 08/04/2020 
        superQuery += CriaQueryProcedure("mirevel", "nfe_monitorar_ciencia", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 29/11/2021
        superQuery += CriaQueryProcedure("mirevel", "auto_atendimento_mesa", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 03/10/2022
        superQuery += CriaQueryProcedure("mirevel", "auto_atendimento_mesa_validacao", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 16/08/2023
        superQuery += CriaQueryProcedure("mirevel", "auto_atendimento_notifica_baixa_na_mesa", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 01/12/2021
        superQuery += CriaQueryProcedure("mirevel", "financeiro_permitir_comissao", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 21/10/2022
        superQuery += CriaQueryProcedure("mirevel", "delivery_nao_despachar_mktplace", Enuns.TipoCampoTabela.checkbox, 1)
        'acrescentado em 01/05/2023
        superQuery += CriaQueryProcedure("mirevel", "backup_hora_inicial", Enuns.TipoCampoTabela.datahora, 0, "2011-01-01 08:00:00")
        ' Both date-time settings pass the same fixed date-time text, written year first, as the
        ' fifth argument, and both use 0 as the number.
        superQuery += CriaQueryProcedure("mirevel", "backup_ultimo", Enuns.TipoCampoTabela.datahora, 0, "2011-01-01 08:00:00")
        superQuery += CriaQueryProcedure("mirevel", "backup_copia", Enuns.TipoCampoTabela.mediumtext, 200)
        superQuery += CriaQueryProcedure("mirevel", "backup_provedor_ativa", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "backup_provedor", Enuns.TipoCampoTabela.mediumtext, 100, "GOOGLE DRIVER")
        superQuery += CriaQueryProcedure("mirevel", "backup_provedor_user", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "backup_provedor_password", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "backup_provedor_token", Enuns.TipoCampoTabela.mediumtext, 200)
        superQuery += CriaQueryProcedure("mirevel", "backup_ftp_ativa", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "backup_ftp_caminho", Enuns.TipoCampoTabela.mediumtext, 200)
        superQuery += CriaQueryProcedure("mirevel", "backup_ftp_user", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "backup_ftp_password", Enuns.TipoCampoTabela.mediumtext, 100)
        ' backup_ftp_porta is the only integer setting in the first batch. Its number is 20, and
        ' its fifth argument is the quoted text "21" rather than a bare number.
        superQuery += CriaQueryProcedure("mirevel", "backup_ftp_porta", Enuns.TipoCampoTabela.integer, 20, "21")
        superQuery += CriaQueryProcedure("mirevel", "backup_log_ativa", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "backup_erro_ativa", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "backup_erro_ddd", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "backup_erro_telefone", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "backup_erro_email", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "backup_diretorio_padrao", Enuns.TipoCampoTabela.mediumtext, 100, "C:/EvraFen/Backup/Semanal")
        ' Closes the run of backup settings; every backup checkbox from backup_provedor_ativa
        ' onward passes 1 with no fifth argument.
        superQuery += CriaQueryProcedure("mirevel", "backup_nao_realizar_content", Enuns.TipoCampoTabela.checkbox, 1)
        'configuração da central de mensagens
        superQuery += CriaQueryProcedure("mirevel", "whatsapp_gerencia", Enuns.TipoCampoTabela.checkbox, 1)
        ' whatsapp_gerencia_ddd and whatsapp_gerencia_telefone repeat the pairing of
        ' backup_erro_ddd and backup_erro_telefone: two mediumtext settings with 100 each and no
        ' fifth argument.
        superQuery += CriaQueryProcedure("mirevel", "whatsapp_gerencia_ddd", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "whatsapp_gerencia_telefone", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "cardapio_externo", Enuns.TipoCampoTabela.checkbox, 1)
        ' cardapio_caminho passes 500, the largest number given to any text setting in this
        ' method.
        superQuery += CriaQueryProcedure("mirevel", "cardapio_caminho", Enuns.TipoCampoTabela.mediumtext, 500)
        superQuery += CriaQueryProcedure("mirevel", "estoque_padrao", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "delivery_nao_notifica_ocorrencia", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "erp_entidade", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "erp_usuario", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "erp_senha", Enuns.TipoCampoTabela.mediumtext, 100)
        ' Passes a text fifth argument. It is followed by a run of financeiro checkboxes that each
        ' pass 1 as the number and an explicit 0 as the fifth argument.
        superQuery += CriaQueryProcedure("mirevel", "financeiro_modelo_trava", Enuns.TipoCampoTabela.mediumtext, 100, "DESATIVADO")
        superQuery += CriaQueryProcedure("mirevel", "financeiro_competencia_menor", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "financeiro_competencia_maior", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "financeiro_vencimento_menor", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "financeiro_vencimento_maior", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "financeiro_baixa_menor", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "financeiro_baixa_maior", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "financeiro_relatorio_simulado", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "delivery_expedicao_etiqueta", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "delivery_expedicao_etiqueta_qtd", Enuns.TipoCampoTabela.checkbox, 2, 0)
        ' These two calls stop after the type argument, so the number and the fifth argument both
        ' take CriaQueryProcedure's declared defaults.
        superQuery += CriaQueryProcedure("mirevel", "delivery_expedicao_etiqueta_modelo", Enuns.TipoCampoTabela.mediumtext)
        superQuery += CriaQueryProcedure("mirevel", "delivery_expedicao_etiqueta_impressora", Enuns.TipoCampoTabela.mediumtext)
        superQuery += CriaQueryProcedure("mirevel", "portaria_pre_cadastro", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "portaria_vincular_mesa", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "portaria_vincular_dependente", Enuns.TipoCampoTabela.checkbox, 1, 0)
        ' Unlike its neighbours, backup passes its fifth argument as the quoted text "1" instead
        ' of a bare number.
        superQuery += CriaQueryProcedure("mirevel", "backup", Enuns.TipoCampoTabela.checkbox, 1, "1")
        superQuery += CriaQueryProcedure("mirevel", "ftp1", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "ftp2", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "ftp3", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "delivery_nao_controlar_area", Enuns.TipoCampoTabela.checkbox, 1, 0)
        ' The four recibo settings and pendura_padrao_sem_debito pass 1 as the fifth argument,
        ' while the checkboxes just above pass 0.
        superQuery += CriaQueryProcedure("mirevel", "recibo_balcao", Enuns.TipoCampoTabela.checkbox, 1, 1)
        superQuery += CriaQueryProcedure("mirevel", "recibo_mesa", Enuns.TipoCampoTabela.checkbox, 1, 1)
        superQuery += CriaQueryProcedure("mirevel", "recibo_cartao", Enuns.TipoCampoTabela.checkbox, 1, 1)
        superQuery += CriaQueryProcedure("mirevel", "recibo_delivery", Enuns.TipoCampoTabela.checkbox, 1, 1)
        superQuery += CriaQueryProcedure("mirevel", "pendura_padrao_sem_debito", Enuns.TipoCampoTabela.checkbox, 1, 1)
        ' The four tabela_preco settings are plain mediumtext calls with 100 and no fifth
        ' argument.
        superQuery += CriaQueryProcedure("mirevel", "delivery_tabela_preco_nome", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "balcao_tabela_preco", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "cartao_tabela_preco", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "mesa_tabela_preco", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "portaria_receber_entrada", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "habilitar_servico_balcao", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "nao_imprimir_preco_zero_expedicao", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "percentual_servico_balcao", Enuns.TipoCampoTabela.decimal, 0)
        ' These two checkboxes pass 0 as the number instead of 1 and give no fifth argument.
        ' servico_balcao_pdv, the first two estacionamento settings and
        ' financeiro_permitir_altera_contas_vinculadas use the same shape.
        superQuery += CriaQueryProcedure("mirevel", "compras_obrigatorio_numero_pedido", Enuns.TipoCampoTabela.checkbox, 0)
        superQuery += CriaQueryProcedure("mirevel", "permitir_plano_pai", Enuns.TipoCampoTabela.checkbox, 0)
        superQuery += CriaQueryProcedure("mirevel", "observacao_separada", Enuns.TipoCampoTabela.checkbox, 1, 1)
        superQuery += CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_perdas", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "layout_lista_lancamento_produtos", Enuns.TipoCampoTabela.mediumtext, 100, "LAYOUT 1")
        superQuery += CriaQueryProcedure("mirevel", "auto_aceitar_pagamento", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "delivery_layout_lista_pedidos", Enuns.TipoCampoTabela.mediumtext, 100, "LAYOUT 1")
        ' bi_habilita is the last setting of the first batch. bi_diretorio, which belongs with it
        ' by name, lands in the second batch only because the send comes between them.
        superQuery += CriaQueryProcedure("mirevel", "bi_habilita", Enuns.TipoCampoTabela.checkbox, 1)
        ' First send. It carries everything appended since the method began, together with
        ' whatever superQuery held on entry, because the first append used +=. The text goes as a
        ' single string with the Local connection type, an empty third argument and "evrafen", and
        ' nothing is read back from the call.
        RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        ' A plain assignment rather than += starts the second batch, so the text already sent is
        ' not sent again. Changing this to += would resend the whole first batch, and moving a
        ' call across this line moves it into the other batch.
        superQuery = CriaQueryProcedure("mirevel", "bi_diretorio", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "excluir_pagamento_conciliacao", Enuns.TipoCampoTabela.checkbox, 1)
        'csv4_servico_balcao_pdv
        superQuery += CriaQueryProcedure("mirevel", "servico_balcao_pdv", Enuns.TipoCampoTabela.checkbox, 0)
        ' Pairs with the checkbox on the line above and uses the decimal-with-0 shape of
        ' percentual_servico_balcao.
        superQuery += CriaQueryProcedure("mirevel", "porcentagem_balcao_pdv", Enuns.TipoCampoTabela.decimal, 0)
        'csv4_exibir_recibo_modulo
        superQuery += CriaQueryProcedure("mirevel", "recibo_exibir_modulo", Enuns.TipoCampoTabela.checkbox, 1, 1)
        ' Passes an explicit 0 as the fifth argument, while recibo_exibir_modulo just above passes
        ' 1.
        superQuery += CriaQueryProcedure("mirevel", "recibo_exibir_codigo_barras", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "bi_diretorio_compras", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "bi_diretorio_contas", Enuns.TipoCampoTabela.mediumtext, 100)
        superQuery += CriaQueryProcedure("mirevel", "bi_arquivo_acumulado", Enuns.TipoCampoTabela.checkbox, 1)
        'csv4_cartao_qtd_pessoas
        superQuery += CriaQueryProcedure("mirevel", "cartao_qtd_pessoas", Enuns.TipoCampoTabela.checkbox, 1)
        superQuery += CriaQueryProcedure("mirevel", "descricao_modulo", Enuns.TipoCampoTabela.mediumtext, 100)
        'csv4_senha_mesa_cartao_nao_finalizado
        superQuery += CriaQueryProcedure("mirevel", "senha_mesa_cartao_nao_finalizado", Enuns.TipoCampoTabela.checkbox, 1, 0)
        'csv4_destacar_auto_producao
        superQuery += CriaQueryProcedure("mirevel", "destacar_auto_producao", Enuns.TipoCampoTabela.checkbox, 1, 0)
        'csv4_nao_permitir_data_emissao_superior
        superQuery += CriaQueryProcedure("mirevel", "nao_permitir_data_emissao_superior", Enuns.TipoCampoTabela.checkbox, 1, 0)
        'estoque_loja_destino_solicitacao
        superQuery += CriaQueryProcedure("mirevel", "estoque_loja_destino_solicitacao", Enuns.TipoCampoTabela.checkbox, 1, 0)
        'estoque_ocultar_und_compra_solicitacao
        superQuery += CriaQueryProcedure("mirevel", "estoque_ocultar_und_compra_solicitacao", Enuns.TipoCampoTabela.checkbox, 1, 0)
        'estoque_solicitacao_nao_aceita_mesma_loja
        superQuery += CriaQueryProcedure("mirevel", "estoque_solicitacao_nao_aceita_mesma_loja", Enuns.TipoCampoTabela.checkbox, 1, 0)
        'ERP INFORMAÇÕES
        superQuery += CriaQueryProcedure("mirevel", "erp_data_base", Enuns.TipoCampoTabela.mediumtext, 0, "DATA PEDIDO")
        'CONFIGURAÇÕES FISCAIS
        superQuery += CriaQueryProcedure("mirevel", "regime_tributario", Enuns.TipoCampoTabela.mediumtext, 0)
        ' The three nfse settings use the integer type with 0 as the number and no fifth argument,
        ' unlike backup_ftp_porta, which passes both 20 and a text value.
        superQuery += CriaQueryProcedure("mirevel", "nfse_serie", Enuns.TipoCampoTabela.integer, 0)
        superQuery += CriaQueryProcedure("mirevel", "nfse_numero", Enuns.TipoCampoTabela.integer, 0)
        superQuery += CriaQueryProcedure("mirevel", "nfse_lote", Enuns.TipoCampoTabela.integer, 0)
        ' Second send, with the same arguments as the first. Because On Error Resume Next is
        ' active, a failure here still lets the third and fourth batches be built and sent.
        RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        'FIDELIDADE
        superQuery = CriaQueryProcedure("mirevel", "fidelidade_app", Enuns.TipoCampoTabela.mediumtext, 0)
        ' fidelidade_chave_api passes 300, while the other fidelidade text settings in this batch
        ' pass 0 as their number.
        superQuery += CriaQueryProcedure("mirevel", "fidelidade_chave_api", Enuns.TipoCampoTabela.mediumtext, 300)
        superQuery += CriaQueryProcedure("mirevel", "fidelidade_ativo", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "fidelidade_gerar_credito_auto", Enuns.TipoCampoTabela.checkbox, 1, 0)
        superQuery += CriaQueryProcedure("mirevel", "fidelidade_url", Enuns.TipoCampoTabela.mediumtext, 0)
        superQuery += CriaQueryProcedure("mirevel", "fidelidade_base_calculo", Enuns.TipoCampoTabela.mediumtext, 0)
        superQuery += CriaQueryProcedure("mirevel", "fidelidade_tipo_pontuacao", Enuns.TipoCampoTabela.mediumtext, 0)
        ' nfce_off is sent with the fidelidade settings. Which batch a setting lands in depends
        ' only on its position between an assignment and the next send.
        superQuery += CriaQueryProcedure("mirevel", "nfce_off", Enuns.TipoCampoTabela.checkbox, 1, 0)
        ' Third send; the assignment that follows begins the fourth and last batch.
        RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        'ESTACIONAMENTO
        superQuery = CriaQueryProcedure("mirevel", "estacionamento_habilitado", Enuns.TipoCampoTabela.checkbox, 0)
        ' Like the line above, this checkbox passes 0 as the number and no fifth argument.
        superQuery += CriaQueryProcedure("mirevel", "estacionamento_habilitar_comprovante", Enuns.TipoCampoTabela.checkbox, 0)
        superQuery += CriaQueryProcedure("mirevel", "estacionamento_empresa", Enuns.TipoCampoTabela.mediumtext, 300)
        superQuery += CriaQueryProcedure("mirevel", "estacionamento_chave_key", Enuns.TipoCampoTabela.mediumtext, 300)
        superQuery += CriaQueryProcedure("mirevel", "estacionamento_application_id", Enuns.TipoCampoTabela.mediumtext, 300)
        ' estacionamento_solicitar_veiculo is a text setting with 0 as its number, unlike the
        ' three text settings above it, which pass 300.
        superQuery += CriaQueryProcedure("mirevel", "estacionamento_solicitar_veiculo", Enuns.TipoCampoTabela.mediumtext, 0)
        superQuery += CriaQueryProcedure("mirevel", "financeiro_permitir_altera_contas_vinculadas", Enuns.TipoCampoTabela.checkbox, 0)
        superQuery += CriaQueryProcedure("mirevel", "transferencia_imprimir_resumo_producao", Enuns.TipoCampoTabela.checkbox, 1, 0)
        ' padrao_emissao_nfce passes 20 as the number with a short text fifth argument; it is the
        ' only mediumtext setting in this method given 20.
        superQuery += CriaQueryProcedure("mirevel", "padrao_emissao_nfce", Enuns.TipoCampoTabela.mediumtext, 20, "SEFAZ")
        superQuery += CriaQueryProcedure("mirevel", "focar_tela_venda", Enuns.TipoCampoTabela.checkbox, 1, 0)
        ' mapa_opcao passes 0 as the number and its own text fifth argument, separate from
        ' mapa_provedor in the first batch.
        superQuery += CriaQueryProcedure("mirevel", "mapa_opcao", Enuns.TipoCampoTabela.mediumtext, 0, "OPEN_STREET")
        ' Fourth and final send, carrying only the settings appended since the previous
        ' assignment.
        RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        ' superQuery is emptied after the last send, so a later += on it starts from an empty
        ' string instead of repeating this batch. The first append in this method likewise depends
        ' on whatever value superQuery has on entry.
        superQuery = ""

    End Sub

End Class
