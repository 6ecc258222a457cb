' Builds and sends schema statements for four MySQL tables, with one public Sub per table. Each
' Sub sets _statusTexto to a label naming its table. It then appends one fragment per column or
' index to the shared superQuery field by calling utilitarios.CriaQueryProcedure. Next it passes
' the whole accumulated text to utilitarios.RealizaConecaoMysqlDataTable in a single call, and
' finally empties superQuery. The Subs all append to the same field and expect it to be empty on
' entry, so each must finish before another starts; On Error Resume Next means a failing step is
' skipped rather than raised to the caller.
Imports CytaRio
Imports GwEnum.Enuns

Partial Public Class cls_database
    ''' <summary>
    ''' Sends one batch for gw_nfse_numero with three columns (idloja, guid and numero) followed by
    ''' index entries on idloja and guid.
    ''' </summary>
    Public Sub gw_nfse_numero()
        ' Any runtime error jumps to the next statement. If CriaQueryProcedure throws, that &= is
        ' skipped and the batch is sent without that fragment. If the send throws, the clearing
        ' line below still runs, and the caller never learns of either failure.
        On Error Resume Next
        ' Assigned before any fragment is built, so while the batch is assembled and sent the
        ' field names the table being processed.
        _statusTexto = "Tabela gw_nfse_numero..."

        ' Every table's batch opens with a call whose column name is empty and whose type is
        ' Inteiro. Each later call repeats the table name as a literal, so renaming a table means
        ' editing every call in its Sub.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_numero", "", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_numero", "idloja", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_numero", "guid", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_numero", "numero", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        ' Index entries reuse a column name already appended in this batch and pass
        ' TipoCampoTabela.Indice instead of a data type. In all four Subs they come after the
        ' column calls.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_numero", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_numero", "guid", TipoCampoTabela.Indice, 0, "", False)

        ' The whole concatenated text goes in one call. The connection type MySql, the empty third
        ' argument and "evrafen" are passed identically by all four Subs.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySql, "", "evrafen")
        ' Because the Subs use &=, anything left in superQuery would be prepended to the next
        ' Sub's batch and sent again. Clearing here keeps each call independent.
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Builds the largest batch: the note's operator and RPS numbering, emission data, provider and
    ''' taker details, service values, generation results and cancellation details, then eight index
    ''' entries. It is sent in a single call like the others.
    ''' </summary>
    Public Sub gw_nfse_notas()
        On Error Resume Next
        _statusTexto = "Tabela gw_nfse_notas..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "idloja", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "fantasia", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "razao", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        ' Unlike most columns, excluido passes 1 as the fourth argument and the number 0 rather
        ' than a string as the fifth. The same pair appears for excluido in gw_cep.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "excluido", TipoCampoTabela.Bit, 1, 0, False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "data_hora", TipoCampoTabela.Data_Hora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "codigo_operador", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "nome_operador", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "serie_rps", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "numero_rps", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "numero_venda", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "numero_controle", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "numero_lote", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "setor_venda", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        ' tipo_cupom also passes 1 as the fourth argument but keeps "" as the fifth.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tipo_cupom", TipoCampoTabela.Bit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "data_emissao", TipoCampoTabela.data, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "data_competencia", TipoCampoTabela.data, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_regime", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        ' This Bit column passes 0 as the fourth argument, as do iss_retido and gerado below,
        ' while excluido and tipo_cupom pass 1. CriaQueryProcedure receives different values for
        ' these otherwise alike Bit columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_optante_sn", TipoCampoTabela.Bit, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_cnpj", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_inscricao_municipal", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_razao_social", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_fantasia", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_logradouro", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_logradouro_numero", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_logradouro_complemento", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_logradouro_bairro", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_logradouro_cidade", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_logradouro_uf", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_logradouro_cep", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_codigo_municipio", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        ' "55" and "BRASIL" on this line and the next are the only non-empty string fifth
        ' arguments in this Sub. The tomador block repeats them on its country columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_codigo_pais", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "55", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_pais", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "BRASIL", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_telefone", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "prestador_email", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        ' The tomador columns from inscricao_municipal onward follow the prestador pattern,
        ' including the address, country, phone and email columns. This block adds codigo_cliente,
        ' tipo and inscricao_estadual, uses cnpj_cpf instead of cnpj, and has no regime or
        ' optante_sn column.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_codigo_cliente", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_tipo", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_cnpj_cpf", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_inscricao_municipal", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_inscricao_estadual", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_razao_social", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_fantasia", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_logradouro", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_logradouro_numero", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_logradouro_complemento", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_logradouro_bairro", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_logradouro_cidade", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_logradouro_uf", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_logradouro_cep", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_codigo_municipio", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_codigo_pais", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "55", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_pais", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "BRASIL", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_telefone", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "tomador_email", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "servico_codigo_servico", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "servico_item_servico", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        ' 200 is passed as the fourth argument only for servico_descricao, descricao_erro and
        ' cancelamento_error. Every other VarcharComTamanhoEspecificado column passes 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "servico_descricao", TipoCampoTabela.VarcharComTamanhoEspecificado, 200, "", False)
        ' The six Decimal columns that follow all pass 0 and "". Unlike the neighbouring servico_
        ' columns, this one carries the valores_ prefix.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "valores_valor_servico", TipoCampoTabela.Decimal, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "servico_valor_deducoes", TipoCampoTabela.Decimal, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "servico_aliquota_deducoes", TipoCampoTabela.Decimal, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "servico_desconto_incodicionado", TipoCampoTabela.Decimal, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "servico_desconto_condicionado", TipoCampoTabela.Decimal, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "servico_valor_recebido", TipoCampoTabela.Decimal, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "iss_retido", TipoCampoTabela.Bit, 0, "", False)
        ' gerado is declared here as a Bit column and is one of the indexed columns further down.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "gerado", TipoCampoTabela.Bit, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "data_hora_geracao", TipoCampoTabela.Data_Hora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "mes_ano", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "numero_lote_retorno", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "numero_nfse", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "codigo_verificacao", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "codigo_erro", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "descricao_erro", TipoCampoTabela.VarcharComTamanhoEspecificado, 200, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "link_nota", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "caminho_pdf", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "caminho_xml", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        ' The cancelamento_ columns record a second error code and text alongside codigo_erro and
        ' descricao_erro, plus the time, operator and motivo of the cancellation.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "cancelamento_codigo_erro", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "cancelamento_error", TipoCampoTabela.VarcharComTamanhoEspecificado, 200, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "cancelamento_data_hora", TipoCampoTabela.Data_Hora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "cancelamento_codigo_operador", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "cancelamento_nome_operador", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "cancelamento_motivo", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        ' The eight index entries that follow each name a column declared above. They cover
        ' idloja, excluido, serie_rps, numero_rps, gerado, mes_ano, numero_lote and
        ' numero_controle; numero_nfse and numero_venda are not indexed.
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "excluido", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "serie_rps", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "numero_rps", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "gerado", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "mes_ano", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "numero_lote", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfse_notas", "numero_controle", TipoCampoTabela.Indice, 0, "", False)

        ' This sends the full accumulated batch, the opening call plus every column and index
        ' fragment, in one call.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySql, "", "evrafen")

        ' The reset also runs after a failed send, so a retry starts from an empty field.
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Its first seven column calls after the opening call match the first seven in gw_nfse_notas:
    ''' idloja, fantasia, razao, excluido, data_hora, codigo_operador and nome_operador. It then
    ''' adds cidade, endereco, bairro, cep and a Decimal valor.
    ''' </summary>
    Public Sub CreateCepTable()
        On Error Resume Next
        _statusTexto = "Tabela gw_cep..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "idloja", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "fantasia", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "razao", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        ' Same argument pair as excluido in gw_nfse_notas: 1 as the fourth argument and the number
        ' 0 as the fifth.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "excluido", TipoCampoTabela.Bit, 1, 0, False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "data_hora", TipoCampoTabela.Data_Hora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "codigo_operador", TipoCampoTabela.Inteiro_Grande, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "nome_operador", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "cidade", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "endereco", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "bairro", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "cep", TipoCampoTabela.VarcharComTamanhoEspecificado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "valor", TipoCampoTabela.Decimal, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "excluido", TipoCampoTabela.Indice, 0, "", False)

        ' cep is indexed along with idloja and excluido, giving this table three index entries.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cep", "cep", TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySql, "", "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' The smallest batch has only the opening call and one column, with no index entries.
    ''' </summary>
    Public Sub gw_config_impressor()
        On Error Resume Next
        _statusTexto = "Tabela gw_config_impressor..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_config_impressor", "", TipoCampoTabela.Inteiro, 0, "", False)
        ' A Bit column with 2 as the fourth argument and the number 48 as the fifth. This is the
        ' only numeric fifth argument in the file other than the 0 passed for excluido.
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_impressor", "impressora_colunas", TipoCampoTabela.Bit, 2, 48, False)

        ' Same send arguments as the other Subs; under On Error Resume Next a failure here goes
        ' unreported.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySql, "", "evrafen")
        superQuery = ""
    End Sub
End Class
