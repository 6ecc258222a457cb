' Reads and updates the chart of accounts in the gw_planoreceita and gw_planodespesa tables, where
' each account is a path of up to four levels (plano1 to plano4), scoped by store id and limited
' to rows with excluido=0. Every database method first calls Inicializar, which creates the
' Funcoes and Licenca instances on first use. Each method then sends a hand-built SQL string
' through RealizaConecaoMysqlDataTable, with text values passed through EscapaSql.
' ObterPlanoContaArvore flattens the rows into a parent/child node table whose id column is a
' pipe-joined path, and ValidaPlanoSelecionado splits such a path and rejects it unless it names a
' leaf. Option Compare Text makes string comparisons with = in this file case-insensitive.
Option Compare Text

Imports GwEnum.Enuns
Imports GwEnum.Retorno
Imports GwLicenca.Gw
Imports GwOffice.Models
Imports CytaRio

Public Class cls_cadastro_financeiro_plano_conta

    ''' <summary>
    ''' Created on first use by Inicializar and then kept for the life of the instance; every query
    ''' in the class goes through it.
    ''' </summary>
    Private utilitarios As Funcoes

    ''' <summary>
    ''' Also created by Inicializar; ObterPlanoContaArvore relies on it already existing when it
    ''' calls AlteraDadosEmpresa.
    ''' </summary>
    Private licenca As Licenca

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a single-quoted SQL
    ''' literal. Backslashes are replaced first so the quotes added afterwards are not doubled
    ''' again; for example, a'b\ becomes a''b\\.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Each instance is checked separately, so a second call does nothing once both exist. If a
    ''' constructor or loader throws, the field may be left set but not fully loaded, and the
    ''' exception goes to the caller.
    ''' </summary>
    Public Sub Inicializar()
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
                utilitarios.ObterConfigServidor()
            End If
            If IsNothing(licenca) Then
                licenca = New Licenca
                licenca.ObterDadosLicenca()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Writes the four plan levels and the bank as defaults on the store's non-deleted payment
    ''' forms that match both descricao and tipo. idLoja is numeric, so it is concatenated without
    ''' escaping.
    ''' </summary>
    Public Sub AlteraDadosPadroesFormaRecebimento(idLoja As Long, forma As String, especie As String, banco As String, plano1 As String, plano2 As String, plano3 As String, plano4 As String)
        Try
            Inicializar()
            Dim data As DataTable = utilitarios.RealizaConecaoMysqlDataTable("update gw_formas_recebimento set plano1='" & EscapaSql(plano1) & "',plano2='" & EscapaSql(plano2) & "',plano3='" & EscapaSql(plano3) & "',plano4='" & EscapaSql(plano4) & "',banco='" & EscapaSql(banco) & "' where excluido=0 And idloja='" & idLoja & "' and descricao='" & EscapaSql(forma) & "' and tipo='" & EscapaSql(especie) & "'", TipoConexaoBancoDados.CMD, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns a forecast amount for valor, based on the first matching plan row that has a
    ''' positive financeiro_dre_previsto, or 0 when no row matches or none is positive.
    ''' </summary>
    Public Function GetPrevisao(idLoja As Integer, valor As Decimal, plano1 As String, plano2 As String, plano3 As String, plano4 As String, isDepesa As Boolean) As Decimal

        Try

            Inicializar()

            ' Chooses the expense table when isDepesa is True and the revenue table otherwise;
            ' both tables share the same column layout in these queries.
            Dim Table As String = IIf(isDepesa, "gw_planodespesa", "gw_planoreceita")

            Dim toReturn As Decimal = 0D

            ' plano1 and plano2 always filter the rows here; plano3 and plano4 filter them when given.
            Dim data As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from " & Table & " where excluido=0 and idloja='" & idLoja & "' and plano1='" & EscapaSql(plano1) & "' and plano2='" & EscapaSql(plano2) & "'" & If(String.IsNullOrEmpty(plano3), "", " and plano3='" & EscapaSql(plano3) & "'") & If(String.IsNullOrEmpty(plano4), "", " and plano4='" & EscapaSql(plano4) & "'"), TipoConexaoBancoDados.CMD, "", "evrafen")
            If data.Rows.Count > 0 Then

                ' Only the first positive row counts, because Exit For stops the loop. For
                ' example, rows with previsto 0 and then 5 give CalculaPorcentagem(valor, 5). With
                ' plano3 or plano4 empty, several sub-accounts can match, and the database's row
                ' order decides which one is used.
                For Each row In data.Rows
                    If CDec(row("financeiro_dre_previsto")) > 0 Then
                        toReturn += utilitarios.CalculaPorcentagem(valor, row("financeiro_dre_previsto"))
                        Exit For
                    End If
                Next

            End If

            Return toReturn
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sums financeiro_dre_previsto over the store's expense plans. When despesas is False, it
    ''' returns 0 without querying.
    ''' </summary>
    Public Function GetTotalPorcentagem(idLoja As Integer, Optional despesas As Boolean = True) As Decimal

        Try

            Inicializar()

            If despesas Then

                Dim data As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select sum(financeiro_dre_previsto) as total from gw_planodespesa where excluido=0 and idloja='" & idLoja & "'", TipoConexaoBancoDados.CMD, "", "evrafen")
                If data.Rows.Count > 0 Then

                    ' SUM over zero rows yields NULL, which arrives as DBNull, so a store with no
                    ' expense plans gets 0 rather than a cast error.
                    If Not IsDBNull(data.Rows(0).Item("total")) Then
                        Return data.Rows(0).Item("total")
                    Else
                        Return 0D
                    End If
                Else
                    Return 0D
                End If
            Else
                Return 0D
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Shows the tree selection dialog modally and returns whatever plan the form exposes after it
    ''' closes. The form is created only when the reference is Nothing, so later calls reuse the
    ''' same instance with updated idLoja and setor.
    ''' </summary>
    Public Function SelecaoPlanoContaArvore(idloja As Long, setorFinanceiro As GwEnum.Enuns.SetorFinanceiro) As GwEnum.Retorno.PlanoContas

        Try

            If IsNothing(formSelecaoPlanoConta) Then
                formSelecaoPlanoConta = New frm_selecao_plano_conta_tree
            End If

            formSelecaoPlanoConta.idLoja = idloja
            formSelecaoPlanoConta.setorFinaceiro = setorFinanceiro

            formSelecaoPlanoConta.ShowDialog()

            Return formSelecaoPlanoConta.planoConta

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Throws unless planoConta is a leaf path. Being a leaf means no row exists one level deeper
    ''' with the next column non-empty.
    ''' </summary>
    Public Sub ValidaPlanoSelecionado(idloja As Long, planoConta As String, setorFinanceiro As GwEnum.Enuns.SetorFinanceiro)
        Try

            Dim sql As String = ""
            Dim data As DataTable

            Inicializar()

            ' The expected input is the pipe-joined path from the id column of
            ' ObterPlanoContaArvore. An empty string or a path starting with a pipe leaves splt(0)
            ' empty and ends in the "Nenhum plano" exception.
            Dim splt As String() = Split(planoConta, "|")

            If splt.Length > 0 AndAlso Not String.IsNullOrEmpty(splt(0)) Then

                ' One level is rejected whenever any row has that plano1, since every row also has
                ' a plano2 node beneath it. For "A|B", the check looks for rows with plano3<>'';
                ' for "A|B|C", it looks for rows with plano4<>''. A four-level path builds no
                ' query and always passes.
                Select Case splt.Length
                    Case 1
                        sql = " and plano1='" & EscapaSql(splt(0)) & "' limit 0,1"
                    Case 2
                        sql = " and plano1='" & EscapaSql(splt(0)) & "' and plano2='" & EscapaSql(splt(1)) & "' and plano3<>'' limit 0,1"
                    Case 3
                        sql = " and plano1='" & EscapaSql(splt(0)) & "' and plano2='" & EscapaSql(splt(1)) & "' and plano3='" & EscapaSql(splt(2)) & "' and plano4<>'' limit 0,1"
                End Select

                If Not String.IsNullOrEmpty(sql) Then

                    Select Case setorFinanceiro
                        Case GwEnum.Enuns.SetorFinanceiro.Despesas

                            sql = "select * from gw_planodespesa where excluido=0 and idloja='" & idloja & "'" & sql

                        Case GwEnum.Enuns.SetorFinanceiro.Receitas

                            sql = "select * from gw_planoreceita where excluido=0 and idloja='" & idloja & "'" & sql

                    End Select

                    data = utilitarios.RealizaConecaoMysqlDataTable(sql, TipoConexaoBancoDados.CMD, "", "evrafen")
                    ' Finding a row here means the chosen node has children, so the selection is
                    ' not the last level.
                    If data.Rows.Count > 0 Then
                        Throw New Exception("Necessário selecionar o ultímo plano de conta da seleção!")
                    End If

                End If

            Else
                Throw New Exception("Nenhum plano de conta selecionado!")
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds a flat node table with columns plano (label), chave (parent key) and id (the full
    ''' pipe-joined path).
    ''' </summary>
    Public Function ObterPlanoContaArvore(idloja As Long, setorFinanceiro As GwEnum.Enuns.SetorFinanceiro) As DataTable
        Try

            ' Records which nodes have already been emitted. It uses gw_planoreceita objects for
            ' both sectors, and plano_chave holds each node's own path so children can copy it as
            ' their parent key.
            Dim planos As New List(Of gw_planoreceita)

            Dim tabelaDePlanoDeContasParaExibicao As New DataTable

            Dim nomeTabelaPlanoConta As String = IIf(setorFinanceiro = SetorFinanceiro.Receitas, "gw_planoreceita", "gw_planodespesa")

            Inicializar()

            licenca.AlteraDadosEmpresa(idloja)

            tabelaDePlanoDeContasParaExibicao.Columns.Add("plano", GetType(String))
            tabelaDePlanoDeContasParaExibicao.Columns.Add("chave", GetType(String))
            tabelaDePlanoDeContasParaExibicao.Columns.Add("id", GetType(String))

            Dim tabelaPlanoDeContas As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from " & nomeTabelaPlanoConta & " where excluido=0 and idloja='" & idloja & "' order by plano1 asc", TipoConexaoBancoDados.CMD, "", "evrafen")

            For i As Integer = 0 To tabelaPlanoDeContas.Rows.Count - 1

                ' A root node gets its own plano1 as both chave and id. Later rows with the same
                ' plano1 add nothing at this level.
                Dim vPlano As gw_planoreceita = planos.Find(Function(c) c.plano1 = tabelaPlanoDeContas.Rows(i)("plano1"))
                If IsNothing(vPlano) Then
                    tabelaDePlanoDeContasParaExibicao.Rows.Add(tabelaPlanoDeContas.Rows(i)("plano1"), tabelaPlanoDeContas.Rows(i)("plano1"), tabelaPlanoDeContas.Rows(i)("plano1"))
                    planos.Add(New gw_planoreceita() With {.plano1 = tabelaPlanoDeContas.Rows(i)("plano1"), .plano_chave = tabelaPlanoDeContas.Rows(i)("plano1")})
                End If

                ' The plano2 node is added even when plano2 is empty. Its parent is looked up
                ' after the root step has run, so that lookup always finds an entry.
                vPlano = planos.Find(Function(c) c.plano1 = tabelaPlanoDeContas.Rows(i)("plano1") And c.plano2 = tabelaPlanoDeContas.Rows(i)("plano2"))
                If IsNothing(vPlano) Then
                    vPlano = planos.Find(Function(c) c.plano1 = tabelaPlanoDeContas.Rows(i)("plano1"))
                    tabelaDePlanoDeContasParaExibicao.Rows.Add(tabelaPlanoDeContas.Rows(i)("plano2"), vPlano.plano_chave, tabelaPlanoDeContas.Rows(i)("plano1") & "|" & tabelaPlanoDeContas.Rows(i)("plano2"))
                    planos.Add(New gw_planoreceita() With {.plano1 = tabelaPlanoDeContas.Rows(i)("plano1"), .plano2 = tabelaPlanoDeContas.Rows(i)("plano2"), .plano_chave = tabelaPlanoDeContas.Rows(i)("plano1") & "|" & tabelaPlanoDeContas.Rows(i)("plano2")})
                End If

                ' Levels 3 and 4 are added only when non-empty. Example: rows A|B|C and A|B|D
                ' produce (A,A,A), (B,A,A|B), (C,A|B,A|B|C), then only (D,A|B,A|B|D).
                If Not String.IsNullOrEmpty(tabelaPlanoDeContas.Rows(i)("plano3")) Then
                    vPlano = planos.Find(Function(p1) p1.plano1 = tabelaPlanoDeContas.Rows(i)("plano1") And p1.plano2 = tabelaPlanoDeContas.Rows(i)("plano2") And p1.plano3 = tabelaPlanoDeContas.Rows(i)("plano3"))
                    If IsNothing(vPlano) Then
                        vPlano = planos.Find(Function(p1) p1.plano1 = tabelaPlanoDeContas.Rows(i)("plano1") And p1.plano2 = tabelaPlanoDeContas.Rows(i)("plano2"))
                        tabelaDePlanoDeContasParaExibicao.Rows.Add(tabelaPlanoDeContas.Rows(i)("plano3"), vPlano.plano_chave, tabelaPlanoDeContas.Rows(i)("plano1") & "|" & tabelaPlanoDeContas.Rows(i)("plano2") & "|" & tabelaPlanoDeContas.Rows(i)("plano3"))
                        planos.Add(New gw_planoreceita() With {.plano1 = tabelaPlanoDeContas.Rows(i)("plano1"), .plano2 = tabelaPlanoDeContas.Rows(i)("plano2"), .plano3 = tabelaPlanoDeContas.Rows(i)("plano3"), .plano_chave = tabelaPlanoDeContas.Rows(i)("plano1") & "|" & tabelaPlanoDeContas.Rows(i)("plano2") & "|" & tabelaPlanoDeContas.Rows(i)("plano3")})
                    End If
                End If

                If Not String.IsNullOrEmpty(tabelaPlanoDeContas.Rows(i)("plano4")) Then
                    vPlano = planos.Find(Function(p1) p1.plano1 = tabelaPlanoDeContas.Rows(i)("plano1") And p1.plano2 = tabelaPlanoDeContas.Rows(i)("plano2") And p1.plano3 = tabelaPlanoDeContas.Rows(i)("plano3") And p1.plano4 = tabelaPlanoDeContas.Rows(i)("plano4"))
                    If IsNothing(vPlano) Then
                        vPlano = planos.Find(Function(p1) p1.plano1 = tabelaPlanoDeContas.Rows(i)("plano1") And p1.plano2 = tabelaPlanoDeContas.Rows(i)("plano2") And p1.plano3 = tabelaPlanoDeContas.Rows(i)("plano3"))
                        tabelaDePlanoDeContasParaExibicao.Rows.Add(tabelaPlanoDeContas.Rows(i)("plano4"), vPlano.plano_chave, tabelaPlanoDeContas.Rows(i)("plano1") & "|" & tabelaPlanoDeContas.Rows(i)("plano2") & "|" & tabelaPlanoDeContas.Rows(i)("plano3") & "|" & tabelaPlanoDeContas.Rows(i)("plano4"))
                        planos.Add(New gw_planoreceita() With {.plano1 = tabelaPlanoDeContas.Rows(i)("plano1"), .plano2 = tabelaPlanoDeContas.Rows(i)("plano2"), .plano3 = tabelaPlanoDeContas.Rows(i)("plano3"), .plano4 = tabelaPlanoDeContas.Rows(i)("plano4"), .plano_chave = tabelaPlanoDeContas.Rows(i)("plano1") & "|" & tabelaPlanoDeContas.Rows(i)("plano2") & "|" & tabelaPlanoDeContas.Rows(i)("plano3") & "|" & tabelaPlanoDeContas.Rows(i)("plano4")})
                    End If
                End If
            Next

            Return tabelaDePlanoDeContasParaExibicao

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
