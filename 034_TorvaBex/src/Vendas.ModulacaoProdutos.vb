' Rebuilds gw_vendas_acumulado from the non-deleted rows of gw_produto_mov, either for one store
' and cash opening or for the whole table. Movements are grouped by store, order number and
' opening. For each group, old accumulated rows are deleted, one row is inserted per item and then
' filled by an update, and finally the order's service value and people count are written onto the
' row of its last item. The license is switched to each group's store first, so the company names
' written match that store. EscapaTextoSqlAcumulado escapes customer and address text;
' DashBoardAtualizacao only opens a form.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Xml.XPath
Imports System.Security.Cryptography.X509Certificates
Imports System.Drawing.Printing
Imports System.Net.Sockets

Imports DevExpress.XtraEditors.Repository

Partial Public Class Vendas


#Region "Rotinas e Funções"

#Region "Funcoes de Inicializar Classes Gerais"
    ''' <summary>
    ''' Both arguments must be positive to limit the run to one store's cash opening; if either is
    ''' zero, every non-deleted movement in the table is rebuilt.
    ''' </summary>
    Private Sub ProdutoMovModulacao(Optional ByVal idlojaModulacao As Long = 0, Optional ByVal numeroFechamentoImportacao As Long = 0)
        Try
            ' Loads the license data again on each call, because the loop below may switch it to
            ' other stores.
            Inicializar()

            Dim dt As New DataTable
            Dim dt2 As New DataTable
            Dim dt3 As New DataTable
            Dim dt4 As New DataTable


            Dim ValorServico As Decimal = 0
            Dim TotalComServico As Decimal = 0


            Dim NomeCliente As String = ""
            Dim SobrenomeCliente As String = ""
            Dim NumeroPessoas As Long = 0

            'incio rotina 
            If IsNothing(Me.licenca) Then
                Me.licenca = New GwLicenca.Gw.Licenca
            End If
            Me.licenca.ObterDadosLicenca()

            ' And evaluates both sides, which is harmless here. A call with only one of the two
            ' values set falls to the full rebuild.
            If idlojaModulacao > 0 And numeroFechamentoImportacao > 0 Then
                ' Groups by idloja, numero_pedido and numero_abertura, giving one row per order
                ' within an opening, newest order number first.
                dt = utilitarios.RealizaConecaoMysqlDataTable("select idloja,numero_pedido,numero_abertura from gw_produto_mov where idloja='" & idlojaModulacao & "' and numero_abertura='" & numeroFechamentoImportacao & "' and excluido=0 group by idloja,numero_pedido,numero_abertura order by numero_pedido desc", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")
            Else
                ' Sorting by idloja keeps each store's orders together, so the license switch
                ' below happens about once per store rather than for each order.
                dt = utilitarios.RealizaConecaoMysqlDataTable("select idloja,numero_pedido,numero_abertura from gw_produto_mov where excluido=0 group by idloja,numero_pedido,numero_abertura order by idloja asc", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")
            End If

            For i As Long = 0 To dt.Rows.Count - 1
                'incio do loop 

                _ocorrencia = "Modulando Produto Mov...." & i + 1 & " de " & dt.Rows.Count

                If CInt(dt.Rows(i).Item("idloja")) <> 2 Then
                    Debug.Print("")
                End If

                ' Switches the license to the group's store, so the fantasia and razao written
                ' below belong to the store that made the sale, not the starting one.
                If CInt(dt.Rows(i).Item("idloja")) <> Me.licenca.Cliente(0).DadosFiscais.IdLoja Then
                    licenca.AlteraDadosEmpresa(CInt(dt.Rows(i).Item("idloja")))
                End If

                ' Clearing the order's accumulated rows first means a rerun replaces them instead
                ' of duplicating them.
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_vendas_acumulado where idloja='" & dt.Rows(i).Item("idloja") & "' and numero_pedido='" & dt.Rows(i).Item("numero_pedido") & "' and numero_abertura_caixa='" & dt.Rows(i).Item("numero_abertura") & "'", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")

                dt2 = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_mov where excluido=0 and idloja='" & dt.Rows(i).Item("idloja") & "' and numero_pedido='" & dt.Rows(i).Item("numero_pedido") & "' and numero_abertura='" & dt.Rows(i).Item("numero_abertura") & "'", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")

                ' Both totals restart for each order. ValorServico then sums the servico column of
                ' all its items.
                ValorServico = 0
                NumeroPessoas = 0
                For p As Long = 0 To dt2.Rows.Count - 1
                    ' The insert holds only the key columns. Every other column is filled by the
                    ' update once the new row's id is known.
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_acumulado " _
                                                                                    & "(idloja,numero_pedido,numero_abertura_caixa,codigo_produto) " _
                                                                                    & "values " _
                                                                                    & "('" & dt2.Rows(p).Item("idloja") _
                                                                                    & "','" & dt2.Rows(p).Item("numero_pedido") _
                                                                                    & "','" & dt2.Rows(p).Item("numero_abertura") _
                                                                                    & "','" & dt2.Rows(p).Item("codigo_produto") _
                                                                                    & "')", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")


                    ' Finds the row just inserted by taking the highest id with the same store,
                    ' order, opening and product. This matters when one product appears on several
                    ' items of the order.
                    dt3 = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_acumulado where idloja='" & dt2.Rows(p).Item("idloja") _
                                                                                    & "' and numero_pedido='" & dt2.Rows(p).Item("numero_pedido") _
                                                                                    & "' and numero_abertura_caixa='" & dt2.Rows(p).Item("numero_abertura") _
                                                                                    & "' and codigo_produto='" & dt2.Rows(p).Item("codigo_produto") _
                                                                                    & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")
                    If dt3.Rows.Count > 0 Then
                        NomeCliente = ""
                        SobrenomeCliente = ""
                        ' Only a positive customer code triggers a name lookup. Otherwise, or if
                        ' gw_clientes has no such id, both names stay empty.
                        If CInt(dt2.Rows(p).Item("codigo_cliente")) > 0 Then
                            dt4 = utilitarios.RealizaConecaoMysqlDataTable("select nome,sobrenome from gw_clientes where id='" & dt2.Rows(p).Item("codigo_cliente") & "'", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")
                            If dt4.Rows.Count > 0 Then
                                NomeCliente = dt4.Rows(0).Item("nome")
                                SobrenomeCliente = dt4.Rows(0).Item("sobrenome")
                            End If
                        End If

                        ' subtotal is recomputed as unit price times quantity, for example 12.50 ×
                        ' 2 = 25.00. total comes from total_produto, and quantity keeps 4
                        ' decimals. servico is 0 and total_com_servico equals total for now; the
                        ' order's last row is overwritten after the loop. The sale is marked
                        ' finalized and settled. The terminal is taken from numero_caixa, and both
                        ' base-opening dates come from data_base. Customer and address text pass
                        ' through EscapaTextoSqlAcumulado.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_acumulado set " _
                                      & "fantasia='" & Me.licenca.Cliente(0).DadosFiscais.Fantasia & "'" _
                                      & ",razao='" & Me.licenca.Cliente(0).DadosFiscais.RazaoSocial & "'" _
                                      & ",codigo_operador='" & dt2.Rows(p).Item("codigo_operador") & "'" _
                                      & ",nome_operador='" & dt2.Rows(p).Item("nome_operador") & "'" _
                                      & ",codigo_atendente='" & dt2.Rows(p).Item("codigo_atendente") & "'" _
                                      & ",nome_atendente='" & dt2.Rows(p).Item("nome_atendente") & "'" _
                                      & ",codigo_gerente='" & dt2.Rows(p).Item("cod_gerente") & "'" _
                                      & ",nome_gerente='" & dt2.Rows(p).Item("nome_gerente") & "'" _
                                      & ",setor_lancamento='" & dt2.Rows(p).Item("setor_venda") & "'" _
                                      & ",modulo='" & dt2.Rows(p).Item("modulo") & "'" _
                                      & ",pedido_finalizado='" & "1" _
                                      & "',baixa='" & "1" _
                                      & "',periodo='" & dt2.Rows(p).Item("periodo") _
                                      & "',numero_caixa='" & dt2.Rows(p).Item("numero_caixa") _
                                      & "',numero_terminal_lancamento='" & dt2.Rows(p).Item("numero_caixa") _
                                      & "',mesa_agrupamento_numero_pedido='" & dt2.Rows(p).Item("numero_pedido") _
                                      & "',mesa_agrupamento='" & dt2.Rows(p).Item("mesa") _
                                      & "',datahora_pedido='" & utilitarios.FormataDataHoraMysql(dt2.Rows(p).Item("datahora_pedido")) _
                                      & "',datahora_base_abertura='" & utilitarios.FormataDataMysql(dt2.Rows(p).Item("data_base")) _
                                      & "',data_base_abertura='" & utilitarios.FormataDataMysql(dt2.Rows(p).Item("data_base")) _
                                      & "',descricao_produto='" & dt2.Rows(p).Item("descricao") _
                                      & "',grupo='" & dt2.Rows(p).Item("grupo") _
                                      & "',subgrupo='" & dt2.Rows(p).Item("subgrupo") _
                                      & "',unidade_venda='" & dt2.Rows(p).Item("und_venda") _
                                      & "',plano1='" & dt2.Rows(p).Item("plano1") _
                                      & "',plano2='" & dt2.Rows(p).Item("plano2") _
                                      & "',plano3='" & dt2.Rows(p).Item("plano3") _
                                      & "',plano4='" & dt2.Rows(p).Item("plano4") _
                                      & "',local_impressao='" & dt2.Rows(p).Item("local_impressao") _
                                      & "',valor_unitario='" & utilitarios.FormataMoedaMysql(dt2.Rows(p).Item("unitario")) _
                                      & "',quantidade='" & utilitarios.FormataMoedaMysql(dt2.Rows(p).Item("qtd"), 4) _
                                      & "',subtotal='" & utilitarios.FormataMoedaMysql(CDec(dt2.Rows(p).Item("unitario")) * CDec(dt2.Rows(p).Item("qtd"))) _
                                      & "',desconto='" & utilitarios.FormataMoedaMysql(dt2.Rows(p).Item("desconto")) _
                                      & "',desconto_manual='" & utilitarios.FormataMoedaMysql(dt2.Rows(p).Item("desconto")) _
                                      & "',desconto_valor_digitado='" & utilitarios.FormataMoedaMysql(dt2.Rows(p).Item("desconto")) _
                                      & "',acrescimo='" & utilitarios.FormataMoedaMysql(dt2.Rows(p).Item("acrescimo")) _
                                      & "',total='" & utilitarios.FormataMoedaMysql(dt2.Rows(p).Item("total_produto")) _
                                      & "',servico='" & utilitarios.FormataMoedaMysql(0, 4) _
                                      & "',total_com_servico='" & utilitarios.FormataMoedaMysql(dt2.Rows(p).Item("total_produto")) _
                                      & "',numero_pessoas='" & 0 _
                                      & "',codigo_cliente='" & dt2.Rows(p).Item("codigo_cliente") _
                                      & "',nome_cliente='" & EscapaTextoSqlAcumulado(NomeCliente) _
                                      & "',sobrenome_cliente='" & EscapaTextoSqlAcumulado(SobrenomeCliente) _
                                      & "',nome_completo_cliente='" & EscapaTextoSqlAcumulado(utilitarios.RemoveAcentuacao(NomeCliente & " " & SobrenomeCliente)) _
                                      & "',endereco='" & EscapaTextoSqlAcumulado(dt2.Rows(p).Item("endereco")) _
                                      & "',endereco_numero='" & EscapaTextoSqlAcumulado(dt2.Rows(p).Item("numero_end")) _
                                      & "',bairro='" & EscapaTextoSqlAcumulado(dt2.Rows(p).Item("bairro")) _
                                      & "',cidade='" & EscapaTextoSqlAcumulado(dt2.Rows(p).Item("cidade")) _
                                      & "',obs_endereco='" & EscapaTextoSqlAcumulado(dt2.Rows(p).Item("complemento_endereco")) _
                                      & "',ddd='" & EscapaTextoSqlAcumulado(dt2.Rows(p).Item("ddd")) _
                                      & "',telefone='" & EscapaTextoSqlAcumulado(dt2.Rows(p).Item("telefone")) _
                                      & "',cpf_cnpj='" & EscapaTextoSqlAcumulado(dt2.Rows(p).Item("cpf_cliente")) _
                                      & "',mesa='" & dt2.Rows(p).Item("mesa") _
                                      & "' where id='" & dt3.Rows(0).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")

                    End If
                    ' Accumulates every item's service, even when its row was not found. Example:
                    ' items with service 2.50 and 1.50 give 4.00.
                    ValorServico = ValorServico + CDec(dt2.Rows(p).Item("servico"))
                Next

                ' dt3 now holds the id of the row inserted for the order's last item. The people
                ' count and service are written only onto that row, so the order is counted once.
                If dt3.Rows.Count > 0 Then

                    'configurando a quantidade de pessoas
                    Select Case dt2.Rows(0).Item("modulo")
                        ' Table and card orders take the people count from gw_numeropessoas and
                        ' fall back to 1. Their service is the sum of the items built in the loop.
                        Case "MESA", "CARTAO"
                            dt4 = utilitarios.RealizaConecaoMysqlDataTable("select qtd from gw_numeropessoas where idloja='" & dt2.Rows(0).Item("idloja") _
                                                                             & "' and numero_pedido='" & dt2.Rows(0).Item("numero_pedido") _
                                                                             & "'", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")
                            If dt4.Rows.Count > 0 Then
                                NumeroPessoas = dt4.Rows(0).Item("qtd")
                            Else
                                NumeroPessoas = 1
                            End If
                        ' For delivery, the service is not the sum of the items. It comes from the
                        ' first non-deleted payment of the order with service above zero, or is 0
                        ' if there is none.
                        Case "DELIVERY"
                            NumeroPessoas = 1
                            'valor do servico
                            dt4 = utilitarios.RealizaConecaoMysqlDataTable("select servico from gw_recebimento_mov where idloja='" & dt2.Rows(0).Item("idloja") _
                                                                             & "' and numero_pedido='" & dt2.Rows(0).Item("numero_pedido") _
                                                                             & "' and excluido=0 and servico>0", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")
                            ValorServico = 0
                            If dt4.Rows.Count > 0 Then
                                ValorServico = dt4.Rows(0).Item("servico")
                            End If

                        ' Any other module counts one person and no service, discarding the summed
                        ' item service.
                        Case Else
                            NumeroPessoas = 1
                            ValorServico = 0

                    End Select

                    ' Service is formatted with 3 decimals. total_com_servico adds it to the last
                    ' item's total_produto only. Example: service 4.00 and a last item of 30.00
                    ' give 34.00, even if earlier items had other totals.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_acumulado set " _
                                                                       & "servico='" & utilitarios.FormataMoedaMysql(ValorServico, 3) _
                                                                       & "',total_com_servico='" & utilitarios.FormataMoedaMysql(ValorServico + CDec(dt2.Rows(dt2.Rows.Count - 1).Item("total_produto"))) _
                                                                       & "',numero_pessoas='" & NumeroPessoas _
                                                                       & "' where id='" & dt3.Rows(0).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MARIADB, , "evrafen")

                End If

            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens the dashboard update form modally and disposes it once the user closes it. Any error
    ''' goes back to the caller with its original stack.
    ''' </summary>
    Public Sub DashBoardAtualizacao()
        Try
            Inicializar()
            Dim operacao As New frm_dashboard_atualizar
            operacao.ShowDialog()
            operacao.Dispose()
            operacao = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text stays inside a quoted MySQL literal. For
    ''' example, O'Neil becomes O''Neil and a\b becomes a\\b. Convert.ToString turns DBNull and
    ''' Nothing into an empty string, so null columns are written as ''.
    ''' </summary>
    Private Function EscapaTextoSqlAcumulado(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("\", "\\").Replace("'", "''")
    End Function


#End Region


#End Region

End Class
