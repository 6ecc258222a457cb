' Creates or alters the schema of several tables in the local "evrafen" MySQL database, one public
' sub per table. Each sub sets the `_statusTexto` field, then appends entries from
' `utilitarios.CriaQueryProcedure` to the shared `superQuery` buffer. The entries always run in
' the same order: a key entry with an empty column name, then column entries, then index entries.
' The sub sends the whole buffer in one `RealizaConecaoMysqlDataTable` call and then empties it.
' Because the subs share that buffer, two of them running at once on the same instance would mix
' their statements into one batch.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CytaRio
Imports System.Net.Mail
Imports GwEnum

Partial Public Class cls_database

#Region "Módulo Estoque"
    Public Sub CreateNfeCceTable()
        ' Any failing step, the database call included, is skipped without notice, so this sub
        ' always returns normally and the caller cannot tell whether the table was created or
        ' altered.
        On Error Resume Next

        ' Set before the batch is sent, so progress shown during the call names this table.
        _statusTexto = "Tabela Gw GwNfeCce..."

        ' The key entry passes an empty column name and always opens the batch. Column entries
        ' follow, and index entries come last, after the columns they name.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "xml", enuns.TipoCampoTabela.Texto, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "guid", enuns.TipoCampoTabela.Varchar, 0, "", False)
        ' Index entries name columns added earlier in this same batch, so keep them below the
        ' column lines when adding fields.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "guid", enuns.TipoCampoTabela.Indice, 0, "", False)

        ' The whole accumulated text goes to the local "evrafen" database in a single call, one
        ' call per table.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        ' Clearing the buffer here keeps this table's statements out of the next method's batch.
        ' Because On Error Resume Next continues past a failed call, this line still runs after an
        ' error.
        superQuery = ""


    End Sub

    ''' <summary>
    ''' Builds the `gw_nfe_configuracao` batch from the key entry plus five Varchar columns of size
    ''' 0. It adds no Indice entries, so this sub indexes none of these columns.
    ''' </summary>
    Public Sub gw_nfe_configuracao()
        ' As in every sub here, an error on any line is skipped and the following lines still run,
        ' so the caller gets no failure signal.
        On Error Resume Next

        _statusTexto = "Tabela Gw CwNfeConfiguracao..."

        ' `superQuery` is appended to, never assigned, at the start of a batch. Any text already
        ' in the buffer when this sub begins would be sent together with this table's entries.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "grupo_fiscal_padrao_referenciado", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "ipi_codigoenquadramento_padrao_referenciado", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "grupo_ipi_padrao_referenciado", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "indEscala_padrao_referenciado", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "CNPJFab_padrao_referenciado", enuns.TipoCampoTabela.Varchar, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""


    End Sub

    ''' <summary>
    ''' `gw_nfe_lote_sequencia` has three columns, and each of them gets its own Indice entry.
    ''' </summary>
    Public Sub gw_nfe_lote_sequencia()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwNfeLoteSequencia..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote_sequencia", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote_sequencia", "idloja", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote_sequencia", "guid", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote_sequencia", "chave", enuns.TipoCampoTabela.Varchar, 0, "", False)
        ' The index entries run in the order idloja, chave, guid, not the column order. What they
        ' share with the rest of the file is that they all come after the last column entry.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote_sequencia", "idloja", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote_sequencia", "chave", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote_sequencia", "guid", enuns.TipoCampoTabela.Indice, 0, "", False)

        ' One call sends the key, the three columns and the three index entries together.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' `gw_nfe_lote` has the same shape as `gw_nfe_lote_sequencia` minus the chave column: idloja
    ''' and guid, each indexed.
    ''' </summary>
    Public Sub gw_nfe_lote()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwNfeLote..."

        ' Every `CriaQueryProcedure` call in this file passes False as its last argument. Between
        ' entries, only the table, column, type, size and, once, the fifth argument change.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote", "idloja", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote", "guid", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote", "idloja", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_lote", "guid", enuns.TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' `gw_nfe_emitidas_contra` is the largest batch in the file: a key entry, column entries for
    ''' store, party, document, operator and file data, then seven index entries. All of it is sent
    ''' in the single call near the end.
    ''' </summary>
    Public Sub gw_nfe_emitidas_contra()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwNfeEmitidasContra..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "idloja", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "fantasia", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "razao", enuns.TipoCampoTabela.Varchar, 0, "", False)
        ' Every date column in this table (`data_hora`, `data_emissao`, `data_check`,
        ' `baixa_datahora`) uses the Data type with size 0.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "data_hora", enuns.TipoCampoTabela.Data, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "cnpj", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "ie", enuns.TipoCampoTabela.Varchar, 0, "", False)

        ' `nsu` is an Inteiro column and is one of the seven columns given an Indice entry below.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "nsu", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "situacao", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "chave", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "data_emissao", enuns.TipoCampoTabela.Data, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "digval", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "numero_protocolo", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "tipo_nf", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "tipo_nf", enuns.TipoCampoTabela.Varchar, 0, "", False)
        ' `valor` is the only Decimal column in this table; the other numeric columns use Inteiro.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "valor", enuns.TipoCampoTabela.Decimal, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "nome", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "status", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "data_check", enuns.TipoCampoTabela.Data, 0, "", False)
        ' The operator code and name pair appears here and again below with the `baixa_` prefix,
        ' each time as Inteiro plus Varchar.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "codigo_operador", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "nome_operador", enuns.TipoCampoTabela.Varchar, 0, "", False)
        ' Every Logico column in this file passes 1 as the size argument. Keep that when adding
        ' flags.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "ciencia", enuns.TipoCampoTabela.Logico, 1, "", False)
        ' `status_arquivo` keeps the default size 0, while `caminho_arquivo` on the next line asks
        ' for 300.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "status_arquivo", enuns.TipoCampoTabela.Varchar, 0, "", False)
        ' Unlike the other text columns here, which pass 0, this one asks for a size of 300.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "caminho_arquivo", enuns.TipoCampoTabela.Varchar, 300, "", False)
        ' `baixa` is a Logico flag sized 1 like `ciencia`. `baixa` is indexed below and `ciencia`
        ' is not.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "baixa", enuns.TipoCampoTabela.Logico, 1, "", False)

        ' Of the three `baixa_` columns that follow the flag, only `baixa_datahora` gets an Indice
        ' entry.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "baixa_datahora", enuns.TipoCampoTabela.Data, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "baixa_codigo_operador", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "baixa_nome_operador", enuns.TipoCampoTabela.Varchar, 0, "", False)

        ' All seven index entries come after the last column entry, including baixa_datahora,
        ' which is added just above.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "idloja", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "cnpj", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "chave", enuns.TipoCampoTabela.Indice, 0, "", False)
        ' Columns that are Varchar, Inteiro, Logico and Data all receive index entries here, each
        ' with size 0 and an empty fifth argument.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "nsu", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "status", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "baixa", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_emitidas_contra", "baixa_datahora", enuns.TipoCampoTabela.Indice, 0, "", False)

        ' The whole table definition, about thirty entries, goes to the database in one call; a
        ' failure in it is skipped like any other error here.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' `gw_nfe_nsu_horario` holds idloja, fantasia, razao and data_hora, the same names and types
    ''' used for those columns in `gw_nfe_nsu` below. Only idloja is indexed.
    ''' </summary>
    Public Sub gw_nfe_nsu_horario()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwNfeNsuHorario..."

        ' Key entry first, with an empty column name, as in every table sub in this file.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu_horario", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu_horario", "idloja", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu_horario", "fantasia", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu_horario", "razao", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu_horario", "data_hora", enuns.TipoCampoTabela.Data, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu_horario", "idloja", enuns.TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' `CreateNfeNsuTable` follows the key, columns, indices order, with two Inteiro counters,
    ''' `max_nsu` and `ult_nsu`, alongside the store and name columns.
    ''' </summary>
    Public Sub CreateNfeNsuTable()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwNfeNsu..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu", "idloja", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu", "fantasia", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu", "razao", enuns.TipoCampoTabela.Varchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu", "max_nsu", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu", "ult_nsu", enuns.TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu", "data_hora", enuns.TipoCampoTabela.Data, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu", "idloja", enuns.TipoCampoTabela.Indice, 0, "", False)
        ' Of the two counters, only `ult_nsu` gets an index entry; `max_nsu` has none.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_nsu", "ult_nsu", enuns.TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' `gw_estoque_fichatecnica` adds four Logico flags, each sized 1, and two Decimal columns.
    ''' Only the four flags are indexed.
    ''' </summary>
    Public Sub gw_estoque_fichatecnica()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwEstoqueFichaTecnica..."

        '######## Tabelas de Estoque
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "modulo_balcao", enuns.TipoCampoTabela.Logico, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "modulo_mesa", enuns.TipoCampoTabela.Logico, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "modulo_cartao", enuns.TipoCampoTabela.Logico, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "modulo_delivery", enuns.TipoCampoTabela.Logico, 1, "", False)
        ' The Decimal columns pass size 0, the same as the Decimal `valor` column in
        ' `gw_nfe_emitidas_contra`.
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "preco_venda", enuns.TipoCampoTabela.Decimal, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "liquido", enuns.TipoCampoTabela.Decimal, 0, "", False)

        ' Index entries name the flags in the same order as their column entries above, and all
        ' four follow the last column entry.
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "modulo_balcao", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "modulo_mesa", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "modulo_cartao", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "modulo_delivery", enuns.TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' `gw_vendas_ifood_empresa` adds a single column, app, plus an index on it.
    ''' </summary>
    Public Sub gw_vendas_ifood_empresa()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwVendasIfoodEmpresa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_empresa", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        ' The only entry in this file with a non-empty fifth argument. app is given size 100 and
        ' "IFOOD" there.
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_empresa", "app", enuns.TipoCampoTabela.Varchar, 100, "IFOOD", False)
        ' The index entry passes size 0 and an empty fifth argument even though the column entry
        ' above passes 100 and "IFOOD". Every Indice entry in this file is written with those two
        ' values.
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_empresa", "app", enuns.TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' `gw_setores_estoque` adds two Logico flags, excluido and desativado, each sized 1 and each
    ''' indexed.
    ''' </summary>
    Public Sub gw_setores_estoque()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwSetoresEstoque..."

        '######## Tabelas de Estoque
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "", enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "excluido", enuns.TipoCampoTabela.Logico, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "desativado", enuns.TipoCampoTabela.Logico, 1, "", False)
        ' The two index entries come after both flag columns, keeping the column-before-index
        ' order used throughout the file.
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "excluido", enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "desativado", enuns.TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""
    End Sub
#End Region

End Class
