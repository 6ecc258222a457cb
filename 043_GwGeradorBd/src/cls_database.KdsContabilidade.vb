' Defines a set of database tables, one method per table, by adding generated definition text to
' the class's shared superQuery field and sending it in a single call at the end of each method.
' Each method follows the same order: set _statusTexto, append a Tabela entry with an empty field
' name, append one entry per column, append a second Long_ entry for some columns already
' declared, send, then clear superQuery. Because superQuery is shared, each method expects it to
' start empty and leaves it empty for the next table. Every method except GwGerenteVirtualTelefone
' sends with the GwServer connection type and an empty third argument, and each one hides its own
' errors through On Error Resume Next.
Imports System.Data.OleDb
Imports Ionic.Zip
Imports MySql.Data.MySqlClient
Imports GwEnum

Partial Public Class cls_database

#Region "Gw Contabilidade"
    ''' <summary>
    ''' Builds the accounting contact table, then sends the whole batch in one call to the evrafen
    ''' database on GwServer.
    ''' </summary>
    Sub GwContabilidade()
        ' With On Error Resume Next, a failing call is skipped and the next line runs. A bad
        ' column entry drops only that piece, the send and the reset of superQuery still happen,
        ' and no error reaches the caller.
        On Error Resume Next
        ' _statusTexto is set before any work so that it names the table being built while the
        ' calls below run.
        _statusTexto = "Tabela Gw Contabilidade..."
        ' The Tabela entry comes first, with an empty field name and size 0, so the column entries
        ' that follow belong to this table; every entry repeats the same table name.
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "", Enuns.TipoCampoTabela.Tabela, 0, "", False)
        ' idloja and codigo_operador below both use the ChavePrimaria kind with size 20, so this
        ' table has two columns of that kind rather than one.
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "idloja", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "fantasia", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "razao", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "fantasia_contabilidade", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "razao_contabilidade", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "cnpj", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "senha", Enuns.TipoCampoTabela.Texto, 100, "", False)
        ' DataHora entries pass size 0. In this method a nonzero size is given only to
        ' ChavePrimaria, Texto and Inteiro entries.
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "datahora", Enuns.TipoCampoTabela.DataHora, 0, "", False)
        ' excluido passes no default text here, while the KDS tables pass "0" for their excluido
        ' columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "excluido", Enuns.TipoCampoTabela.Inteiro, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "codigo_operador", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "nome_responsavel", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "ddd", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "telefone", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "email", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "cpf_cnpj_contador", Enuns.TipoCampoTabela.Texto, 100, "", False)

        ' Second pass: every field named here is already in the column list above and is passed
        ' again with the Long_ kind and size 0. The five fields are idloja, cnpj, senha, excluido
        ' and cpf_cnpj_contador.
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "idloja", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "cnpj", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "senha", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "excluido", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_contabilidade", "cpf_cnpj_contador", Enuns.TipoCampoTabela.Long_, 0, "", False)
        ' The whole accumulated text goes out in one call. Any text an earlier method had left in
        ' superQuery without clearing it would be sent along with this table.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.GwServer, "", "evrafen")
        ' Clearing superQuery keeps the next table method from resending this table's text. Under
        ' On Error Resume Next it runs even when the send fails.
        superQuery = ""

    End Sub
#End Region

#Region "Gw KDS Pedido"
    Sub GwKdsPedido()
        ' Same sequence as GwContabilidade: status text, Tabela entry, columns, Long_ entries, one
        ' send, reset.
        On Error Resume Next
        _statusTexto = "Tabela Gw KDS Pedido..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "", Enuns.TipoCampoTabela.Tabela, 0, "", False)
        ' Three columns use ChavePrimaria with size 20: idloja, numero_controle and numero_pedido.
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "idloja", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "nome_completo_cliente", Enuns.TipoCampoTabela.Texto, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "modulo", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "status_pedido", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "numero_controle", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "numero_pedido", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "datahora_pedido", Enuns.TipoCampoTabela.DataHora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "datahora_pronto", Enuns.TipoCampoTabela.DataHora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "datahora_excluido", Enuns.TipoCampoTabela.DataHora, 0, "", False)
        ' excluido and retirada are Inteiro columns of size 1 that pass "0" as the default
        ' argument.
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "excluido", Enuns.TipoCampoTabela.Inteiro, 1, "0", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "retirada", Enuns.TipoCampoTabela.Inteiro, 1, "0", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "guid_kds", Enuns.TipoCampoTabela.Texto, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "setor", Enuns.TipoCampoTabela.Texto, 255, "", False)

        ' Only idloja and numero_pedido get the second Long_ entry. numero_controle gets none,
        ' although it is declared with ChavePrimaria.
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "idloja", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_pedido", "numero_pedido", Enuns.TipoCampoTabela.Long_, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.GwServer, "", "evrafen")
        superQuery = ""
    End Sub
