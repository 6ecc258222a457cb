' Defines three table layouts for the evrafen database, one per Public Sub of the partial
' cls_database class. Each Sub sets the shared _statusTexto label, then appends one
' utilitarios.CriaQueryProcedure fragment per entry to the shared superQuery field. It adds an
' entry with an empty field name and the tabela kind first, then one entry per column, and for two
' of the tables a closing run of chaves entries that repeat column names. The accumulated text is
' run through utilitarios.RealizaConecaoMysqlDataTable and superQuery is then emptied, so the Subs
' can run in any order provided superQuery is empty when each one starts.
Imports CytaRio

Partial Public Class cls_database
    ''' <summary>
    ''' Builds the monthly sales dashboard layout: eleven columns followed by four chaves entries
    ''' naming idloja, data_base, mes_ano and guid as its key set.
    ''' </summary>
    Public Sub gw_dashboard_vendas_mes()
        ' Any exception in an append or in the execution is swallowed and the next line runs. If a
        ' CriaQueryProcedure call throws, the += never assigns, so that entry is silently left out
        ' of the script and the caller gets no sign of it.
        On Error Resume Next
        ' Set before any text is built, so anything reading _statusTexto while this Sub runs sees
        ' this table's label.
        _statusTexto = "Tabela Gw GwDashboardVendasMes..."
        ' The tabela entry has an empty field name and length 0 and must be the first fragment
        ' appended; every column entry that follows uses the same table name string.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "", GwEnum.Enuns.TipoCampoTabela.tabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "idloja", GwEnum.Enuns.TipoCampoTabela.inteiro, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "fantasia", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "razao", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        ' data_base uses the data kind with length 0, as do the decimal_ columns below; only the
        ' texto and inteiro columns here pass a nonzero length.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "data_base", GwEnum.Enuns.TipoCampoTabela.data, 0, "", False)
        ' The period is stored twice, once as text in mes_ano and once as the integer pair mes and
        ' ano. Only mes_ano, not mes or ano, appears among the chaves entries below.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "mes_ano", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "mes", GwEnum.Enuns.TipoCampoTabela.inteiro, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "ano", GwEnum.Enuns.TipoCampoTabela.inteiro, 20, "", False)
        ' valor and pessoa_valor are the two decimal_ columns, both passed with length 0 and no
        ' default.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "valor", GwEnum.Enuns.TipoCampoTabela.decimal_, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "pessoa_qtd", GwEnum.Enuns.TipoCampoTabela.inteiro, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "pessoa_valor", GwEnum.Enuns.TipoCampoTabela.decimal_, 0, "", False)
        ' guid is a texto column with length 0, unlike the other texto columns in this table,
        ' which pass 100.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "guid", GwEnum.Enuns.TipoCampoTabela.texto, 0, "", False)
        ' Key entries come after all columns and reuse names already declared above. Renaming a
        ' key column means editing both its column line and its chaves line, or the two will no
        ' longer match.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "idloja", GwEnum.Enuns.TipoCampoTabela.chaves, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "data_base", GwEnum.Enuns.TipoCampoTabela.chaves, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "mes_ano", GwEnum.Enuns.TipoCampoTabela.chaves, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_mes", "guid", GwEnum.Enuns.TipoCampoTabela.chaves, 0, "", False)
        ' Runs the whole accumulated script in one call, on the default connection, against
        ' evrafen.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        ' Because errors resume at the next line, this reset runs even when execution failed. That
        ' keeps a failed table's text from being prefixed to the next Sub's script.
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Builds the register configuration layout as seventy-three columns with no chaves entries, so
    ''' no key set is passed for this table. Most columns carry a default as the fifth argument.
    ''' </summary>
    Public Sub gw_config_cx()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwConfigCx..."
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "", GwEnum.Enuns.TipoCampoTabela.tabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "terminal_lancamento", GwEnum.Enuns.TipoCampoTabela.numero, 1, "", False)
        ' Text defaults such as BALCAO are passed as quoted strings. Numeric defaults further down
        ' are passed as bare integers in some places and quoted digits in others.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "painel_senha_modulo", GwEnum.Enuns.TipoCampoTabela.texto, 100, "BALCAO", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "painel_controle", GwEnum.Enuns.TipoCampoTabela.texto, 100, "Nº CONTROLE", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "painel_tela", GwEnum.Enuns.TipoCampoTabela.texto, 100, "FULL", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balancao_automatica", GwEnum.Enuns.TipoCampoTabela.texto, 100, "BALANCA NORMAL", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balancao_numero", GwEnum.Enuns.TipoCampoTabela.inteiro, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balancao_codigo_produto", GwEnum.Enuns.TipoCampoTabela.inteiro, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balancao_descricao_produto", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        ' The five balancao_exibir and related flag columns share the same shape: numero kind,
        ' length 1, default 1.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balancao_exibir_peso", GwEnum.Enuns.TipoCampoTabela.numero, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balancao_exibir_unitario", GwEnum.Enuns.TipoCampoTabela.numero, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balancao_exibir_total", GwEnum.Enuns.TipoCampoTabela.numero, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balancao_numeracao_automatica", GwEnum.Enuns.TipoCampoTabela.numero, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balancao_imprimir_comanda", GwEnum.Enuns.TipoCampoTabela.numero, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "mt_ip", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "area_controle_painel", GwEnum.Enuns.TipoCampoTabela.texto, 100, "LOJA", False)
        ' The three obs_lancamento flags are numero with length 1, like their neighbours, but pass
        ' an empty default where nearby numero flags pass 0 or 1.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balcao_obs_lancamento", GwEnum.Enuns.TipoCampoTabela.numero, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "delivery_obs_lancamento", GwEnum.Enuns.TipoCampoTabela.numero, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "mesa_obs_lancamento", GwEnum.Enuns.TipoCampoTabela.numero, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "delivery_expedicao_etiqueta", GwEnum.Enuns.TipoCampoTabela.numero, 1, 0, False)
        ' The quantity takes length 2 where the flag on the line above takes 1; both default to 0.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "delivery_expedicao_etiqueta_qtd", GwEnum.Enuns.TipoCampoTabela.numero, 2, 0, False)
        ' The label model and printer columns are texto with length 0, in contrast to the 100 used
        ' by most texto columns in this table.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "delivery_expedicao_etiqueta_modelo", GwEnum.Enuns.TipoCampoTabela.texto, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "delivery_expedicao_etiqueta_impressora", GwEnum.Enuns.TipoCampoTabela.texto, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "layout_guardiao_web", GwEnum.Enuns.TipoCampoTabela.texto, 0, "LAYOUT2", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "selecionar_todos_itens_no_lancamento", GwEnum.Enuns.TipoCampoTabela.numero, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "habilitar_multi_sat", GwEnum.Enuns.TipoCampoTabela.numero, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "chave_licenca_gw", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "razao_social_multi_sat", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cnpj_multi_sat", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "ie_multi_sat", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "im_multi_sat", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "idloja_multi_sat", GwEnum.Enuns.TipoCampoTabela.inteiro, 0, "", False)
        ' impressora_colunas defaults to 48 with length 2.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "impressora_colunas", GwEnum.Enuns.TipoCampoTabela.numero, 2, 48, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "ignorar_especiais", GwEnum.Enuns.TipoCampoTabela.numero, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balanca_preco_fixo", GwEnum.Enuns.TipoCampoTabela.numero, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balanca_codigo_preco_fixo", GwEnum.Enuns.TipoCampoTabela.inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balanca_exibir_totais_pedido", GwEnum.Enuns.TipoCampoTabela.numero, 1, "", False)
        ' mt_porta is numero with length 0 and default 1001; mt_ip above and mt_protocolo below
        ' are its texto companions.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "mt_porta", GwEnum.Enuns.TipoCampoTabela.numero, 0, 1001, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "kds_tempo_preparo_padrao", GwEnum.Enuns.TipoCampoTabela.numero, 0, 40, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "kds_setor", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        ' The default here is the quoted "1" rather than the bare 1 used by other flag columns;
        ' both forms go through the same fifth parameter.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "kds_tocar_som", GwEnum.Enuns.TipoCampoTabela.numero, 1, "1", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "kds_som_selecionado", GwEnum.Enuns.TipoCampoTabela.texto, 100, "ALTO_1", False)
        ' kds_qtd_repete_som passes length 10, the largest length given to any numero column in
        ' this table.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "kds_qtd_repete_som", GwEnum.Enuns.TipoCampoTabela.numero, 10, "1", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "mt_protocolo", GwEnum.Enuns.TipoCampoTabela.texto, 0, "VT100", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "nfce_off", GwEnum.Enuns.TipoCampoTabela.numero, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_ativar_parcelamento", GwEnum.Enuns.TipoCampoTabela.numero, 1, 0, False)
        ' tef_tipo_parcelamento and tef_pagamento_pix below are texto columns limited to 20 with
        ' text defaults.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_tipo_parcelamento", GwEnum.Enuns.TipoCampoTabela.texto, 20, "ESTABELECIMENTO", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_qtd_parcelas", GwEnum.Enuns.TipoCampoTabela.numero, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_pagamento_pix", GwEnum.Enuns.TipoCampoTabela.texto, 20, "OPCIONAL", False)
        ' habilita_mult_nfce uses length 2, unlike the length 1 given to the other on/off style
        ' columns.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "habilita_mult_nfce", GwEnum.Enuns.TipoCampoTabela.numero, 2, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "chave_licenca_nfce_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "id_loja_nfce_mult", GwEnum.Enuns.TipoCampoTabela.numero, 20, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "fantasia_nfce_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "razao_nfce_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cnpj_nfce_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "ie_nfce_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "im_nfce_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "id_csc_nfce_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "codigo_seg_nfce_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        ' caminho_certificado_mult, endereco_mult and dados_mult are the only columns given length
        ' 244; the rest of the _mult text block uses 100.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "caminho_certificado_mult", GwEnum.Enuns.TipoCampoTabela.texto, 244, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "senha_certificado_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cep_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        ' cmun_mult, crt_mult and cuf_mult are numero with length 0 and default 0, unlike the
        ' text-typed address fields around them.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cmun_mult", GwEnum.Enuns.TipoCampoTabela.numero, 0, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "crt_mult", GwEnum.Enuns.TipoCampoTabela.numero, 0, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cuf_mult", GwEnum.Enuns.TipoCampoTabela.numero, 0, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "fone_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "numero_end_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "uf_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "bairro_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "complemento_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "endereco_mult", GwEnum.Enuns.TipoCampoTabela.texto, 244, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "municipio_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "razao_mult", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "dados_mult", GwEnum.Enuns.TipoCampoTabela.texto, 244, "", False)
        ' Same execution call as the other Subs. For this table no chaves fragments were appended,
        ' so the script carries only the tabela and column entries.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        ' Reset for the next Sub, which runs whether or not the execution above raised an error.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds the KDS sector layout: six columns, then three chaves entries naming idloja,
    ''' numero_caixa and setor, so sector assignments are keyed per store and register.
    ''' </summary>
    Public Sub gw_config_cx_kds_setores()
        On Error Resume Next
        _statusTexto = "Tabela Gw gw_config_cx_kds_setores..."
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "", GwEnum.Enuns.TipoCampoTabela.tabela, 0, "", False)
        ' idloja here passes length 0, whereas the dashboard table passes 20 for its idloja
        ' column.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "idloja", GwEnum.Enuns.TipoCampoTabela.inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "numero_caixa", GwEnum.Enuns.TipoCampoTabela.numero, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "setor", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.numero, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "nome_operador", GwEnum.Enuns.TipoCampoTabela.texto, 100, "", False)
        ' datahora uses the datas kind, which is different from the data kind used for data_base
        ' in the dashboard table.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "datahora", GwEnum.Enuns.TipoCampoTabela.datas, 0, "", False)
        ' Only three of the six columns are listed as chaves. codigo_operador, nome_operador and
        ' datahora stay outside the key set.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "idloja", GwEnum.Enuns.TipoCampoTabela.chaves, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "numero_caixa", GwEnum.Enuns.TipoCampoTabela.chaves, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx_kds_setores", "setor", GwEnum.Enuns.TipoCampoTabela.chaves, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        ' Emptied after execution so the accumulated text does not carry over into whichever Sub
        ' appends to superQuery next.
        superQuery = ""
    End Sub

End Class
