' Builds and runs schema text for a set of MySQL tables, one Sub per table, all following the same
' pattern. Each Sub sets _statusTexto, then appends CriaQueryProcedure results to the shared
' superQuery field in a fixed order: the table entry (kind TABELA, empty column name), then the
' column entries, then any index entries (kind indice). It sends the whole batch with one
' RealizaConecaoMysqlDataTable call on the Servidor connection type and then empties superQuery.
' Because superQuery is only appended to, emptying it on exit keeps one table's text out of the
' next Sub's batch. None of these Subs calls another.
Imports MySql.Data.MySqlClient
Imports CytaRio

Partial Public Class cls_database

    ''' <summary>
    ''' Sends one batch for gw_android_aut_excluidos made of eleven CriaQueryProcedure pieces: the
    ''' table entry, nine column entries and one index entry, joined in superQuery and executed
    ''' together.
    ''' </summary>
    Sub gw_android_aut_excluidos()
        ' With On Error Resume Next, a runtime error in any statement below skips only that
        ' statement. Even if building or executing the batch fails, control still reaches the line
        ' that empties superQuery, and the Sub returns without raising the error to its caller.
        On Error Resume Next
        ' This is set before any query text is built, so _statusTexto already names this table
        ' while the remaining steps run, including when one of them fails and is skipped.
        _statusTexto = "Tabela Gw GwAndroidAutexcluidos..."

        ' The table entry always comes first, with an empty column name and size 0. The entries
        ' that follow repeat the same table name string, so renaming the table means changing
        ' every call in this Sub.
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        ' Column entries pass the table name, the column name, a TipoCampoTabela kind, a size, a
        ' default text and a flag. As for every INTEIRO column in this file, the size is 0, the
        ' default is empty and the flag is False.
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "idloja", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)


        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "numero_caixa", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "numero_comanda", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "mac", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "datahora", GwEnum.Enuns.TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "nome_operador", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "nome_operador", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "tipo", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)

        ' Index entries use the indice kind and come after all column entries. Every indice entry
        ' in this file names a column added earlier in the same Sub, here idloja.
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut_excluidos", "idloja", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)

        ' The accumulated text goes out in a single call, so all pieces for this table are sent
        ' together rather than one statement per call. Every Sub in this file passes the same
        ' connection type and trailing arguments.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        ' superQuery is only ever extended with &=, so clearing it here keeps this table's text
        ' from being sent again with the next Sub's batch.
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Four pieces in all: the table entry, idloja, caminho_xml and an index on idloja.
    ''' </summary>
    Sub gw_compras_entrada()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwComprasEntrada..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_compras_entrada", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_compras_entrada", "idloja", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        ' Unlike the unsized VARCHAR columns in several other Subs, this one passes an explicit
        ' size of 200.
        superQuery &= utilitarios.CriaQueryProcedure("gw_compras_entrada", "caminho_xml", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 200, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_compras_entrada", "idloja", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' This is the largest batch in this file: one table entry, sixteen column entries and three
    ''' index entries, so twenty CriaQueryProcedure results are concatenated before the single
    ''' execution.
    ''' </summary>
    Sub gw_prepago_cartoes()
        On Error Resume Next
        _statusTexto = "Tabela Gw gw_prepago_cartoes..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "idloja", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "codigo_cliente", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "datahora", GwEnum.Enuns.TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "nome_operador", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 100, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "cartao_token", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 255, "", False)
        ' BOOLEANO columns here pass size 1 with default text "0", the same pair used for excluido
        ' below. gw_produto_bloqueio, gw_cadastro_franquias, gw_nota_configuracao and gw_sms pass
        ' size 1 with an empty default instead.
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "cartao_bloqueado", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "0", False)
        ' The block state takes four entries after the flag: when it happened, the operator code
        ' and name, and the reason as a 255-wide VARCHAR.
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "datahora_bloqueio", GwEnum.Enuns.TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "codigo_operador_bloqueio", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "nome_operador_bloqueio", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "motivo_bloqueio", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 255, "", False)

        ' The excluido group follows the bloqueio group above but has no reason column: flag,
        ' time, operator code and operator name.
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "excluido", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "0", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "datahora_excluido", GwEnum.Enuns.TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "codigo_operador_excluido", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "nome_operador_excluido", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 100, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "descricao", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 100, "", False)

        ' These are three separate indice entries, one per column, rather than one entry covering
        ' several columns. Each names a column added above.
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "idloja", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "codigo_cliente", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_prepago_cartoes", "cartao_token", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Nine column entries and three indice entries (on idloja, codigo_produto and excluido) are
    ''' sent with the table entry as one thirteen-piece batch.
    ''' </summary>
    Sub gw_produto_bloqueio()
        On Error Resume Next
        _statusTexto = "Tabela Gw gw_produto_bloqueio..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "idloja", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "codigo_produto", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "descricao_produto", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "nome_operador", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 100, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "datahora", GwEnum.Enuns.TipoCampoTabela.datahora, 0, "", False)
        ' This BOOLEANO column passes size 1 with an empty default, unlike the "0" default used in
        ' gw_prepago_cartoes.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "bloqueado", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)
        ' motivo uses the TEXTO kind with size 0, while the other text columns in this Sub are
        ' VARCHAR with size 100.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "motivo", GwEnum.Enuns.TipoCampoTabela.TEXTO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "excluido", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "idloja", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "codigo_produto", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "excluido", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")


        superQuery = ""

    End Sub

    ''' <summary>
    ''' Passes only the table entry and two VARCHAR columns with explicit sizes, with no indice
    ''' entry, so this batch names motivo_alteracao and modulo alone.
    ''' </summary>
    Sub gw_produto_alteracao()
        On Error Resume Next
        _statusTexto = "Tabela Gw gw_produto_alteracao..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_alteracao", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_alteracao", "motivo_alteracao", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 255, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_alteracao", "modulo", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 100, "", False)


        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Four column entries and one indice entry on guid_vendas. config_json uses the TEXTO kind,
    ''' and cardapio is the only VARCHAR here with an explicit size, 255.
    ''' </summary>
    Sub gw_android_aut()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwAndroidAut..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut", "guid_vendas", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut", "msg_retorno", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut", "cardapio", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 255, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut", "config_json", GwEnum.Enuns.TipoCampoTabela.TEXTO, 0, "", False)


        superQuery &= utilitarios.CriaQueryProcedure("gw_android_aut", "guid_vendas", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' A two-piece batch: the table entry plus the BOOLEANO homologacao column with size 1 and an
    ''' empty default.
    ''' </summary>
    Sub gw_nota_configuracao()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwNotaConfiguracao..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_configuracao", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_configuracao", "homologacao", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' A two-piece batch whose only column entry passes id_produto with the BOOLEANO kind and size
    ''' 0. gw_nota_icms, gw_nota_icms_inter, gw_nota_ipi and gw_nota_pis pass the same kind and size
    ''' for id_produto.
    ''' </summary>
    Sub gw_nota_cofins()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwNotaCofins..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_cofins", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_cofins", "id_produto", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' A two-piece batch adding xml with the TEXTO kind and size 0.
    ''' </summary>
    Sub gw_nota_evento()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwNotaEvento..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_evento", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_evento", "xml", GwEnum.Enuns.TipoCampoTabela.TEXTO, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Three pieces: the table entry, id_produto, and the unsized VARCHAR column 900_modBC, whose
    ''' name is passed to CriaQueryProcedure exactly as written.
    ''' </summary>
    Sub gw_nota_icms()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwNotaIcms..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_icms", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_icms", "id_produto", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_icms", "900_modBC", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Same two-piece shape as gw_nota_cofins, sent for gw_nota_icms_inter.
    ''' </summary>
    Sub gw_nota_icms_inter()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwNotaIcmsInter..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_icms_inter", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_icms_inter", "id_produto", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' A two-piece batch adding tipo_nota_nfe as a VARCHAR with size 0.
    ''' </summary>
    Sub gw_nota_identificacao()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwNotaIdentificacao..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_identificacao", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_identificacao", "tipo_nota_nfe", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Same two-piece shape as gw_nota_cofins, sent for gw_nota_ipi.
    ''' </summary>
    Sub gw_nota_ipi()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwNotaIpi..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_ipi", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_ipi", "id_produto", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Three pieces: guid as a 200-wide VARCHAR followed by an indice entry on it.
    ''' gw_nota_numero_sessao has the same shape but passes size 0 for guid.
    ''' </summary>
    Sub gw_nfce_numero()
        On Error Resume Next
        _statusTexto = "Tabela Gw gw_nfce_numero..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nfce_numero", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfce_numero", "guid", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 200, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_nfce_numero", "guid", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Same two-piece shape as gw_nota_cofins, sent for gw_nota_pis.
    ''' </summary>
    Sub gw_nota_pis()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwNotaPis..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_pis", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_pis", "id_produto", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Three pieces: the table entry, guid as a VARCHAR with size 0, and an indice entry on guid.
    ''' </summary>
    Sub gw_nota_numero_sessao()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwNotaNumeroSessao..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_numero_sessao", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_numero_sessao", "guid", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_nota_numero_sessao", "guid", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Fourteen pieces: the table entry, then ten column entries, then three indice entries. The
    ''' columns are six in franqueador and franqueado groups, plus excluido, datahora and the
    ''' operator code and name.
    ''' </summary>
    Sub gw_cadastro_franquias()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwCadastroFranquias..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "codigo_franqueador", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "fantasia_franqueador", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "razao_franqueador", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "codigo_franqueado", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "fantasia_franqueado", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "razao_franqueado", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)


        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "excluido", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "datahora", GwEnum.Enuns.TipoCampoTabela.datahora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "nome_operador", GwEnum.Enuns.TipoCampoTabela.VARCHAR, 0, "", False)

        ' The excluido index comes before the two code indexes. All three still follow every
        ' column entry.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "excluido", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "codigo_franqueador", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_franquias", "codigo_franqueado", GwEnum.Enuns.TipoCampoTabela.indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub


    ''' <summary>
    ''' A two-piece batch adding financeiro_fechamentos with the TEXTO kind.
    ''' </summary>
    Sub gw_financeiro_conciliacao()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwFinanceiroConciliacao..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_conciliacao", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        ' This is the only CriaQueryProcedure call in this file that passes True as the last
        ' argument; every other call passes False.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_conciliacao", "financeiro_fechamentos", GwEnum.Enuns.TipoCampoTabela.TEXTO, 0, "", True)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Mixes one CriaQueryProcedure piece with a literal MySQL statement in the same batch.
    ''' </summary>
    Sub gw_sms()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwSms..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_sms", "", GwEnum.Enuns.TipoCampoTabela.TABELA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms", "enviado", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)

        ' Appended after the enviado entry, so within the single batch it follows that entry's
        ' text. MODIFY redefines the existing enviado column as int(1) NOT NULL with default 0, so
        ' inserts that omit enviado store 0, and MySQL rejects MODIFY on a column that does not
        ' exist. The trailing semicolon ends this statement within the batch text.
        superQuery &= "ALTER TABLE gw_sms MODIFY enviado int(1) not null DEFAULT 0;"

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Servidor, "", "evrafen")

        superQuery = ""

    End Sub

End Class
