' Reads and writes store and register configuration in the MySQL "evrafen" database through
' utilitarios.RealizaConecaoMysqlDataTable. Every query is keyed by the IdLoja and, for register
' data, the NumeroCaixa taken from licenca.Cliente(0). Closing-report flags from mirevel become a
' display DataTable. KDS options and sectors move between Caixa.Kds/Caixa.KdsSetores and the
' tables gw_config_cx and gw_config_cx_kds_setores. Synchronous wrappers block on async loaders,
' and ObterConfiguracaoAsync runs register configuration before general configuration.
Imports MireVel.Configuracao
Imports CytaRio.GwEnum
Imports System.Drawing.Printing
Imports CytaRio
Imports MireVel.Modelos.KDS
Imports GwLicenca

Namespace Configuracao
Partial Public Class Funcoes


#Region "Fechamento"


    ''' <summary>
    ''' Returns one row per closing report: check is the stored flag, grupo and posicao pair up
    ''' (Vendas 0, Estoque 1, Ocorrências 2), and campo repeats the mirevel column the flag
    ''' was read from.
    ''' </summary>
    Public Function CarregaConfiguracaoFechamentos() As DataTable
        Try
            Dim dtGeral As DataTable = New DataTable
            Dim dtConfig As DataTable = New DataTable

            ' The license has to be loaded before Cliente(0) can supply the store id, so a failed
            ' load stops here with a readable message.
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            ' Rows.Add below passes values by position, so these columns must stay in this order:
            ' check, opcao, grupo, posicao, campo.
            dtGeral.Columns.Add("check", GetType(Integer))
            dtGeral.Columns.Add("opcao", GetType(String))
            dtGeral.Columns.Add("grupo", GetType(String))
            dtGeral.Columns.Add("posicao", GetType(Integer))
            dtGeral.Columns.Add("campo", GetType(String))


            ' Only the first mirevel row for the store is read. When the store has no row, the
            ' caller is asked to save the configuration first instead of getting an empty list.
            dtConfig = utilitarios.RealizaConecaoMysqlDataTable("select * from mirevel where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.MySql, "", "evrafen")

            If Not dtConfig.Rows.Count > 0 Then
                Throw New Exception("Nenhum registro encontrado, grave o config!")
            End If

            ' Each row copies the stored flag as it is into check, and a DBNull stays DBNull.
            ' Because campo repeats the source column name, a caller can map an edited check back
            ' to the same mirevel column.
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_abc"), "Produtos Vendidos Abc", "Vendas", 0, "fechamento_produtos_vendidos_abc")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_grupo_subgrupo_listagem"), "Produtos Vendidos Por Grupo e SubGrupo Listagem", "Vendas", 0, "fechamento_produtos_vendidos_grupo_subgrupo_listagem")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_subgrupo_listagem"), "Produtos Vendidos Por SubGrupo Listagem", "Vendas", 0, "fechamento_produtos_vendidos_subgrupo_listagem")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_grupo_subgrupo_agrupado"), "Produtos Vendidos Por Grupo e SubGrupo Agrupado", "Vendas", 0, "fechamento_produtos_vendidos_grupo_subgrupo_agrupado")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_subgrupo_agrupado"), "Produtos Vendidos Por SubGrupo Agrupado", "Vendas", 0, "fechamento_produtos_vendidos_subgrupo_agrupado")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_hora_listagem"), "Produtos Vendidos Por Hora Listagem", "Vendas", 0, "fechamento_produtos_vendidos_hora_listagem")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_hora_agrupado"), "Produtos Vendidos Por Hora Agrupado", "Vendas", 0, "fechamento_produtos_vendidos_hora_agrupado")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_modulo_listagem"), "Produtos Vendidos Por Módulo Listagem", "Vendas", 0, "fechamento_produtos_vendidos_modulo_listagem")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_modulo_agrupado"), "Produtos Vendidos Por Módulo Agrupado", "Vendas", 0, "fechamento_produtos_vendidos_modulo_agrupado")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_periodo_listagem"), "Produtos Vendidos Por Periodo Listagem", "Vendas", 0, "fechamento_produtos_vendidos_periodo_listagem")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_periodo_agrupado"), "Produtos Vendidos Por Periodo Agrupado", "Vendas", 0, "fechamento_produtos_vendidos_periodo_agrupado")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_atendente_listagem"), "Produtos Vendidos Por Atendente Listagem", "Vendas", 0, "fechamento_produtos_vendidos_atendente_listagem")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_atendente_agrupado"), "Produtos Vendidos Por Atendente Agrupado", "Vendas", 0, "fechamento_produtos_vendidos_atendente_agrupado")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_insumos_listagem"), "Produtos Vendidos Insumos Listagem", "Vendas", 0, "fechamento_produtos_vendidos_insumos_listagem")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_insumos_fornecedor_listagem"), "Produtos Vendidos Fornecedor Listagem", "Vendas", 0, "fechamento_produtos_vendidos_insumos_fornecedor_listagem")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_insumos_fornecedor_agrupado"), "Produtos Vendidos Fornecedor Agrupado", "Vendas", 0, "fechamento_produtos_vendidos_insumos_fornecedor_agrupado")
            ' Posição de Estoque is the only Estoque row, with posicao 1. The CMV row after it
            ' returns to Vendas with posicao 0.
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_posicao_estoque"), "Posição de Estoque", "Estoque", 1, "fechamento_posicao_estoque")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_cmv"), "CMV", "Vendas", 0, "fechamento_produtos_vendidos_cmv")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_produtos_fracionados"), "Produtos Vendidos Produtos Fracionados Qtd", "Vendas", 0, "fechamento_produtos_vendidos_produtos_fracionados")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_excluidos"), "Produtos Excluídos", "Ocorrências", 2, "fechamento_produtos_excluidos")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_descontos_realizados"), "Descontos Realizados", "Ocorrências", 2, "fechamento_descontos_realizados")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_cupons_excluidos"), "Cupons Excluídos", "Ocorrências", 2, "fechamento_cupons_excluidos")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_acerto_saldo_pendura"), "Acerto de Saldo Penduras", "Ocorrências", 2, "fechamento_acerto_saldo_pendura")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_pagamentos_realizados"), "Pagamentos Realizados", "Ocorrências", 2, "fechamento_pagamentos_realizados")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_retiradas_realizadas"), "Retiradas Realizadas", "Ocorrências", 2, "fechamento_retiradas_realizadas")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_espera_balcao"), "Esperas Pendentes Balcão", "Ocorrências", 2, "fechamento_espera_balcao")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_troco_extra"), "Troco Extra", "Ocorrências", 2, "fechamento_troco_extra")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_desistencia_balcao"), "Desistências Balcão", "Ocorrências", 2, "fechamento_desistencia_balcao")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_movimento_pendente"), "Movimento Pendente Salão", "Ocorrências", 2, "fechamento_movimento_pendente")
            dtGeral.Rows.Add(dtConfig.Rows(0).Item("fechamento_produtos_vendidos_perdas"), "Produtos com Perdas", "Ocorrências", 2, "fechamento_produtos_vendidos_perdas")

            Return dtGeral

        Catch ex As Exception
            ' Rewrapping keeps only the message, so callers see a plain Exception without the
            ' original type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

#Region "Kds"
    ''' <summary>
    ''' Saves the register's KDS options from Caixa.Kds, then replaces the register's sector rows
    ''' with the current contents of Caixa.KdsSetores.
    ''' </summary>
    Public Sub GravarKds()

        Try

            ' TocarSom is stored as 1 or 0. This matches CarregarConfigKds, which treats only 1 as
            ' True. SomSelecionado is passed through TextoSql because it is free text.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_config_cx SET kds_tempo_preparo_padrao='" & Caixa.Kds.TempoPreparoPadrao & "',kds_tocar_som='" & If(Caixa.Kds.TocarSom = True, 1, 0) & "',kds_som_selecionado='" & TextoSql(Caixa.Kds.SomSelecionado) & "',kds_qtd_repete_som='" & Caixa.Kds.QtdVezesSomRepete & "' WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'", TipoConexaoBancoDados.MySql, "", "evrafen")

            ' Sectors are deleted and then re-inserted, so after a full run the table mirrors
            ' Caixa.KdsSetores for this store and register. An empty list leaves the register with
            ' no sectors. If an insert fails, the rows deleted here stay deleted and only the
            ' earlier inserts are kept.
            utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_config_cx_kds_setores WHERE numero_caixa=" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & " AND idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & "", TipoConexaoBancoDados.MySql, "", "evrafen")

            For Each setor In Caixa.KdsSetores

                ' Each row records the operator code, the escaped operator name and the timestamp
                ' formatted by FormataDataHoraMysql. The store and register come from the license,
                ' not from the sector object.
                utilitarios.RealizaConecaoMysqlDataTable(String.Format("INSERT INTO gw_config_cx_kds_setores(numero_caixa,idloja,setor,codigo_operador,nome_operador,datahora)VALUES('{0}',
                        '{1}',
                        '{2}',
                        '{3}',
                        '{4}',
                        '{5}')", licenca.Cliente(0).DadosFiscais.NumeroCaixa, licenca.Cliente(0).DadosFiscais.IdLoja, TextoSql(setor.SetorKds), setor.CodigoOperador, TextoSql(CStr(setor.NomeOperador)), utilitarios.FormataDataHoraMysql(setor.DataHora)), TipoConexaoBancoDados.MySql, "", "evrafen")

            Next

        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace intact.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds Caixa.KdsSetores from the saved sector rows, loads the register's KDS options into
    ''' Caixa.Kds, and returns the raw sector table.
    ''' </summary>
    Public Function CarregarConfigKds() As DataTable

        Dim dtSetoresKds As DataTable

        ' Caixa.Kds is created only when missing. If gw_config_cx has no matching row, an existing
        ' object therefore keeps its previous values.
        If IsNothing(Caixa.Kds) Then Caixa.Kds = New cls_kds


        dtSetoresKds = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_config_cx_kds_setores WHERE numero_caixa=" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & " AND idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & "", TipoConexaoBancoDados.MySql, "", "evrafen")

        ' The list is replaced, not appended to. Only idloja, numero_caixa and setor are copied,
        ' so operator code, operator name and datahora from the saved rows are not restored into
        ' the objects.
        Caixa.KdsSetores = New List(Of cls_kds)
        For Each setor As DataRow In dtSetoresKds.Rows
            Caixa.KdsSetores.Add(New cls_kds With {.IdLoja = setor("idloja"), _
                                                   .NumeroCaixa = setor("numero_caixa"), _
                                                   .SetorKds = setor("setor")})
        Next


        Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT kds_tempo_preparo_padrao,kds_tocar_som,kds_som_selecionado,kds_qtd_repete_som FROM gw_config_cx WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'", TipoConexaoBancoDados.MySql, "", "evrafen")


        If dt.Rows.Count > 0 Then
            Caixa.Kds.TempoPreparoPadrao = dt.Rows(0).Item("kds_tempo_preparo_padrao")
            ' Only the value 1 gives True; for example, 0 or 2 both give False. A DBNull here
            ' would make CInt throw.
            Caixa.Kds.TocarSom = If(CInt(dt.Rows(0).Item("kds_tocar_som")) = 1, True, False)
            Caixa.Kds.SomSelecionado = dt.Rows(0).Item("kds_som_selecionado")
            Caixa.Kds.QtdVezesSomRepete = dt.Rows(0).Item("kds_qtd_repete_som")
        End If

        Return dtSetoresKds

    End Function

    ''' <summary>
    ''' Escapes free text for single-quoted MySQL literals. MySQL treats a backslash as an escape
    ''' character by default, so backslashes are doubled, and single quotes are doubled as well. For
    ''' example, a'b\c becomes a''b\\c, and Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function TextoSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

#End Region


#Region "Aplicações gerais"


    ''' <summary>
    ''' Blocks the caller until ConfiguracaoGeralAsync finishes, passing idLojaManual through
    ''' unchanged with 0 as its default. GetAwaiter.GetResult surfaces the task's own exception
    ''' rather than an AggregateException, but the rewrap below keeps only its message.
    ''' </summary>
    Private Function ConfiguracaoGeral(Optional idLojaManual As Long = 0) As Boolean

        Try
            Return ConfiguracaoGeralAsync(idLojaManual).GetAwaiter.GetResult

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Blocks on ConfiguracaoCaixaAsync. Unlike ConfiguracaoGeral, it rethrows the original
    ''' exception unchanged.
    ''' </summary>
    Private Function ConfiguracaoCaixa() As Boolean

        Try
            Return ConfiguracaoCaixaAsync.GetAwaiter.GetResult

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Returns the store's non-deleted comanda sectors in a single column aliased as text. A failed
    ''' license load stops before any query runs.
    ''' </summary>
    Public Function AppCarregaSetoresTablet() As DataTable
        Try
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT setor as text from gw_setores_comanda where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.MySql, "", "evrafen")
            Return dt

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The Boolean returned by ObterDadosLicenca is not checked here, so the query below still
    ''' reads Cliente(0) after a failed load.
    ''' </summary>
    Public Function ObterSetoresEstoque() As DataTable
        Dim dtSetores As DataTable

        Try
            licenca.ObterDadosLicenca()

            ' The store id goes into the SQL without quotes, unlike the other queries in this
            ' file. Only sectors that are neither deleted nor deactivated are returned.
            dtSetores = utilitarios.RealizaConecaoMysqlDataTable(String.Format("SELECT * FROM gw_setores_estoque WHERE idloja={0} AND excluido=0 AND desativado=0", licenca.Cliente(0).DadosFiscais.IdLoja), TipoConexaoBancoDados.MySql, "", "evrafen")


        Catch ex As Exception
            ' Throw ex rethrows the same exception object, but its stack trace restarts at this
            ' line.
            Throw ex
        End Try

        Return dtSetores
    End Function

#Region "Geral"
    ''' <summary>
    ''' No Await appears inside, so both calls run synchronously and the returned task is already
    ''' complete. Register configuration loads before general configuration. Any failure is rethrown
    ''' carrying only its message, so the result is never False.
    ''' </summary>
    Public Async Function ObterConfiguracaoAsync() As Task(Of Boolean)

        Try

            ConfiguracaoCaixa()

            ConfiguracaoGeral()

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region

End Class
End Namespace