#End Region

#Region "Gw KDS Produtos"
    Sub GwKdsProdutos()
        ' Same sequence as the other table methods, with the longest column list in this file.
        On Error Resume Next
        _statusTexto = "Tabela Gw KDS Produtos..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "", Enuns.TipoCampoTabela.Tabela, 0, "", False)
        ' Seven columns here use ChavePrimaria: idloja, codigo_produto and numero_pedido_kds with
        ' size 20, and principal_id, montagem_id and the two numero_controle_transferencia columns
        ' with size 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "idloja", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "codigo_produto", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "descricao_produto", Enuns.TipoCampoTabela.Texto, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "quantidade_texto_produto", Enuns.TipoCampoTabela.Texto, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "observacao_produto", Enuns.TipoCampoTabela.Texto, 255, "", False)
        ' numero_pedido_kds has the same ChavePrimaria kind and size 20 as numero_pedido in
        ' gw_kds_pedido.
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "numero_pedido_kds", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "excluido", Enuns.TipoCampoTabela.Inteiro, 1, "0", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "datahora_excluido", Enuns.TipoCampoTabela.DataHora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "tipo_produto", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "principal_id", Enuns.TipoCampoTabela.ChavePrimaria, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "montagem_id", Enuns.TipoCampoTabela.ChavePrimaria, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "tempo_preparo", Enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "quantidade", Enuns.TipoCampoTabela.Inteiro, 0, "", False)
        ' id_lancamento is the only column in this file declared with the AutoIncremento kind.
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "id_lancamento", Enuns.TipoCampoTabela.AutoIncremento, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "setor", Enuns.TipoCampoTabela.Texto, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "codigo_operador_exclusao", Enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "nome_operador_exclusao", Enuns.TipoCampoTabela.Texto, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "numero_controle_transferencia_origem", Enuns.TipoCampoTabela.ChavePrimaria, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "numero_controle_transferencia_destino", Enuns.TipoCampoTabela.ChavePrimaria, 0, "", False)
        ' transferido, like excluido above, is an Inteiro of size 1 with default "0".
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "transferido", Enuns.TipoCampoTabela.Inteiro, 1, "0", False)

        ' The second pass covers only idloja and numero_pedido_kds, not the other five
        ' ChavePrimaria columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "idloja", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_kds_produto", "numero_pedido_kds", Enuns.TipoCampoTabela.Long_, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.GwServer, "", "evrafen")
        superQuery = ""
    End Sub
#End Region

#Region "Gw Licença Controle"
    Sub GwLicencaControle()
        ' Same sequence and error handling as the methods above.
        On Error Resume Next
        _statusTexto = "Tabela Gw Licença Controle..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "", Enuns.TipoCampoTabela.Tabela, 0, "", False)
        ' idloja and pc are the ChavePrimaria columns, both with size 20.
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "idloja", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "fantasia", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "razao", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "pc", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "mac", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "maquina", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "datahora", Enuns.TipoCampoTabela.DataHora, 0, "", False)

        ' mac gets a Long_ entry even though it is declared as Texto, not ChavePrimaria. The Long_
        ' pass is therefore not limited to key columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "idloja", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "pc", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_licenca_controle", "mac", Enuns.TipoCampoTabela.Long_, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.GwServer, "", "evrafen")
        superQuery = ""
    End Sub
#End Region

