' Builds and runs the schema statements for six MySQL tables, one routine per table. Each routine
' follows the same path: it sets the _statusTexto message, appends SQL fragments from
' utilitarios.CriaQueryProcedure to the shared superQuery string, sends the whole batch in one
' call to utilitarios.RealizaConecaoMysqlDataTable, and then clears superQuery. The first fragment
' for a table is requested with TipoCampoTabela.tabela and an empty column name. Column fragments
' follow, and a few columns are then named again with TipoCampoTabela.Textonormal. Because each
' routine empties superQuery before it returns, the routines can be called in any order, as long
' as nothing else leaves text in superQuery first.
Imports System.Net.Mail
Imports GwLicenca.Licenca
Imports CytaRio.Funcoes
Imports CytaRio
Imports GwEnum.Enuns
Imports Ionic.Zip
Imports System.ServiceProcess
Imports Microsoft.Web.Administration
Imports GwCadastro
Imports System.Data.SqlTypes
Imports MySql.Data.MySqlClient
Partial Public Class cls_database

    Sub gw_mobile_empresas_config()
        ' With On Error Resume Next, a failing CriaQueryProcedure call skips only its own append
        ' and the routine goes on. A failed send is also ignored, and superQuery is still cleared
        ' afterwards, so no error reaches the caller.
        On Error Resume Next

        ' The message is stored before any SQL is built, so a reader of _statusTexto sees which
        ' table is being processed while the batch runs.
        _statusTexto = "Tabela Gw GwMobileEmpresasConfig..."


        ' The tabela call with an empty column name comes first so that the table-level fragment
        ' is ahead of every column fragment in the batch.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "", TipoCampoTabela.tabela, 0, "", False)
        ' ant_fraude is declared here as a bit column and is named again at the end of the routine
        ' with the Textonormal kind.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "ant_fraude", TipoCampoTabela.bit, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "cartao_SELLERID", TipoCampoTabela.varchar, 300, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "whatsapp", TipoCampoTabela.bit, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "ddd", TipoCampoTabela.varchar, 10, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "telefone", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "credencial_app_id", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "credencial_app_secret", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "porcentagem_taxa_transacao", TipoCampoTabela.currency, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "taxa_fixa_transacao", TipoCampoTabela.currency, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "agendamento", TipoCampoTabela.bit, 1, "", False)
        ' This column passes size 2 with the bit kind, while the other bit columns in this routine
        ' pass 1 or 0; the size is handed to CriaQueryProcedure unchanged.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "agendamento_max_dias", TipoCampoTabela.bit, 2, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "considera_previsao_entrega", TipoCampoTabela.bit, 1, "", False)
        ' The Stripe, voucher, PIX and debit flags pass size 0 with the bit kind, unlike the
        ' earlier flags that pass 1. Whatever CriaQueryProcedure does with that size decides the
        ' final column definition.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "stripe", TipoCampoTabela.bit, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "stripe_formulario", TipoCampoTabela.bit, 0, "", False)
        ' Secret and public tokens, merchant keys and ids use the text kind with size 0, so no
        ' length is passed for them.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "stripe_token_secreto", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "stripe_token_publico", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "pagamento_voucher", TipoCampoTabela.bit, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "portaria_sem_validacao", TipoCampoTabela.bit, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "pix_habilitado", TipoCampoTabela.bit, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "pix_operadora", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "pix_merchant_key", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "pix_merchant_id", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "pix_seller_id", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "facebook", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "instagram", TipoCampoTabela.text, 0, "", False)
        ' The name whatsapp was already passed above with the bit kind; this call passes it again
        ' with the text kind, and both fragments go into the same batch in this order.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "whatsapp", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "twitter", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "youtube", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "tiktok", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "whatsapp_gerencia_ddd", TipoCampoTabela.varchar, 10, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "whatsapp_gerencia_telefone", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "whatsapp_gerencia", TipoCampoTabela.bit, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "loja_homologacao", TipoCampoTabela.bit, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "permitir_cadastro_sem_autenticacao", TipoCampoTabela.bit, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "debito_habilitado", TipoCampoTabela.bit, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "debito_operadora", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "debito_merchant_key", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "debito_merchant_id", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "debito_seller_id", TipoCampoTabela.text, 0, "", False)
        ' This Textonormal fragment repeats a column declared earlier. It is appended last so that
        ' it follows every column fragment of the table.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "ant_fraude", TipoCampoTabela.Textonormal, 0, "", False)


        ' The whole accumulated batch for the table is sent in one call over the Padrao
        ' connection, with an empty third argument and "evrafen" as the fourth.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        ' superQuery is cleared so the next routine starts from an empty string; otherwise its
        ' batch would resend this table's statements.
        superQuery = ""

    End Sub

    Sub gw_mobile_lojas_split()
        On Error Resume Next
        ' Unlike the other routines, this status message uses the table name exactly as it is
        ' spelled in the SQL calls.
        _statusTexto = "Tabela Gw gw_mobile_lojas_split..."
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "", TipoCampoTabela.tabela, 0, "", False)
        ' idloja passes size 20 with the int64 kind, and it is the column repeated with
        ' Textonormal at the end of this routine.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "idloja", TipoCampoTabela.int64, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "notification_code", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "authorization_code", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "account_id", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "access_token", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "access_token_exp", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "refresh_token", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "authorizer_email", TipoCampoTabela.varchar, 255, "", False)
        ' datahora_criacao is the only date/time column in this table; the access_token_exp value
        ' is kept as varchar 255, not as a date.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "datahora_criacao", TipoCampoTabela.datetime, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "public_key", TipoCampoTabela.varchar, 255, "", False)
        ' The Textonormal fragment for idloja is appended after all column fragments, following
        ' the same order as the other routines.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_lojas_split", "idloja", TipoCampoTabela.Textonormal, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub

    Sub gw_mobile_transacao_log()
        On Error Resume Next

        _statusTexto = "Tabela Gw gw_mobile_transacao_log..."
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "", TipoCampoTabela.tabela, 0, "", False)
        ' Every int64 column in this table passes size 0, unlike the size 20 used for idloja in
        ' gw_mobile_lojas_split.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "id", TipoCampoTabela.int64, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "idloja", TipoCampoTabela.int64, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "fantasia", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "razao", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "codigo_cliente", TipoCampoTabela.int64, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "nome", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "sobrenome", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "nome_completo", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "numero_pedido", TipoCampoTabela.int64, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "guid_operacao", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "cartao_token", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "datahora", TipoCampoTabela.datetime, 0, "", False)
        ' data_base uses the date kind, while datahora uses datetime, so the table holds both a
        ' timestamp and a date-only value.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "data_base", TipoCampoTabela.date, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "valor", TipoCampoTabela.currency, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "Tid", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "PaymentId", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "Status", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "ReturnCode", TipoCampoTabela.varchar, 100, "", False)
        ' ReturnMessage and respota_original use the text kind with no size; the other response
        ' fields are varchar with fixed lengths.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "ReturnMessage", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "operadora", TipoCampoTabela.varchar, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "respota_original", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "numero_pedido_temp", TipoCampoTabela.int64, 0, "", False)
        ' Three columns are repeated here with Textonormal (guid_operacao, idloja and Tid). Each
        ' was first declared above with its own type and length.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "guid_operacao", TipoCampoTabela.Textonormal, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "idloja", TipoCampoTabela.Textonormal, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_transacao_log", "Tid", TipoCampoTabela.Textonormal, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""

    End Sub

    Sub gw_motivo_cancelamento_prod()
        On Error Resume Next

        _statusTexto = "Tabela Gw gw_motivo_cancelamento_prod..."
        ' For this table the fifth argument of CriaQueryProcedure carries values on three columns
        ' (ordenacao, excluido and pendente_exportacao); every other column passes an empty string
        ' there.
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "", TipoCampoTabela.tabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "idloja", TipoCampoTabela.int64, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "razao", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "fantasia", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "codigo_operado", TipoCampoTabela.int64, 0, "", False)
        ' nome_operado and motivo_cancelamento pass the varchar kind with size 0. Every other
        ' varchar column in this file passes a positive length.
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "nome_operado", TipoCampoTabela.varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "datahora", TipoCampoTabela.datetime, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "motivo_cancelamento", TipoCampoTabela.varchar, 0, "", False)
        ' The fifth argument here is the number 9999 rather than an empty string, so
        ' CriaQueryProcedure receives a numeric value for ordenacao.
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "ordenacao", TipoCampoTabela.int64, 0, 9999, False)
        ' excluido and pendente_exportacao pass 0 in the fifth argument. They are bit columns of
        ' size 1, like the flag columns elsewhere in the file.
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "excluido", TipoCampoTabela.bit, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "datahora_exclusao", TipoCampoTabela.datetime, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "pendente_exportacao", TipoCampoTabela.bit, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "idloja", TipoCampoTabela.Textonormal, 0, "", False)
        ' motivo_cancelamento is repeated with Textonormal along with idloja, making it the second
        ' repeated column for this table.
        superQuery += utilitarios.CriaQueryProcedure("gw_motivo_cancelamento_prod", "motivo_cancelamento", TipoCampoTabela.Textonormal, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""

    End Sub

    Sub gw_mobile_clientes_endereco()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwMobileClientesEndereco..."
        ' Only four columns are sent for this table. titulo and taxa_id are then repeated with
        ' Textonormal.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_endereco", "", TipoCampoTabela.tabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_endereco", "titulo", TipoCampoTabela.varchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_endereco", "cep", TipoCampoTabela.varchar, 100, "", False)
        ' taxa uses the currency kind, the same kind used for the rate and fee columns in
        ' gw_mobile_empresas_config.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_endereco", "taxa", TipoCampoTabela.currency, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_endereco", "taxa_id", TipoCampoTabela.int64, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_endereco", "titulo", TipoCampoTabela.Textonormal, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_endereco", "taxa_id", TipoCampoTabela.Textonormal, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' The routine's name differs from the table it builds: every fragment here targets
    ''' gw_mobile_pedido_transacao.
    ''' </summary>
    Sub GwMobileTransacaoCartao()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwMobileTransacaoCartao..."
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "", TipoCampoTabela.tabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "json_respota", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "numero_pedido_temp", TipoCampoTabela.int64, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "importado", TipoCampoTabela.bit, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "cancelado", TipoCampoTabela.bit, 1, "", False)
        ' msg_cancelamento has the largest varchar length in the file, at 550.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "msg_cancelamento", TipoCampoTabela.varchar, 550, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "datahora_cancelamento", TipoCampoTabela.datetime, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "pix_copia_cola", TipoCampoTabela.text, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "pix_qr_code", TipoCampoTabela.text, 0, "", False)
        ' numero_pedido_temp and importado, both declared just above, are repeated with
        ' Textonormal before the literal statement is appended.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "numero_pedido_temp", TipoCampoTabela.Textonormal, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_pedido_transacao", "importado", TipoCampoTabela.Textonormal, 0, "", False)
        ' This is the only hand-written SQL in the file. It is appended after the generated
        ' fragments, so it runs after them in the same batch. It redefines ReturnMessage as TEXT
        ' with the utf8 character set and utf8_general_ci collation, and its trailing semicolon
        ' ends the statement.
        superQuery += "ALTER TABLE gw_mobile_pedido_transacao MODIFY COLUMN ReturnMessage TEXT CHARACTER SET utf8 COLLATE utf8_general_ci;"
        ' If this batch fails, the error is ignored like every other statement under On Error
        ' Resume Next, and the clear on the next line still runs.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub

End Class
