' Each public method here brings one MySQL table, or in one case two tables, into shape. It
' appends to the shared superQuery string the text that utilitarios.CriaQueryProcedure returns for
' a table comment, each column definition and each index request. It then hands the whole batch to
' utilitarios.RealizaConecaoMysqlDataTable in one call. _statusTexto is set first so it names the
' table being processed, and superQuery is emptied after sending so the next method starts a clean
' batch. Every method runs under On Error Resume Next, so a failing step is skipped rather than
' stopping the rest.
Imports GwCadastro
Imports CytaRio
Imports GwEnum.Enuns
Imports Ionic.Zip
Imports System.ServiceProcess
Imports System.Data.SqlClient
Imports Microsoft.Web.Administration

Partial Public Class cls_database

    ''' <summary>
    ''' Builds and sends the batch for gw_vendas_taxas_historico: eleven column definitions followed
    ''' by three index requests, all sent in one call.
    ''' </summary>
    Public Sub gw_vendas_taxas_historico()

        ' With errors resumed, an exception in any CriaQueryProcedure call or in the send does not
        ' leave the method early. The reset of superQuery at the end still runs, so the next
        ' method does not inherit this table's text.
        On Error Resume Next

        ' Set before any query text is built, so the message names this table for the whole time
        ' the batch is assembled and sent.
        _statusTexto = "Tabela gw_vendas_taxas_historico..."

        ' The TableComment entry gets an empty column name because it concerns the table as a
        ' whole; every method in this file appends it first.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "", TipoCampoTabela.TableComment)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "codigo_cliente", TipoCampoTabela.inteiro)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "nome_cliente", TipoCampoTabela.texto, 255)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "taxa_sem_desconto", TipoCampoTabela.decimais)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "taxa_desconto", TipoCampoTabela.decimais)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "taxa_com_desconto", TipoCampoTabela.decimais)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "numero_pedido_sistema", TipoCampoTabela.inteiro)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "id_pedido_integracao", TipoCampoTabela.texto, 255)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "numero_abertura", TipoCampoTabela.inteiro)
        ' datahora_pedido uses DataHoraLog while data_base on the next line uses DataHora, so the
        ' two timestamp columns are requested with different field types.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "datahora_pedido", TipoCampoTabela.DataHoraLog)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "data_base", TipoCampoTabela.DataHora)
        ' Here idloja gets an explicit size of 20 as the fourth argument, while the other inteiro
        ' columns in this method omit it.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "idloja", TipoCampoTabela.inteiro, 20)

        'indices
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "numero_pedido_sistema", TipoCampoTabela.CriaIndexAuto)
        ' In this batch, index requests come after all column definitions, so each indexed column
        ' appears earlier in the same text.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "idloja", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_taxas_historico", "numero_abertura", TipoCampoTabela.CriaIndexAuto)

        ' The empty third argument leaves that optional parameter at its default, and the final
        ' string argument is the same in every method in this file.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySQL, , "evrafen")
        ' Every method appends with &= instead of assigning, so emptying the string here is what
        ' stops this table's statements from being sent again with the next table's.
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Builds the batch for gw_penduras_grupo: twelve column definitions, including a boleano
    ''' excluido flag of size 1, then index requests for idloja, codigo_empresa, pendura_grupo and
    ''' excluido.
    ''' </summary>
    Public Sub GwPendurasGruposEmpresas()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwPendurasGruposEmpresas..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "", TipoCampoTabela.TableComment)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "numero_caixa", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "idloja", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "fantasia", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "codigo_empresa", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "fantasia_empresa", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "razao_social_empresa", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "pendura_grupo", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "limite", TipoCampoTabela.decimais)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "excluido", TipoCampoTabela.boleano, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "codigo_operador", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "nome_operador", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "datahora", TipoCampoTabela.DataHoraLog)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "idloja", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "codigo_empresa", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "pendura_grupo", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure("gw_penduras_grupo", "excluido", TipoCampoTabela.CriaIndexAuto)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySQL, , "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Applies one identical column and index list to two tables, gw_clientes and then
    ''' gw_clientes_software, by running the same block twice with a different table name.
    ''' </summary>
    Public Sub gw_clientes()

        ' Every call in the block takes its table from here; it starts as gw_clientes and is the
        ' only value that changes between the two passes.
        Dim TabelaProcessada As String = "gw_clientes"

' On the second pass control re-enters here with TabelaProcessada already switched, so On Error
' Resume Next and the status text are applied again for the second table.
StartAgain:

        On Error Resume Next

        _statusTexto = $"Tabela Gw {TabelaProcessada}..."

        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "", TipoCampoTabela.TableComment)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "pendura_grupo", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "master", TipoCampoTabela.boleano, 1)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "codigo_cliente", TipoCampoTabela.inteiro, 20)
        ' chave_integracao uses the chaveIntegraco field type with no size, the same type
        ' gw_impressor_ocorrencia uses for its documento column.
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "chave_integracao", TipoCampoTabela.chaveIntegraco)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "guid", TipoCampoTabela.texto, 100)
        ' Some calls pass a fifth argument after the size: 1 here, 0 for cadastro_fidelidade and
        ' "SIMPLES NACIONAL" for regime_empresa. Calls such as dia_vencimento_revenda end with an
        ' empty trailing argument, which leaves that parameter at its default.
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "pendente_exportacao", TipoCampoTabela.boleano, 1, 1)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "regime_empresa", TipoCampoTabela.texto, 100, "SIMPLES NACIONAL")
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "revenda", TipoCampoTabela.boleano, 1)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "dia_vencimento_revenda", TipoCampoTabela.texto, 20, )
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "codigo_matriz", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "codigo_master", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "cadastro_fidelidade", TipoCampoTabela.boleano, 1, 0)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "sexo", TipoCampoTabela.texto, 100, )
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "onde_conheceu", TipoCampoTabela.texto, 100, )
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "pendura_grupo", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "master", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "revenda", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "codigo_cliente", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "guid", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "pendente_exportacao", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "regime_empresa", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "revenda", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "codigo_matriz", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "codigo_master", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "nome_completo", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure(TabelaProcessada, "cadastro_fidelidade", TipoCampoTabela.CriaIndexAuto)

        ' Sent once per pass, so the two tables go out as two separate batches rather than one
        ' combined string.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySQL, , "evrafen")
        ' The reset has to come before the GoTo. Without it, the second pass would append the
        ' gw_clientes_software text onto the gw_clientes batch and resend the first table's
        ' statements.
        superQuery = ""

        ' On the first pass the name is "gw_clientes", so it becomes "gw_clientes_software" and
        ' control jumps back. On the second pass the comparison is false and the method returns,
        ' so the block runs exactly twice. Renaming the first table without updating this check
        ' would run the block only once.
        If TabelaProcessada = "gw_clientes" Then
            TabelaProcessada = "gw_clientes_software"
            GoTo StartAgain
        End If

    End Sub

    ''' <summary>
    ''' Builds the batch for gw_impressor_ocorrencia. It pairs a datahora column with a second group
    ''' prefixed impresso (flag, operator code and name, and its own timestamp).
    ''' </summary>
    Public Sub GwImpressorOcorrencia()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwImpressorOcorrencia..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "", TipoCampoTabela.TableComment)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "numero_caixa", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "idloja", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "fantasia", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "razao_social", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "numero_pedido", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "modulo", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "datahora", TipoCampoTabela.DataHoraLog)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "documento", TipoCampoTabela.chaveIntegraco)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "impresso", TipoCampoTabela.boleano, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "impresso_codigo_operador", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "impresso_nome_operador", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "impresso_datahora", TipoCampoTabela.DataHoraLog)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "data_base", TipoCampoTabela.DataHora)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "idloja", TipoCampoTabela.CriaIndexAuto)
        ' Along with idloja, only the impresso flag and data_base get index requests in this
        ' table.
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "impresso", TipoCampoTabela.CriaIndexAuto)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressor_ocorrencia", "data_base", TipoCampoTabela.CriaIndexAuto)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySQL, , "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Unlike the methods around it, this one requests no indexes and only sends column definitions
    ''' for gw_clientes_licenca. Among them is regime_empresa, with the same extra "SIMPLES
    ''' NACIONAL" argument used for gw_clientes.
    ''' </summary>
    Public Sub gw_clientes_licenca()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwClientesLicenca..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_clientes_licenca", "", TipoCampoTabela.TableComment)
        superQuery &= utilitarios.CriaQueryProcedure("gw_clientes_licenca", "regime_empresa", TipoCampoTabela.texto, 100, "SIMPLES NACIONAL")
        superQuery &= utilitarios.CriaQueryProcedure("gw_clientes_licenca", "revenda_master", TipoCampoTabela.boleano, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_clientes_licenca", "revenda_telefone", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_clientes_licenca", "revenda_email", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_clientes_licenca", "revenda_site", TipoCampoTabela.texto, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_clientes_licenca", "numero_orcamento", TipoCampoTabela.inteiro, 20, )
        superQuery &= utilitarios.CriaQueryProcedure("gw_clientes_licenca", "gw_tablet_mesa", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_clientes_licenca", "gw_totem", TipoCampoTabela.inteiro, 20)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySQL, , "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Mixes helper output with a hand-written statement for gw_ncm_ibpt: idloja goes through the
    ''' helper, ncm is redefined directly, and then idloja gets its index request.
    ''' </summary>
    Public Sub GwImpostoNcm()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwImpostoNcm..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "", TipoCampoTabela.TableComment)
        superQuery &= utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "idloja", TipoCampoTabela.inteiro, 20)
        ' Appended as literal SQL, with a trailing semicolon that keeps it a separate statement in
        ' the concatenated batch. MODIFY changes an existing ncm column rather than adding one, so
        ' it relies on that column already being in the table.
        superQuery &= "ALTER TABLE gw_ncm_ibpt MODIFY ncm varchar(100) not null DEFAULT '';"
        superQuery &= utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "idloja", TipoCampoTabela.CriaIndexAuto)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySQL, , "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' The smallest batch here: a table comment and one numero_referencia column for gw_impressao,
    ''' with no index.
    ''' </summary>
    Public Sub gw_impressao()

        On Error Resume Next

        _statusTexto = "Tabela Gw gw_impressao..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_impressao", "", TipoCampoTabela.TableComment)
        superQuery &= utilitarios.CriaQueryProcedure("gw_impressao", "numero_referencia", TipoCampoTabela.inteiro, 20)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySQL, , "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Follows the GwImpostoNcm pattern for gw_imposto_cest, but with two literal ALTER statements
    ''' that redefine cest and ncm as varchar(100) NOT NULL with a default.
    ''' </summary>
    Public Sub GwImpostoCest()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwImpostoCest..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_imposto_cest", "", TipoCampoTabela.TableComment)
        superQuery &= utilitarios.CriaQueryProcedure("gw_imposto_cest", "idloja", TipoCampoTabela.inteiro, 20)
        superQuery &= "ALTER TABLE gw_imposto_cest MODIFY cest varchar(100) not null DEFAULT '';"
        ' Each literal ends in a semicolon so the two MODIFY statements stay separate when
        ' concatenated; the space before this one's semicolon does not change the statement.
        superQuery &= "ALTER TABLE gw_imposto_cest MODIFY ncm varchar(100) not null DEFAULT '' ;"
        superQuery &= utilitarios.CriaQueryProcedure("gw_imposto_cest", "idloja", TipoCampoTabela.CriaIndexAuto)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySQL, , "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' The method name and the table differ: GwImpostoCfop targets gw_cfop, adding only idloja and
    ''' its index request.
    ''' </summary>
    Public Sub GwImpostoCfop()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwImpostoCfop..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_cfop", "", TipoCampoTabela.TableComment)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cfop", "idloja", TipoCampoTabela.inteiro, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cfop", "idloja", TipoCampoTabela.CriaIndexAuto)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.MySQL, , "evrafen")
        superQuery = ""

    End Sub

End Class