#Region "Gw Empresas selecionadas"
    Sub gw_lojas_selecao()
        ' Same sequence and error handling as the methods above.
        On Error Resume Next
        _statusTexto = "Tabela Gw Empresas selecionadas..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_lojas_selecao", "", Enuns.TipoCampoTabela.Tabela, 0, "", False)
        ' Both ChavePrimaria columns, idloja and idloja_selecao, pass size 0 here, unlike the size
        ' 20 used for idloja in most other tables.
        superQuery &= utilitarios.CriaQueryProcedure("gw_lojas_selecao", "idloja", Enuns.TipoCampoTabela.ChavePrimaria, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_lojas_selecao", "fantasia", Enuns.TipoCampoTabela.Texto, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_lojas_selecao", "idloja_selecao", Enuns.TipoCampoTabela.ChavePrimaria, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_lojas_selecao", "fantasia_selecao", Enuns.TipoCampoTabela.Texto, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_lojas_selecao", "razao_selecao", Enuns.TipoCampoTabela.Texto, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_lojas_selecao", "setor", Enuns.TipoCampoTabela.Texto, 255, "", False)

        ' The Long_ entries are appended setor first, then idloja. idloja_selecao gets none.
        superQuery &= utilitarios.CriaQueryProcedure("gw_lojas_selecao", "setor", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_lojas_selecao", "idloja", Enuns.TipoCampoTabela.Long_, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.GwServer, "", "evrafen")
        superQuery = ""
    End Sub
#End Region

#Region "GW Live Empresas"
    Sub GwLiveEmpresas()
        ' Same sequence and error handling as the methods above.
        On Error Resume Next
        _statusTexto = "Tabela Gw Live Empresas..."
        ' No ChavePrimaria column is declared for this table; only ativo and chave_api are listed
        ' after the Tabela entry.
        superQuery &= utilitarios.CriaQueryProcedure("gw_live_empresas", "", Enuns.TipoCampoTabela.Tabela, 0, "", False)
        ' ativo is the only column in this file that passes "1" as its default argument.
        superQuery &= utilitarios.CriaQueryProcedure("gw_live_empresas", "ativo", Enuns.TipoCampoTabela.Inteiro, 1, "1", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_live_empresas", "chave_api", Enuns.TipoCampoTabela.Texto, 255, "", False)

        ' chave_api, a Texto column, is the only field given a Long_ entry here.
        superQuery &= utilitarios.CriaQueryProcedure("gw_live_empresas", "chave_api", Enuns.TipoCampoTabela.Long_, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.GwServer, "", "evrafen")
        superQuery = ""
    End Sub
#End Region

#Region "Gw Gerente Virtual"
    Sub GwGerenteVirtualTelefone()
        ' Same sequence and error handling as the methods above. Only the send differs.
        On Error Resume Next
        _statusTexto = "Tabela Gw Gerente Virtual..."
        ' The table name gw_vendas_gerente_telefone differs from both the method name and the
        ' status text.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "", Enuns.TipoCampoTabela.Tabela, 0, "", False)
        ' idloja is the only ChavePrimaria column, with size 20.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "idloja", Enuns.TipoCampoTabela.ChavePrimaria, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "fantasia", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "razao", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "excluido", Enuns.TipoCampoTabela.Inteiro, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "nome", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "ddd", Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "telefone", Enuns.TipoCampoTabela.Texto, 100, "", False)

        ' idloja and excluido get the Long_ entry, which mirrors the idloja and excluido pair in
        ' gw_contabilidade.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "idloja", Enuns.TipoCampoTabela.Long_, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente_telefone", "excluido", Enuns.TipoCampoTabela.Long_, 0, "", False)

        ' Unlike every other method in this file, the send passes localConexao and Me._idLojaBd
        ' instead of the GwServer connection type and an empty string. This table therefore goes
        ' wherever localConexao points, while the database name evrafen stays the same.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, Me._idLojaBd, "evrafen")
        ' The reset runs after the send, as in the other methods, so the shared superQuery is
        ' empty for whatever method runs next.
        superQuery = ""
    End Sub
#End Region

End Class
