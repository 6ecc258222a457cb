' Reconciles cash-register openings in gw_abertura_caixa with the pre-reconciliation data, and
' rebuilds the per-order accumulated cash detail from the sales totals. AberturaModulacao numbers
' unnumbered openings, creates or updates one opening per store and opening number found in
' gw_preconciliacao, and copies the resolved financeiro_fechamentos key into the
' pre-reconciliation and financial tables. It then fills missing keys and reconciliation dates.
' CaixaDetalhaModulacao copies closed, settled gw_caixa_detalha rows into
' gw_caixa_detalha_acumulado and puts the order totals from gw_vendas_acumulado on one row per
' order. Both public methods call Inicializar first, report progress through _ocorrencia, rethrow
' any exception, and build SQL text with TextoSql quoting.
Imports System.Windows
Imports RestSharp
Imports CytaRio
Imports GwTef
Imports MireVel
Imports GwCadastro
Imports GwFiscal
Imports GwLicenca
Imports Ionic.Zip
Imports GwEnum

Partial Public Class Vendas

    ''' <summary>
    ''' Limits the work to one store and opening when idlojaModulacao is above zero, otherwise
    ''' processes every store. numeroFechamentoImportacao is only read when a store is given, and it
    ''' is used even when it is zero.
    ''' </summary>
    Public Sub AberturaModulacao(Optional idlojaModulacao As Long = 0, Optional numeroFechamentoImportacao As Long = 0)
        Try
            Inicializar()

            Dim Dt, Dt1 As DataTable
            Dim financeiro_fechamentos As String = ""
            Dim data_conciliacao As Date
            ' Overwritten from each pre-reconciliation row before use, so the initial 1 never
            ' reaches the database.
            Dim conciliado As Integer = 1

            ' Gives every opening whose numero_fechamento is 0 its own id as its number, so later
            ' lookups by store and numero_fechamento hit distinct rows. For example, id 57 gets
            ' numero_fechamento 57.
            Dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_abertura_caixa where numero_fechamento=0", TipoConexaoBancoDados.Matriz, "", "evrafen")
            For i As Long = 0 To Dt.Rows.Count - 1
                _ocorrencia = "Modulando Abertura de caixa sem numeração...." & i + 1 & " de " & Dt.Rows.Count - 1
                utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set numero_fechamento='" & Dt.Rows(i)("id") & "' where id='" & Dt.Rows(i)("id") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")
            Next

            If idlojaModulacao > 0 Then
                ' Grouping by store and opening number yields one row per opening, even when
                ' gw_preconciliacao holds several rows for it.
                Dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_preconciliacao where idloja='" & idlojaModulacao & "' and numero_abertura='" & numeroFechamentoImportacao & "' group by idloja,numero_abertura", TipoConexaoBancoDados.Matriz, "", "evrafen")
            Else
                Dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_preconciliacao group by idloja,numero_abertura", TipoConexaoBancoDados.Matriz, "", "evrafen")
            End If

            For i As Long = 0 To Dt.Rows.Count - 1
                ' Decides at the update below whether the opening receives the key or an empty
                ' string.
                conciliado = Dt.Rows(i)("conciliado")
                _ocorrencia = "Modulando Abertura de caixa...." & i + 1 & " de " & Dt.Rows.Count - 1
                ' Falls back to the opening number when the stored key is null or empty. For
                ' example, numero_abertura 120 with an empty financeiro_fechamentos gives the key
                ' "120".
                If Not IsDBNull(Dt.Rows(i)("financeiro_fechamentos")) Then
                    If Not String.IsNullOrEmpty(Dt.Rows(i)("financeiro_fechamentos")) Then
                        financeiro_fechamentos = Dt.Rows(i)("financeiro_fechamentos")
                    Else
                        financeiro_fechamentos = Dt.Rows(i)("numero_abertura")
                    End If
                Else
                    financeiro_fechamentos = Dt.Rows(i)("numero_abertura")
                End If

                ' Looks for an existing opening of the same store and number. When the opening
                ' number is 0, it also accepts an integrated opening with the same register and
                ' opening time, passed as parameters.
                Dt1 = utilitarios.ExecutaConsulta("select id from gw_abertura_caixa where idloja='" & Dt.Rows(i)("idloja") & "' and (numero_fechamento='" & Dt.Rows(i)("numero_abertura") & "'" & If(CLng(Dt.Rows(i)("numero_abertura")) = 0, " or (integracao=1 and numero_caixa=@caixa and datahoraabertura=@abertura)", "") & ")", {New MySql.Data.MySqlClient.MySqlParameter("@caixa", Dt.Rows(i)("numero_caixa")), New MySql.Data.MySqlClient.MySqlParameter("@abertura", Dt.Rows(i)("data_abertura"))}, "", "evrafen")
                ' When no opening exists, it inserts a bare row and then fills it with an update.
                ' The update finds the new row because the insert stored numero_abertura as
                ' numero_fechamento.
                If Dt1.Rows.Count = 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_abertura_caixa (idloja,numero_fechamento) values ('" & Dt.Rows(i)("idloja") & "','" & Dt.Rows(i)("numero_abertura") & "')", TipoConexaoBancoDados.Matriz, "", "evrafen")
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set numero_caixa='" & TextoSql(Dt.Rows(i)("numero_caixa")) & "',codigo_operador='" & TextoSql(Dt.Rows(i)("codigo_operador")) & "',nome_operador='" & TextoSql(Dt.Rows(i)("nome_operador")) & "',datahoraabertura='" & utilitarios.FormataDataHoraMysql(CDate(Dt.Rows(i)("data_abertura"))) & "',datahorafechamento='" & utilitarios.FormataDataHoraMysql(CDate(Dt.Rows(i)("data_fechamento"))) & "',data_base='" & utilitarios.FormataDataMysql(CDate(Dt.Rows(i)("data_base"))) & "',fechado=1" &
                                                              ",troco='" & utilitarios.FormataMoedaMysql(CDbl(Dt.Rows(i)("troco")), 2, True) & "',periodo='" & TextoSql(Dt.Rows(i)("periodo")) & "',codigo_gerente='" & TextoSql(Dt.Rows(i)("codigo_gerente")) & "',integracao=1" &
                                                              ",nome_gerente='" & TextoSql(Dt.Rows(i)("nome_gerente")) & "',conciliado_data='" & utilitarios.FormataDataMysql(CDate(Dt.Rows(i)("data_base"))) & "' where idloja='" & Dt.Rows(i)("idloja") & "' and numero_fechamento='" & Dt.Rows(i)("numero_abertura") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")
                End If

                ' Runs for found and newly created openings alike, marking them closed and
                ' integrated. The key is written only when the pre-reconciliation row is
                ' reconciled.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set numero_fechamento='" & Dt.Rows(i)("numero_abertura") & "',financeiro_fechamentos='" & TextoSql(IIf(conciliado = 1, financeiro_fechamentos, "")) & "',integracao=1, fechado=1 where idloja='" & Dt.Rows(i)("idloja") & "' and numero_fechamento='" & Dt.Rows(i)("numero_abertura") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")

                'FINALIZANDO BLOCO
                utilitarios.RealizaConecaoMysqlDataTable("update gw_preconciliacao set financeiro_fechamentos='" & TextoSql(financeiro_fechamentos) & "' where idloja='" & Dt.Rows(i)("idloja") & "' and numero_abertura='" & Dt.Rows(i)("numero_abertura") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")

                ' Together with the updates before and after it, this propagates the same key to
                ' the financial reconciliation tables, matched by store and opening number.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_financeiro_conciliacao set financeiro_fechamentos='" & TextoSql(financeiro_fechamentos) & "' where idloja='" & Dt.Rows(i)("idloja") & "' and numero_fechamento='" & Dt.Rows(i)("numero_abertura") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")

                utilitarios.RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set financeiro_fechamentos='" & TextoSql(financeiro_fechamentos) & "' where idloja='" & Dt.Rows(i)("idloja") & "' and numero_fechamento='" & Dt.Rows(i)("numero_abertura") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")
            Next

            'FINALIZANDO ABERTURA DE CAIXA
            _ocorrencia = "Modulando Abertura de caixa Finalizando bloco...."
            ' Reconciled openings still without a key get their own id as the key, mirroring the
            ' numbering step above.
            Dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where conciliado=1 and isnull(financeiro_fechamentos)", TipoConexaoBancoDados.Matriz, "", "evrafen")
            For i As Long = 0 To Dt.Rows.Count - 1
                _ocorrencia = "Modulando Abertura de caixa data de isNull...." & i + 1 & " de " & Dt.Rows.Count - 1
                utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set financeiro_fechamentos='" & Dt.Rows(i)("id") & "' where id='" & Dt.Rows(i)("id") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")
            Next

            ' AND binds tighter than OR, so each branch of the condition requires conciliado=1 on
            ' its own. The query selects reconciled openings whose date or timestamp still holds
            ' the fixed literals in the query.
            Dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where conciliado=1 And conciliado_data='2011-01-01' or (conciliado=1 And financeiro_datahora='2011-01-01 01:01:01')", TipoConexaoBancoDados.Matriz, "", "evrafen")
            For i As Long = 0 To Dt.Rows.Count - 1
                _ocorrencia = "Modulando Abertura de caixa data de conciliação...." & i + 1 & " de " & Dt.Rows.Count - 1
                ' Takes the newest non-deleted reconciliation (highest id) for the store and key.
                ' Its data_atualizacao becomes the reconciliation time. Without one, the opening's
                ' closing time is used.
                Dt1 = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_financeiro_conciliacao where idloja='" & Dt.Rows(i)("idloja") & "' and financeiro_fechamentos='" & TextoSql(Dt.Rows(i)("financeiro_fechamentos")) & "' and excluido=0 order by id desc limit 0,1", TipoConexaoBancoDados.Matriz, "", "evrafen")
                If Dt1.Rows.Count > 0 Then
                    data_conciliacao = Dt1.Rows(0)("data_atualizacao")
                Else
                    data_conciliacao = Dt.Rows(i)("datahorafechamento")
                End If
                ' Both columns come from the same value: the full date-time and its date part.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set financeiro_datahora='" & utilitarios.FormataDataHoraMysql(data_conciliacao) & "',conciliado_data='" & utilitarios.FormataDataMysql(data_conciliacao) & "' where id='" & Dt.Rows(i)("id") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")
            Next

            ' A second numbering pass. It catches openings inserted above with an opening number
            ' of 0, which the first pass never saw.
            Dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_abertura_caixa where numero_fechamento=0", TipoConexaoBancoDados.Matriz, "", "evrafen")
            For i As Long = 0 To Dt.Rows.Count - 1
                _ocorrencia = "Modulando Abertura de caixa sem numeração...." & i + 1 & " de " & Dt.Rows.Count - 1
                utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set numero_fechamento='" & Dt.Rows(i)("id") & "' where id='" & Dt.Rows(i)("id") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    '
    Private Function TextoSql(valor As Object) As String
        ' Returns an empty string for Nothing or DBNull. Otherwise it doubles backslashes and
        ' single quotes so the value can sit inside a single-quoted MySQL literal. For example,
        ' a'b\c becomes a''b\\c.
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function
    '
    Public Sub CaixaDetalhaModulacao(Optional idlojaModulacao As Long = 0, Optional numeroFechamentoImportacao As Long = 0)
        Try
            ' Unlike AberturaModulacao, both the store and the closing number must be above zero
            ' to filter. Otherwise every settled, closed order of every store is rebuilt.
            Inicializar()

            Dim Dt, Dt1, Dt2 As DataTable
            ' The same column list serves as the insert column list in parentheses and, with the
            ' parentheses removed, as the select list. This keeps the copy aligned column by
            ' column.
            Dim CamposTabela As String = "(" & utilitarios.ObterCamposTabela("gw_caixa_detalha", "id") & ")"

            If idlojaModulacao > 0 And numeroFechamentoImportacao > 0 Then
                Dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_caixa_detalha where baixa=1 and fechado=1 and idloja='" & idlojaModulacao & "' and numero_fechamento='" & numeroFechamentoImportacao & "' group by idloja,numero_fechamento,numero_pedido", TipoConexaoBancoDados.Matriz, "", "evrafen")
            Else
                Dt = utilitarios.RealizaConecaoMysqlDataTable("select idloja,numero_fechamento,numero_pedido from gw_caixa_detalha where baixa=1 And fechado=1 group by idloja,numero_fechamento,numero_pedido order by idloja asc", TipoConexaoBancoDados.Matriz, "", "evrafen")
            End If

            For i As Long = 0 To Dt.Rows.Count - 1
                ' Prepends to the existing progress text, so messages accumulate. DoEvents lets
                ' the window keep processing messages during the long loop.
                _ocorrencia = "Modulando Caixa Detalha...." & i + 1 & " de " & Dt.Rows.Count & vbNewLine & _ocorrencia
                System.Windows.Forms.Application.DoEvents()

                ' Deleting before copying makes a rerun replace, rather than duplicate, an order's
                ' accumulated rows.
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_caixa_detalha_acumulado where idloja='" & Dt.Rows(i)("idloja") & "' and numero_fechamento='" & Dt.Rows(i)("numero_fechamento") & "' and numero_pedido='" & Dt.Rows(i)("numero_pedido") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_caixa_detalha_acumulado " & CamposTabela &
                                                          " select " & Replace(Replace(CamposTabela, "(", ""), ")", "") &
                                                          " from gw_caixa_detalha where idloja='" & Dt.Rows(i)("idloja") & "' and numero_fechamento='" & Dt.Rows(i)("numero_fechamento") & "' and baixa=1 and fechado=1" &
                                                          " and numero_pedido='" & Dt.Rows(i)("numero_pedido") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")

                ' Zeroes the order-level totals on every copied row. Only the row chosen below
                ' then carries the order's totals.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha_acumulado set subtotal_venda='" & utilitarios.FormataMoedaMysql(0, 2, True) & "',desconto_venda='" & utilitarios.FormataMoedaMysql(0, 2, True) & "',acrescimo_venda='" & utilitarios.FormataMoedaMysql(0, 2, True) & "',total_venda='" & utilitarios.FormataMoedaMysql(0, 2, True) & "',servico_bruto='" & utilitarios.FormataMoedaMysql(0, 2, True) & "',servico_liquido='" & utilitarios.FormataMoedaMysql(0, 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(0, 2, True) & "' where idloja='" & Dt.Rows(i)("idloja") & "' and numero_fechamento='" & Dt.Rows(i)("numero_fechamento") & "' and baixa=1 and fechado=1" &
                                                          " and numero_pedido='" & Dt.Rows(i)("numero_pedido") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")

                ' An aggregate without GROUP BY returns one row even when no sale matches. In that
                ' case the sums are null, which the DBNull check below detects.
                Dt1 = utilitarios.RealizaConecaoMysqlDataTable("select sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(servico) as servico,sum(total_com_servico) as total_com_servico,sum(numero_pessoas) as numero_pessoas,mesa from gw_vendas_acumulado where excluido=0" &
                                                               " and idloja='" & Dt.Rows(i)("idloja") & "' and numero_pedido='" & Dt.Rows(i)("numero_pedido") & "' and numero_abertura_caixa='" & Dt.Rows(i)("numero_fechamento") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")

                If Dt1.Rows.Count > 0 Then
                    If Not IsDBNull(Dt1.Rows(0)("subtotal")) Then
                        Dt2 = utilitarios.RealizaConecaoMysqlDataTable("select id,valor,valor_bruto from gw_caixa_detalha_acumulado where idloja='" & Dt.Rows(i)("idloja") & "' and numero_fechamento='" & Dt.Rows(i)("numero_fechamento") & "' and numero_pedido='" & Dt.Rows(i)("numero_pedido") & "' order by id desc", TipoConexaoBancoDados.Matriz, "", "evrafen")
                        ' Rows with no positive gross value take their net value as gross.
                        For i1 As Long = 0 To Dt2.Rows.Count - 1
                            If Not (CDec(Dt2.Rows(i1)("valor_bruto")) > 0) Then
                                utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha_acumulado set valor_bruto='" & utilitarios.FormataMoedaMysql(Dt2.Rows(i1)("valor"), 2, True) & "' where id='" & Dt2.Rows(i1)("id") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")
                            End If
                        Next

                        ' The first row of the descending query, the one with the highest id,
                        ' receives the order totals. Service is written to both gross and net
                        ' service, and the table goes into both mesa fields.
                        If Dt2.Rows.Count > 0 Then
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha_acumulado set subtotal_venda='" & utilitarios.FormataMoedaMysql(Dt1.Rows(0)("subtotal"), 2, True) & "',desconto_venda='" & utilitarios.FormataMoedaMysql(Dt1.Rows(0)("desconto"), 2, True) & "',acrescimo_venda='" & utilitarios.FormataMoedaMysql(Dt1.Rows(0)("acrescimo"), 2, True) & "',total_venda='" & utilitarios.FormataMoedaMysql(Dt1.Rows(0)("total"), 2, True) & "',servico_bruto='" & utilitarios.FormataMoedaMysql(Dt1.Rows(0)("servico"), 2, True) & "',servico_liquido='" & utilitarios.FormataMoedaMysql(Dt1.Rows(0)("servico"), 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(Dt1.Rows(0)("total_com_servico"), 2, True) & "',numero_pessoas='" & Dt1.Rows(0)("numero_pessoas") & "',mesa='" & TextoSql(Dt1.Rows(0)("mesa")) & "',mesa_agrupamento='" & TextoSql(Dt1.Rows(0)("mesa")) & "',mesa_agrupamento_numero_pedido='" & Dt.Rows(i)("numero_pedido") & "' where id='" & Dt2.Rows(0)("id") & "'", TipoConexaoBancoDados.Matriz, "", "evrafen")
                        End If
                    End If
                End If
            Next
            ' Clears the accumulated progress text once every order is processed.
            _ocorrencia = ""
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
