' Reads and updates the open sales rows of a table or card ("mesa") in gw_vendas for the current
' store. Most methods follow one pattern: call Inicializar, make sure the licence data is loaded,
' check LancamentoDados.MesaCartao, build the WHERE clause with MesaMontaSqlMesaCartao, and run
' the SQL through utilitarios.RealizaConecaoMysqlDataTable on the local connection.
' LancamentoDados and Abertura must be filled by the caller beforehand; they supply the table
' number, people count, service flag, position and operator. GravaNumeroPedidoAgrupamento chains
' MesaObterNumeroPedidoAgrupadoPorVirgula and MesaObterNumeroMesaPeloNumeroPedido, while
' ObterProdutosGrid only converts rows already in memory. Caught exceptions are rethrown as a
' plain Exception carrying only the message.
Imports System.Data.OleDb
Imports MireVel

Partial Public Class Vendas


#Region "classes"
#End Region

#Region "FUNÇÕES BASE DE DADOS"

#Region "MESA"
    ''' <summary>
    ''' Returns the mesa of the lowest-id, non-deleted row for the order in the current store,
    ''' whether baixa is 0 or 1. The table is gw_vendas_acumulado when isAcumulado is set, otherwise
    ''' gw_vendas. Returns 0 when no row matches.
    ''' </summary>
    Public Function MesaObterNumeroMesaPeloNumeroPedido(numeroPedido As Integer, Optional isAcumulado As Boolean = False) As Integer
        Try
            Dim tabelaOrigem As String = IIf(isAcumulado, "gw_vendas_acumulado", "gw_vendas")
            Call Inicializar()

            ' This method always reloads the licence data, while some methods below load it only
            ' when licenca.Cliente is empty.
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If numeroPedido <= 0 Then Throw New Exception("Numero do pedido inválido!")

            Dim dtMesa As New DataTable
            ' AND binds tighter than OR, so each branch repeats the store and order filters.
            ' Together they accept baixa 0 or 1. Example: order 57 with rows id 10 (mesa 4, baixa
            ' 1) and id 12 (mesa 4, baixa 0) sorts id 10 first and returns 4.
            dtMesa = utilitarios.RealizaConecaoMysqlDataTable("select mesa from " & IIf(isAcumulado, "gw_vendas_acumulado", "gw_vendas") & " where baixa=0 and excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedido & "' OR (baixa=1 and excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedido & "') order by id asc limit 0,01", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtMesa.Rows.Count > 0 Then
                Return dtMesa.Rows(0)("mesa")
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Takes the table or card number as an argument rather than from LancamentoDados. Returns True
    ''' if any non-deleted row of the store has that mesa, with no filter on baixa.
    ''' </summary>
    Public Function MesaSeMovimentouComanda(numeroComanda As Integer) As Boolean

        Try
            Call Inicializar()

            ' Nested single-line If: ObterDadosLicenca runs only when no client is loaded yet, and
            ' the method throws only if that load fails.
            If licenca.Cliente.Count = 0 Then If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If numeroComanda <= 0 Then Throw New Exception("Numero da Mesa\Cartão inválido!")

            Dim dtMesa As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select codigo_atendente from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & numeroComanda & "' order by id asc limit 0,1", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtMesa.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when at least one row matches the current MesaCartao. The third argument of
    ''' MesaMontaSqlMesaCartao is fixed at True here; MesaObterPrimeiroAtendente passes the same
    ''' argument as somentePendente.
    ''' </summary>
    Public Function MesaVerificaMesaComMovimento() As Boolean

        Try
            Call Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Numero da Mesa\Cartão inválido!")

            Dim dtMesa As New DataTable
            dtMesa = utilitarios.RealizaConecaoMysqlDataTable("select codigo_atendente from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0) & " order by id asc limit 0,1", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtMesa.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns codigo_atendente from the lowest-id matching row, so the attendant who opened the
    ''' table comes first. Returns 0 when no row matches.
    ''' </summary>
    Public Function MesaObterPrimeiroAtendente(Optional somentePendente As Boolean = True) As Integer

        Try
            Call Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Numero da Mesa\Cartão inválido!")

            Dim dtMesa As New DataTable
            dtMesa = utilitarios.RealizaConecaoMysqlDataTable("select codigo_atendente from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, somentePendente, False, "", 0) & " order by id asc limit 0,1", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtMesa.Rows.Count > 0 Then
                Return dtMesa.Rows(0)("codigo_atendente")
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sums numero_pessoas over the matching rows. A SUM over zero rows still returns one row
    ''' holding NULL, so the IsDBNull check is what turns an empty table into 0.
    ''' </summary>
    Public Function MesaObterQtdPessoas() As Integer

        Try
            Call Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Numero da Mesa\Cartão inválido!")

            Dim dtMesa As New DataTable
            dtMesa = utilitarios.RealizaConecaoMysqlDataTable("select sum(numero_pessoas) as numero_pessoas from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtMesa.Rows.Count > 0 Then
                If Not IsDBNull(dtMesa.Rows(0)("numero_pessoas")) Then
                    Return dtMesa.Rows(0)("numero_pessoas")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Updates the matching rows in a fixed order. First it zeroes numero_pessoas and sets the
    ''' service and closing fields on every row. Then it applies the same update to rows linked
    ''' through principal_id. Last, it writes the full people count on the lowest-id row only.
    ''' Example: three rows with NumeroPessoas 4 become 4, 0, 0, so the SUM in MesaObterQtdPessoas
    ''' returns exactly 4.
    ''' </summary>
    Public Function MesaEditaQtdPessoasEServico() As Boolean

        Try
            Call Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Numero da Mesa\Cartão inválido!")
            If LancamentoDados.NumeroPessoas <= 0 Then Throw New Exception("Quantidade de pessoas inválidas!")

            Dim dtMesa As New DataTable
            ' fechada becomes 0 when a position is set (PosicaoMesa > 0) and 1 otherwise.
            Dim sqlPosicao As String = ",fechada=1"
            If LancamentoDados.PosicaoMesa > 0 Then
                sqlPosicao = ",fechada=0"
            End If
            ' Writes back into shared LancamentoDados: a service value of 0 or less becomes 1.
            ' Service 1 stores sem_servico=0, and any other value stores sem_servico=1.
            If LancamentoDados.Servico <= 0 Then LancamentoDados.Servico = 1
            ' Zeroing every row here must come before the final update, otherwise counts already
            ' on other rows would add to the new total.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pessoas=0,sem_servico=" & IIf(LancamentoDados.Servico = 1, 0, 1) & sqlPosicao & ",fechada_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',fechada_operador='" & Abertura.NomeCompletoOperadorAbertura & "',fechada_codigo_operador='" & Abertura.CodigoOperadorAbertura & "' where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

            dtMesa = utilitarios.RealizaConecaoMysqlDataTable("select principal_id from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            For i As Integer = 0 To dtMesa.Rows.Count - 1
                If CInt(dtMesa.Rows(i)("principal_id")) > 0 Then
                    ' Rows whose montagem_id, adicionais_id or obrigatorio_id equal this
                    ' principal_id get the same flags and operator stamp. These rows are matched
                    ' by id alone, and each OR branch repeats excluido=0.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pessoas=0,sem_servico=" & IIf(LancamentoDados.Servico = 1, 0, 1) & sqlPosicao & ",fechada_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',fechada_operador='" & Abertura.NomeCompletoOperadorAbertura & "',fechada_codigo_operador='" & Abertura.CodigoOperadorAbertura & "' where excluido=0 and montagem_id='" & dtMesa.Rows(i)("principal_id") & "' or (excluido=0 and adicionais_id='" & dtMesa.Rows(i)("principal_id") & "') or ( excluido=0 and obrigatorio_id='" & dtMesa.Rows(i)("principal_id") & "')", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                End If
            Next

            ' If nothing matches at this point the method throws. The updates above have already
            ' run and are not undone here.
            dtMesa = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0) & " order by id asc limit 0,1", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If Not dtMesa.Rows.Count > 0 Then
                Throw New Exception("Não foi possível editar a quantidade de pessoas!")
            End If
            ' Only this single row carries the people count; every other row now holds 0.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pessoas='" & LancamentoDados.NumeroPessoas & "' where id='" & dtMesa.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Takes the comma-separated order numbers of the current MesaCartao and handles each one. For
    ''' each order it finds the mesa through MesaObterNumeroMesaPeloNumeroPedido on gw_vendas. It
    ''' then stores the order number on the gw_cartaoagrupado row whose cartao equals that mesa,
    ''' within the current store.
    ''' </summary>
    Public Sub GravaNumeroPedidoAgrupamento(mesaAgrupamento As Integer)
        Try
            Call Inicializar()

            If mesaAgrupamento <= 0 Then Throw New Exception("Mesa/Cartão inválido!")

            Dim numeroPedidosVirgula As String = MesaObterNumeroPedidoAgrupadoPorVirgula()
            ' An empty list means the table has no matching orders, so the method returns without
            ' writing anything.
            If String.IsNullOrEmpty(numeroPedidosVirgula) Then Exit Sub
            Dim separarNumeroPedido() As String = Split(numeroPedidosVirgula, ",")
            If Not separarNumeroPedido.Length > 0 Then Exit Sub
            For Each numeroPedido As String In separarNumeroPedido
                ' The string from Split is converted implicitly to Integer. A lookup that finds no
                ' row gives 0, and the update then targets cartao '0'.
                Dim numeroMesaPossivel As Integer = MesaObterNumeroMesaPeloNumeroPedido(numeroPedido)
                utilitarios.RealizaConecaoMysqlDataTable("update gw_cartaoagrupado set numero_pedido='" & numeroPedido & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cartao='" & numeroMesaPossivel & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns the distinct order numbers of the current table in ascending order, joined by
    ''' commas. Example: rows for orders 105, 101, 105 and 110 give "101,105,110". Returns an empty
    ''' string when no row matches.
    ''' </summary>
    Public Function MesaObterNumeroPedidoAgrupadoPorVirgula() As String
        Try
            Call Inicializar()

            If licenca.Cliente.Count = 0 Then If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão não informado!")

            Dim dtDados As New DataTable
            Dim numerosAgrupados As String = ""
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0) & " group by numero_pedido order by numero_pedido asc", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtDados.Rows.Count > 0 Then
                For ci As Integer = 0 To dtDados.Rows.Count - 1
                    ' The first number is stored without a leading comma; each later one is
                    ' appended after a comma.
                    If numerosAgrupados = "" Then
                        numerosAgrupados = dtDados.Rows(ci)("numero_pedido")
                    Else
                        numerosAgrupados += "," & dtDados.Rows(ci)("numero_pedido")
                    End If
                Next
                Return numerosAgrupados
            Else
                Return ""
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the earliest datahora_pedido of the matching rows. When there are none it returns
    ''' Date.Now, so callers cannot tell an empty table from one opened this instant.
    ''' </summary>
    Public Function MesaObterDataPrimeiroPedido() As DateTime

        Try
            Call Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão não informado!")

            Dim dtDados As New DataTable
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select datahora_pedido from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0) & " order by datahora_pedido asc limit 0,1", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtDados.Rows.Count > 0 Then
                Return dtDados.Rows(0)("datahora_pedido")
            Else
                Return Date.Now
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same query as MesaObterDataPrimeiroPedido but sorted descending, giving the latest order
    ''' time, with the same Date.Now result when empty.
    ''' </summary>
    Public Function MesaObterDataUltimoPedido() As DateTime

        Try
            Call Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão não informado!")

            Dim dtDados As New DataTable
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select datahora_pedido from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0) & " order by datahora_pedido desc limit 0,1", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtDados.Rows.Count > 0 Then
                Return dtDados.Rows(0)("datahora_pedido")
            Else
                Return Date.Now
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs the same SUM and NULL handling as MesaObterQtdPessoas and returns 0 when no rows match.
    ''' </summary>
    Public Function MesaCarregaQuantidadePessoasMesa() As Integer
        Try
            Call Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão não informado!")

            Dim dtDados As New DataTable
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select sum(numero_pessoas) as numero_pessoas from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtDados.Rows.Count > 0 Then
                If Not IsDBNull(dtDados.Rows(0)("numero_pessoas")) Then
                    Return dtDados.Rows(0)("numero_pessoas")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns one row per position greater than 0 with the summed subtotal, discount, surcharge,
    ''' total, service and total with service, ordered by posicao. It uses the VENDAS_TODOS_PRODUTOS
    ''' option, and the extra filter is passed as the fifth argument. When no row has a position the
    ''' table is empty.
    ''' </summary>
    Public Function MesaCarregaValoresMesaComPosicao() As DataTable
        Try
            Call Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão não informado!")

            Return utilitarios.RealizaConecaoMysqlDataTable("select sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(servico) as servico,sum(total_com_servico) as total_com_servico,posicao from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_TODOS_PRODUTOS, False, True, False, " And posicao>0", 0) & " group by posicao order by posicao asc", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when any matching row has posicao &gt; 0. It uses the VENDAS option, unlike
    ''' MesaCarregaValoresMesaComPosicao.
    ''' </summary>
    Public Function MesaVerificaSeTemPosicao() As Boolean
        Try
            Call Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão não informado!")

            Dim dtDados As New DataTable
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, " And posicao>0", 0) & " limit 0,1", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If dtDados.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Converts rows of dtDados into gw_vendasModel items, each marked with status "EXCLUIR".
    ''' handlers holds row indexes: Nothing converts every row, while an empty array returns an
    ''' empty list. Example: handlers {0, 2} gives two items, from rows 0 and 2. An index outside
    ''' the table throws, and the exception is rethrown.
    ''' </summary>
    Public Function ObterProdutosGrid(dtDados As DataTable, handlers() As Integer) As List(Of GwEnum.Model.gw_vendasModel)
        Try
            Dim dadosRetornar As New List(Of GwEnum.Model.gw_vendasModel)
            Dim prdGrid As GwEnum.Model.gw_vendasModel

            If Not IsNothing(handlers) Then
                If handlers.Length > 0 Then
                    For Each handler In handlers
                        prdGrid = New GwEnum.Model.gw_vendasModel
                        prdGrid.id = dtDados.Rows(handler)("id")
                        prdGrid.codigo_produto = dtDados.Rows(handler)("codigo_produto")
                        prdGrid.descricao_produto = dtDados.Rows(handler)("descricao_produto")
                        prdGrid.quantidade = dtDados.Rows(handler)("quantidade")
                        prdGrid.unidade_venda = dtDados.Rows(handler)("unidade_venda")
                        ' The column estacionamento_ticket_placa maps to the model's ticket_placa.
                        prdGrid.ticket_placa = dtDados.Rows(handler)("estacionamento_ticket_placa")
                        prdGrid.status = "EXCLUIR"
                        dadosRetornar.Add(prdGrid)
                    Next
                End If
            Else
                ' With no handlers array, every row is copied in table order.
                For i As Integer = 0 To dtDados.Rows.Count - 1
                    prdGrid = New GwEnum.Model.gw_vendasModel
                    prdGrid.id = dtDados.Rows(i)("id")
                    prdGrid.codigo_produto = dtDados.Rows(i)("codigo_produto")
                    prdGrid.descricao_produto = dtDados.Rows(i)("descricao_produto")
                    prdGrid.quantidade = dtDados.Rows(i)("quantidade")
                    prdGrid.unidade_venda = dtDados.Rows(i)("unidade_venda")
                    prdGrid.ticket_placa = dtDados.Rows(i)("estacionamento_ticket_placa")
                    prdGrid.status = "EXCLUIR"
                    dadosRetornar.Add(prdGrid)
                Next
            End If

            Return dadosRetornar
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#End Region

End Class
