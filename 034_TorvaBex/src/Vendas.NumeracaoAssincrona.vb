' Async order operations for the Vendas class that run against MySQL tables through
' utilitarios.RealizaConecaoMysqlDataTableAsync, read the store id from licenca.Cliente(0) and
' write their results into LancamentoDados. Three of the methods hand out sequence numbers the
' same way: insert a row, read back the newest id for the same key, then delete rows, so the
' auto-increment id becomes the order number, special-item number or counter ticket. The
' delivery-fee method needs LancamentoDados.NumeroPedido and the current customer already set, and
' it rewrites the fee columns of that order's gw_vendas rows. Each method rethrows failures as a
' plain Exception carrying only the message.
Imports GwEnum
Imports System.IO.Compression
Imports CytaRio.Utilitarios
Imports MireVel
Imports GwEstoque
Imports GwCadastro
Imports GwFiscal
Imports GwVendas
Imports RestSharp
Imports Newtonsoft.Json

Imports GwUtil
Imports GwTef.Gp
Imports System.Threading
Imports GwValetDLL

Partial Public Class Vendas

#Region "variaveis"
    ''' <summary>
    ''' Signature for progress callbacks, carrying a maximum, the current value and a status text.
    ''' </summary>
    Public Delegate Sub AtualizaStatusEventHandler(maxValue As Integer, value As Integer, status As String)
#End Region

#Region "Metodos"
    Public Async Function DeliveryAlteraTaxaEntregaFixaAsync(valorTaxa As Decimal, Optional tipoApp As String = "", Optional alteraTaxaEndereco As Boolean = True) As Threading.Tasks.Task(Of Boolean)
        '-> Verifica se a taxa é fixa
        '-> Verifica se é delivery
        Try
            Inicializar()
            Dim dtt As New DataTable
            Dim tValor As Decimal = 0
            ' When DeliveryOpcaoTaxaConfig is 2, only the delivery, pickup, tele and valet sectors
            ' get a fee, and any other sector returns True with nothing written. With any other
            ' option, every sector goes on.
            If configuracao.Geral.DeliveryOpcaoTaxaConfig = 2 Then
                Select Case LancamentoDados.SetorLancamentoPedido
                    Case SetorLancamento.Entrega, SetorLancamento.RetirarLocal, SetorLancamento.Telentrega, SetorLancamento.TeleRetirar, SetorLancamento.Valet
                    Case Else
                        Return True
                End Select
            End If

            ' License data is loaded only when none is cached, because the store id is read from
            ' Cliente(0) below. The phone may be empty only for tipoApp "BALCAO", and a Nothing
            ' phone compares equal to "" here.
            If licenca.Cliente.Count <= 0 Then If Not Await licenca.ObterDadosLicencaAsync() Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If cadastro.Cliente.CodigoCliente <= 0 Then Throw New Exception("Cliente não foi informado!")
            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")
            If cadastro.Cliente.TelefoneAtivo = "" AndAlso tipoApp <> "BALCAO" Then Throw New Exception("Telefone do cliente não informado!")

            ' Selects the open rows (not deleted, not settled) of this order for the store and
            ' phone, ordered by unit price descending so row 0 is the priciest item. Backslashes
            ' and quotes in the phone are doubled to keep the MySQL literal intact.
            dtt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and telefone='" & If(cadastro.Cliente.TelefoneAtivo, "").Replace("\", "\\").Replace("'", "''") & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' order by valor_unitario desc", 0, "")
            If dtt.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados do pedido!")

            ' Clears the fee on every row first, so a fee set earlier on another row is not
            ' counted twice.
            For i As Integer = 0 To dtt.Rows.Count - 1
                Await utilitarios.RealizaConecaoMysqlDataTableAsync("update gw_vendas set servico_esperado=0,servico=0,total_com_servico='" & utilitarios.FormataMoedaMysql(dtt.Rows(i)("total"), 2, True) & "' where id='" & dtt.Rows(i)("id") & "'", 0, "")
            Next

            ' The fee lands only on row 0. With a total of 30 and valorTaxa 5, total_com_servico
            ' becomes 35, while servico_esperado records the configured DeliveryValorTaxa, which
            ' can differ from the fee applied.
            tValor = valorTaxa + CDec(dtt.Rows(0)("total"))
            Await utilitarios.RealizaConecaoMysqlDataTableAsync("update gw_vendas set servico='" & utilitarios.FormataMoedaMysql(valorTaxa, 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(tValor, 2, True) & "',servico_esperado='" & utilitarios.FormataMoedaMysql(configuracao.Geral.DeliveryValorTaxa, 2, True) & "' where id='" & dtt.Rows(0)("id") & "'", 0, "")

            ' Also stores the fee on the customer record and on the first address. If the customer
            ' reload returns False, this step is skipped and the method still returns True.
            If alteraTaxaEndereco Then
                cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                If Await cadastro.Cliente.CarregaVariavelClienteAsyncrona(0) Then
                    cadastro.Cliente.ValorTaxaEntrega = valorTaxa
                    If cadastro.Cliente.Endereco.Count > 0 Then
                        cadastro.Cliente.Endereco(0).ValorTaxaEntrega = valorTaxa
                        cadastro.Cliente.GravaCliente()
                    Else
                        'Aqui só gera o erro caso tenha cliente, caso seja balcão ou clube ele não gera nenhum erro
                        Select Case tipoApp
                            ' A DELIVERY order without an address fails only when it is not marked
                            ' for counter pickup. CLUBE and BALCAO pass silently, and every other
                            ' type fails.
                            Case "DELIVERY"
                                'Dados vão ser lançados posteriormente
                                If LancamentoDados.RetiraPedidoBalcao = False Then
                                    Throw New Exception("Endereço do cliente não localizado, não foi possível alterar a taxa de entrega!")
                                End If
                            Case "CLUBE", "BALCAO"
                            Case Else
                                Throw New Exception("Endereço do cliente não localizado, não foi possível alterar a taxa de entrega!")
                        End Select
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            ' The rewrap keeps only the message, so the original exception type and stack trace
            ' are not passed to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Async Function GeraNumeroPedidoAsyncrona() As Threading.Tasks.Task(Of Boolean)
        Try
            Inicializar()
            Dim dtt As New DataTable
            Dim guid As String = utilitarios.GetGuid
            ' The GUID marks the row as this call's own, so the read-back finds it even when other
            ' terminals insert at the same time. License data must already be loaded, since
            ' Cliente(0) is read here without a check.
            Await utilitarios.RealizaConecaoMysqlDataTableAsync("insert into gw_numeropedido_central (idloja,guid_sessao) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & guid & "')", 0, "")
            dtt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select id from gw_numeropedido_central where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and guid_sessao='" & guid & "' order by id desc limit 0,1", 0, "")
            If dtt.Rows.Count > 0 Then
                ' The helper row is removed right away, and only its id is kept, as
                ' LancamentoDados.NumeroPedido.
                Await utilitarios.RealizaConecaoMysqlDataTableAsync("delete from gw_numeropedido_central where id='" & dtt.Rows(0)("id") & "'", 0, "")
                LancamentoDados.NumeroPedido = dtt.Rows(0)("id")
                Return True
            End If
            Throw New Exception("Não foi possível selecionar o numero do pedido!")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Async Function GeraNumeroProdutoEspecialAsyncronica() As Threading.Tasks.Task(Of Boolean)
        Try
            Inicializar()
            Dim dtt As New DataTable
            If licenca.Cliente.Count <= 0 Then If Not Await licenca.ObterDadosLicencaAsync() Then Throw New Exception("Não foi possível obter os dados da empresa!")
            ' Keyed by store and terminal number instead of a GUID, and the newest id for that
            ' pair is taken as this call's number.
            Await utilitarios.RealizaConecaoMysqlDataTableAsync("insert into gw_pizzanumero (idloja,numero_caixa) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & LancamentoDados.NumeroTerminalLancamento & "')", 0, "")
            dtt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select id from gw_pizzanumero where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & LancamentoDados.NumeroTerminalLancamento & "' order by id desc limit 0,1", 0, "")
            If dtt.Rows.Count > 0 Then
                ' Deletes the older rows for the same store and terminal but keeps the newest, so
                ' that pair's rows do not pile up.
                Await utilitarios.RealizaConecaoMysqlDataTableAsync("delete from gw_pizzanumero where id<'" & dtt.Rows(0)("id") & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & LancamentoDados.NumeroTerminalLancamento & "'", 0, "")
                LancamentoDados.NumeroIdPrincipal = dtt.Rows(0)("id")
                Return True
            End If
            Throw New Exception("Não foi possível selecionar o numero do pedido!")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Async Function GeraSenhaBalcaoAsyncrona() As Threading.Tasks.Task(Of Boolean)
        Try
            Inicializar()
            If licenca.Cliente.Count <= 0 Then If Not Await licenca.ObterDadosLicencaAsync() Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            Dim dtt As New DataTable
            ' Same pattern, but keyed by the cash register number from the license fiscal data
            ' rather than by LancamentoDados' terminal number.
            Await utilitarios.RealizaConecaoMysqlDataTableAsync("insert into gw_balcao_senha (numero_caixa,idloja) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", 0, "")
            dtt = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select id from gw_balcao_senha where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc limit 0,1", 0, "")
            If dtt.Rows.Count > 0 Then
                ' The ticket is assigned before the cleanup, and only rows with a lower id than
                ' this one are deleted.
                LancamentoDados.SenhaPedido = dtt.Rows(0)("id")
                Await utilitarios.RealizaConecaoMysqlDataTableAsync("delete from gw_balcao_senha where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and id<'" & dtt.Rows(0)("id") & "'", 0, "")
            Else
                Throw New Exception("Não foi possível selecionar o numero da senha!")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
