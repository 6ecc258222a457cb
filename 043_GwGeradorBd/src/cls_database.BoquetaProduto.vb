' Builds schema text for four tables (mirevel_boqueta, gw_produto, gw_sistema_manutencao and
' gw_vendas_posicao) and hands each batch to the shared utility object for execution. Every method
' follows the same order: it writes a progress label to _statusTexto, then appends a table-level
' fragment to the shared superQuery field. Next it appends one fragment per column, giving type,
' size and default, followed by a tail of tctInt8 fragments. Finally it passes the whole text to
' RealizaConecaoMysqlDataTable in a single call and clears superQuery. The methods share only
' those two class fields, so they can run in any order as long as each one finishes its reset
' before the next one starts appending.
Imports CytaRio
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class cls_database

    ''' <summary>
    ''' Produces 36 fragments in one batch: 1 table fragment, 31 column fragments and 4 tctInt8
    ''' fragments, all sent in a single RealizaConecaoMysqlDataTable call.
    ''' </summary>
    Sub MireVelBoqueta()
        ' Any runtime error moves execution on to the next statement. A failing fragment call
        ' therefore does not stop the rest of the batch, and the batch is still sent. The final
        ' reset of superQuery also runs even when execution fails, so later methods never inherit
        ' this table's text.
        On Error Resume Next
        ' Set before any text is built, so the status field already names this table while its
        ' batch is being assembled and executed.
        _statusTexto = "Tabela Gw MireVelBoqueta..."
        ' An empty column name with tctTabela and size 0 is the table-level entry. It is appended
        ' first, and every method in this class starts its batch this way before adding any
        ' columns.
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "", GwEnum.Enuns.TipoCampoTabela.tctTabela, 0, "", False)
        ' Argument order for every call: table name, column name, column type, size, default value
        ' and a False flag. Defaults are passed either as "" or as a literal, and the literal is
        ' sometimes a number and sometimes a quoted string.
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "idloja", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "fantasia", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "razao", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "datahora", GwEnum.Enuns.TipoCampoTabela.tctDateTime, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "nome_operador", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "excluido", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "desativado", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "modulo", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "local_impressao", GwEnum.Enuns.TipoCampoTabela.tctText, 200, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "tipo_comunicacao_master", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "modelo_master", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        ' One of the few columns here with a non-empty default: vias_master, bip_master,
        ' espaco_master and the other vias_ and espaco_ columns pass 1 as the fifth argument. Any
        ' default is produced by CriaQueryProcedure from that value.
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "vias_master", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, 1, False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "ip_master", GwEnum.Enuns.TipoCampoTabela.tctText, 16, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "bip_master", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, 1, False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "espaco_master", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, 1, False)
        ' Unlike the other tctBit columns, this one passes size 2 and the numeric default 48.
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "impressora_colunas", GwEnum.Enuns.TipoCampoTabela.tctBit, 2, 48, False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "contingencia", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "tipo_comunicacao_contingencia", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "modelo_contingencia", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "vias_contingencia", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, 1, False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "ip_contingencia", GwEnum.Enuns.TipoCampoTabela.tctText, 16, "", False)
        ' bip_contingencia and bip_copia pass "" as the default, while bip_master passes 1. Their
        ' generated text therefore differs only in that argument.
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "bip_contingencia", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "espaco_contingencia", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, 1, False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "copia", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "tipo_comunicacao_copia", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "modelo_copia", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "vias_copia", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, 1, False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "ip_copia", GwEnum.Enuns.TipoCampoTabela.tctText, 16, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "bip_copia", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "espaco_copia", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, 1, False)

        ' The tctInt8 tail starts here. These four names end in _boqueta and do not match any
        ' column appended above, so each produces its own fragment rather than a second entry for
        ' an existing column.
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "idloja_boqueta", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "modulos_boqueta", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "desativado_boqueta", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("mirevel_boqueta", "excluido_boqueta", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        ' The whole accumulated batch goes out in one call with the Padrao connection type, an
        ' empty third argument and "evrafen" as the fourth. Whatever superQuery held on entry is
        ' sent along with it, so it must be empty when the method starts.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        ' Clearing is required because every fragment is added with &=. Without the reset, the
        ' next schema method would resend all 36 fragments of this table ahead of its own.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Produces 18 fragments: 1 table fragment, 14 column fragments and 3 tctInt8 fragments, sent
    ''' together at the end.
    ''' </summary>
    Sub gw_produto()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwProduto..."
        ' Same table-level entry as the other methods: an empty column name with tctTabela,
        ' appended before the column list.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "", GwEnum.Enuns.TipoCampoTabela.tctTabela, 0, "", False)

        ' observacao is a tctBit of size 1 here and appears again in the tctInt8 tail below, so
        ' two fragments are generated for this column name.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "observacao", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "preco_venda_app", GwEnum.Enuns.TipoCampoTabela.tctDouble, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "codigo_operador_bloqueio", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "nome_operador_bloqueio", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "motivo_bloqueio", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "datahora_bloqueio", GwEnum.Enuns.TipoCampoTabela.tctDateTime, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "bloqueado", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "happy_hour", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        ' The next three tctBit columns pass a zero default in different forms: agrupamento uses
        ' the number 0, while impressao_individual and balanca_gravar_preco use the string "0".
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "agrupamento", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, 0, False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "impressao_individual", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "0", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "balanca_gravar_preco", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "0", False)
        ' gw_tablet_mesa and gw_totem are tctBit with size 20 and a numeric 0 default. The size
        ' value is passed through to CriaQueryProcedure exactly as written.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "gw_tablet_mesa", GwEnum.Enuns.TipoCampoTabela.tctBit, 20, 0, False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "gw_totem", GwEnum.Enuns.TipoCampoTabela.tctBit, 20, 0, False)
        ' These three tctInt8 entries reuse column names already appended above (observacao,
        ' pendente_exportacao and bloqueado), each with size 0 and no default.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "observacao", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto", "bloqueado", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        ' Sends all 18 fragments at once through the same connection arguments as the other
        ' methods. The reset on the next line runs regardless of the outcome because of On Error
        ' Resume Next.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Produces 28 fragments: 1 table fragment, 25 column fragments and 2 tctInt8 fragments.
    ''' </summary>
    Sub gw_sistema_manutencao()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwSistemaManutencao..."
        ' The table-level entry comes first, consistent with the other methods.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "", GwEnum.Enuns.TipoCampoTabela.tctTabela, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "classificacao", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "id_revenda", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "fantasia_revenda", GwEnum.Enuns.TipoCampoTabela.tctText, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "razao_revenda", GwEnum.Enuns.TipoCampoTabela.tctText, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "id_master", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "banco", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "banco_codigo", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "plano_conta_chave", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "plano_conta1", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "plano_conta2", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "plano_conta3", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "plano_conta4", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        ' parcela_dez is a tctBit of size 2 whose default is the string "6". It is the only
        ' non-empty default in this method.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "parcela_dez", GwEnum.Enuns.TipoCampoTabela.tctBit, 2, "6", False)
        ' This run of tctText columns passes size 0 instead of a length. Whatever size
        ' CriaQueryProcedure emits for 0 applies to forma_pagamento, log and the contrato_ text
        ' fields.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "forma_pagamento", GwEnum.Enuns.TipoCampoTabela.tctText, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "forma_pagamento_tipo", GwEnum.Enuns.TipoCampoTabela.tctText, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "log", GwEnum.Enuns.TipoCampoTabela.tctText, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "contrato_titulo", GwEnum.Enuns.TipoCampoTabela.tctText, 0, "", False)
        ' contrato_data and contrato_data_renovacao use tctDate, not the tctDateTime used for
        ' datahora columns elsewhere.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "contrato_data", GwEnum.Enuns.TipoCampoTabela.tctDate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "contrato_data_renovacao", GwEnum.Enuns.TipoCampoTabela.tctDate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "contrato_notificacao", GwEnum.Enuns.TipoCampoTabela.tctText, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "contrato_porcentagem", GwEnum.Enuns.TipoCampoTabela.tctDouble, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "contrato_valor_anterior", GwEnum.Enuns.TipoCampoTabela.tctText, 0, "", False)

        ' These three columns are appended after the main list. emissao_nfse_geracao and
        ' nfse_gerado are then repeated in the tctInt8 tail, but emissao_nfse_codigo_servico is
        ' not.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "emissao_nfse_geracao", GwEnum.Enuns.TipoCampoTabela.tctBit, 1, "", False)
        ' A tctVarChar with size 0, unlike the other tctVarChar columns in this class, which pass
        ' 20.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "emissao_nfse_codigo_servico", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "nfse_gerado", GwEnum.Enuns.TipoCampoTabela.tctBit, 0, "", False)

        ' The two tctInt8 entries repeat names already appended as tctBit columns just above,
        ' giving each of those names a second fragment in the batch.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "emissao_nfse_geracao", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "nfse_gerado", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)

        ' Executes the 28-fragment batch with the same Padrao, "" and "evrafen" arguments used
        ' throughout.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' The method and status label say GwVendasPosicaoMesa, but every fragment targets the table
    ''' gw_vendas_posicao. It produces 1 + 22 + 8 = 31 fragments before execution.
    ''' </summary>
    Sub GwVendasPosicaoMesa()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwVendasPosicaoMesa..."
        ' The table-level fragment opens the batch for gw_vendas_posicao.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "", GwEnum.Enuns.TipoCampoTabela.tctTabela, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "numero_caixa", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "idloja", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "fantasia", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "razao_social", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "controle", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "numero_pedido", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        ' datahora is tctDateTime and data_base on the next line is tctDate. Both names reappear
        ' in the tctInt8 tail.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "datahora", GwEnum.Enuns.TipoCampoTabela.tctDateTime, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "data_base", GwEnum.Enuns.TipoCampoTabela.tctDate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "nome_operador", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "codigo_gerente", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "nome_gerente", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "mesa", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "posicao", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "destino", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "setor", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "codigo", GwEnum.Enuns.TipoCampoTabela.tctVarChar, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "descricao", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        ' unitario, qtd and total use tctDouble with size 0. The only size-bearing column between
        ' them is und, a 100-length text.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "unitario", GwEnum.Enuns.TipoCampoTabela.tctDouble, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "qtd", GwEnum.Enuns.TipoCampoTabela.tctDouble, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "und", GwEnum.Enuns.TipoCampoTabela.tctText, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "total", GwEnum.Enuns.TipoCampoTabela.tctDouble, 0, "", False)

        ' Eight column names from the list above get a second tctInt8 fragment: controle,
        ' numero_pedido, data_base, datahora, mesa, setor, idloja and numero_caixa. Each is passed
        ' with size 0 and no default.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "controle", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "numero_pedido", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "data_base", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "datahora", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "mesa", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "setor", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "idloja", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_posicao", "numero_caixa", GwEnum.Enuns.TipoCampoTabela.tctInt8, 0, "", False)


        ' All 31 fragments are handed over in one call. Any text left in superQuery from an
        ' earlier method would be sent with them.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        ' Resets the shared buffer so the next schema method starts from empty text, and this
        ' reset also runs after an error.
        superQuery = ""
    End Sub

End Class
