' Reads stock-loss records from gw_estoque_perdas through a Funcoes helper that Inicializar
' creates lazily and that every query reuses for the life of the instance. The first
' GetPerdasRelatorio overload takes a pipe-separated list of stores and a date range and returns
' per-record value totals. The GetPerdas overloads cover one store each: a single cost total as
' Decimal, the non-deleted rows of one closing, and a date-range listing either raw or summed per
' product.
Imports CytaRio

Public Class cls_relatorio_produtos_perdas
    ''' <summary>
    ''' Stays Nothing until Inicializar runs, so every public method calls Inicializar before its
    ''' first use.
    ''' </summary>
    Private utilitarios As Funcoes


    ''' <summary>
    ''' idLoja is not used. The helper is built only when none exists yet, so repeated calls keep
    ''' the same instance.
    ''' </summary>
    Private Sub Inicializar(idLoja As Long)
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' idLoja may name several stores separated by "|", for example "3|7". Each store gets the same
    ''' inclusive data_base range.
    ''' </summary>
    Public Function GetPerdasRelatorio(idLoja As String, dataInicial As Date, dataFinal As Date) As DataTable

        Try
            Dim sWhere As String = ""
            ' Grouping by id keeps one row per loss record, so total is that record's preco_venda
            ' times qtdinformada_fator_venda.
            Dim sGroup As String = " group by id"
            Dim sField As String = " id,idloja,numero_caixa,codigo_operador,nome_operador,datahora,data_base,setor_operacao,numero_operacao,codigo_produto,descricao,grupo,subgrupo,preco_compra,preco_venda,und_venda,und_compra,fator_venda,fator_compra,estoque_fator_venda_anterior,estoque_fator_compra_anterior,qtdinformada_fator_venda,qtdinformada_fator_compra,estoque_fator_venda_atual,estoque_fator_compra_atual,idsetor_estoque,setor_estoque,motivo,finalizado,excluido,periodo,guid,numero_fechamento,sum(preco_venda * qtdinformada_fator_venda) as total"

            Dim lojas As String() = Split(idLoja, "|")
            If lojas.Length = 0 Then
                Throw New Exception("Nenhuma loja encontrada!")
            End If
            ' The first entry is passed to a Long parameter, so it must convert to a number.
            Inicializar(lojas(0))
            For Each loja In lojas
                ' Backslashes and single quotes in each store id are doubled before the id is
                ' placed inside a quoted literal.
                loja = Replace(Replace(loja, "\", "\\"), "'", "''")
                ' The first store is written bare and each later one is wrapped in " Or (...)".
                ' For "3|7" this gives idloja='3' and …dates… Or (idloja='7' and …dates…). AND
                ' binds tighter than OR, so the first clause needs no parentheses.
                sWhere &= IIf(String.IsNullOrEmpty(sWhere), "idloja='" & loja & "' and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "'", " Or (idloja='" & loja & "' and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "')")
            Next
            Return utilitarios.RealizaConecaoMysqlDataTable("select " & sField & " from gw_estoque_perdas where " & sWhere & sGroup, CytaRio.TipoConexaoBancoDados.TipoServidor, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Values losses at purchase price (preco_compra), unlike GetPerdasRelatorio, which uses
    ''' preco_venda. The excluido flag is not filtered here.
    ''' </summary>
    Public Function GetPerdas(idLoja As Long, dataInicial As Date, dataFinal As Date) As Decimal

        Try

            Inicializar(idLoja)
            Dim objReturn As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select sum(preco_compra * qtdinformada_fator_venda)  as total from gw_estoque_perdas where idloja='" & idLoja & "' and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "'", CytaRio.TipoConexaoBancoDados.TipoServidor, "", "evrafen")
            ' An empty result gives 0.
            If objReturn.Rows.Count <= 0 Then
                Return 0
            End If
            ' sum() over no matching rows comes back as NULL, which is also reported as 0.
            If IsDBNull(objReturn.Rows(0)("total")) Then
                Return 0
            Else
                Return objReturn.Rows(0)("total")
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Only rows with excluido=0 for the given closing are returned. The TableName is set so the
    ''' caller can identify the table.
    ''' </summary>
    Public Function GetPerdas(idLoja As Long, numeroFechamento As Integer) As DataTable

        Try

            Inicializar(idLoja)

            Dim objReturn As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_estoque_perdas where excluido=0 And idloja='" & idLoja & "' and numero_fechamento='" & numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.TipoServidor, "", "evrafen")
            objReturn.TableName = "gw_estoque_perdas"
            Return objReturn
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Agrupado returns one row per codigo_produto with both informed quantities summed.
    ''' Desagrupado keeps "*" and no grouping.
    ''' </summary>
    Public Function GetPerdas(agrupamento As GwEnum.Enuns.AgrupamentoPerdas, idLoja As Long, dataInicial As Date, dataFinal As Date) As DataTable
        Try
            Dim field As String = "*"
            Dim group As String = ""
            Inicializar(idLoja)
            Select Case agrupamento
                Case GwEnum.Enuns.AgrupamentoPerdas.Agrupado
                    group = "group by codigo_produto"
                    field = "id,idloja,numero_caixa,codigo_operador,nome_operador,datahora,data_base,setor_operacao,numero_operacao,codigo_produto,descricao,grupo,subgrupo,preco_compra,preco_venda,und_venda,und_compra,fator_venda,fator_compra,estoque_fator_venda_anterior,estoque_fator_compra_anterior,sum(qtdinformada_fator_venda) as qtdinformada_fator_venda,sum(qtdinformada_fator_compra) as qtdinformada_fator_compra,estoque_fator_venda_atual,estoque_fator_compra_atual,idsetor_estoque,setor_estoque,motivo,finalizado,excluido,periodo,guid"
                Case GwEnum.Enuns.AgrupamentoPerdas.Desagrupado

            End Select
            Return utilitarios.RealizaConecaoMysqlDataTable("select " & field & " from gw_estoque_perdas where excluido=0 And idloja='" & idLoja & "' and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "'" & group, CytaRio.TipoConexaoBancoDados.TipoServidor, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
