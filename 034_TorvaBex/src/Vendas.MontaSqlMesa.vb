' Builds a SQL filter fragment, without the "where" keyword, that picks rows of gw_vendas for the
' table or card in LancamentoDados, shaped by the chosen opcaoMontagemSqlEnum mode. It first looks
' the card up in gw_cartaoagrupado. If the card belongs to a group, every card sharing that group
' number adds its own condition, joined with " or (...)", so the caller's query covers the whole
' group; otherwise one condition for the single card is returned. Some modes run extra queries on
' gw_vendas to pin the newest order number. The inputs come from shared state in LancamentoDados
' and licenca.Cliente(0).DadosFiscais, which must be filled before the call.
Imports GwLicenca.objetos
Imports GwTef
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports CytaRio
Imports CytaRio.utilitarios
Imports DevExpress.XtraEditors
Imports GwEstoque.objetos
Imports System.Data.SqlClient
Imports GwValetDLL
Imports GwFiscal.objetos
Imports GwTef.clsTef
Imports GwCadastro.objetos
Imports GwCadastro
Imports GwFormControles
Imports System.Data.SqlClient.SqlConnection

Partial Public Class Vendas
  ''' <summary>
  ''' Returns the fragment or, in some cases, an empty string. somenteItemExcluido switches the
  ''' excluded filter to excluido=1, somenteBaixaPendente=False switches to baixa=1, and
  ''' verificarMesaFechada adds fechada=1; these three flags only reach the modes that concatenate
  ''' those variables. camposConsultaAdicional is appended verbatim, so it must carry its own
  ''' leading " and ". A positive numeroComanda overwrites NumeroCaixa on the license object.
  ''' </summary>
  Public Async Function MesaMontaSqlMesaCartaoAsync(opcaoSetor As opcaoMontagemSqlEnum, Optional somenteItemExcluido As Boolean = False, Optional somenteBaixaPendente As Boolean = True, Optional verificarMesaFechada As Boolean = False, Optional camposConsultaAdicional As String = "", Optional numeroComanda As Int64 = 0) As Task(Of String)

    Try
      Inicializar()

      ' The new NumeroCaixa stays on the shared license object after this call returns; the
      ' VENDAS_DELIVERY and VENDAS_DELIVERY_EXPEDICAO branches read it when building their
      ' conditions.
      If numeroComanda > 0 Then
        licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroComanda
      End If

      ' The three order-number modes require NumeroPedido > 0. Every other mode, the delivery
      ' modes included, requires MesaCartao > 0, even though the delivery conditions never filter
      ' by card.
      Select Case opcaoSetor

        Case opcaoMontagemSqlEnum.CAIXA_DETALHA_BAIXA_NUMERO_PEDIDO_LISTAGEM, opcaoMontagemSqlEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO, opcaoMontagemSqlEnum.VENDAS_BAIXA_MESA_NUMERO_PEDIDO
          If LancamentoDados.NumeroPedido <= 0 Then
            Throw New Exception("Não foi possível obter número do pedido!")
          End If

        Case Else
          If LancamentoDados.MesaCartao <= 0 Then
            Throw New Exception("Mesa\Cartão inválido!")
          End If

      End Select

      Dim dtVendasMesaCartao As New DataTable
      Dim mesasPedidos As String = ""
      ' This default keeps only rows that are not excluded. Only VENDAS and VENDAS_TODOS_PRODUTOS
      ' use this variable; the other modes write excluido=0 into their text directly.
      Dim somenteExcluidos As String = " and excluido=0 "
      ' The leading and trailing spaces matter because the pieces are concatenated with no
      ' separator. For example, VENDAS with default flags yields "... mesa='12' and excluido=0
      ' AND baixa=0 AND montagem_id=0 ...".
      Dim somenteBaixaPendente1 As String = " AND baixa=0 "
      Dim verificarMesaFechada1 As String = " and fechada=1 "
      Dim dtMesaPedido As New DataTable

      If somenteItemExcluido Then
        somenteExcluidos = " and excluido=1 "
      End If

      If somenteBaixaPendente = False Then
        somenteBaixaPendente1 = " AND baixa=1 "
      End If

      ' An empty string removes the fechada test completely instead of negating it.
      If verificarMesaFechada = False Then
        verificarMesaFechada1 = ""
      End If

      Select Case opcaoSetor

        ' BLOQUEIO needs the terminal number because its conditions match rows whose numero_caixa
        ' differs from this terminal.
        Case opcaoMontagemSqlEnum.BLOQUEIO
          If LancamentoDados.NumeroTerminalLancamento <= 0 Then
            Throw New Exception("Numero do terminal de lançamento não foi informado!")
          End If
      End Select

      '-- SELECIONA NUMERO DO AGRUPADO
      dtVendasMesaCartao = utilitarios.RealizaConecaoMysqlDataTable("select " &
                                                 "numero,numero_pedido " &
                                                 "from gw_cartaoagrupado " &
                                                 "where cartao='" & LancamentoDados.MesaCartao & "'", TipoConexaoBancoDados.PrincipalRemoto, "", "evrafen")

      ' A hit means the card is part of a group. Only the first row's group number is used to
      ' fetch the member cards, so if a card appears under more than one group number, only one of
      ' those groups is followed.
      If dtVendasMesaCartao.Rows.Count > 0 Then

        '-- SELECIONA OS CARTAO POSSIVEIS DOS PEDIDOS
        dtVendasMesaCartao = utilitarios.RealizaConecaoMysqlDataTable("select cartao,numero_pedido from gw_cartaoagrupado where numero='" & dtVendasMesaCartao.Rows(0)("numero") & "'", TipoConexaoBancoDados.PrincipalRemoto, "", "evrafen")

        ' The member list should include the card that was just found. An empty result is treated
        ' as a failure rather than falling back to the single-card path.
        If dtVendasMesaCartao.Rows.Count > 0 Then

          ' For each member card, the first condition produced is stored without parentheses and
          ' later ones are appended as " or (...)". Because AND binds tighter than OR in SQL,
          ' "excluido=0 AND baixa=0 and idloja='X' and mesa='12' or (excluido=0 ... mesa='15')"
          ' still groups correctly for cards 12 and 15.
          For y = 0 To dtVendasMesaCartao.Rows.Count - 1

            Select Case opcaoSetor

              ' For each member card, this mode lists every matching order, not only the newest,
              ' and adds one condition per order. The condition filters on numero_pedido and
              ' idloja but not on mesa. An order number returned on several rows produces repeated
              ' conditions, which do not change the OR result.
              Case opcaoMontagemSqlEnum.CAIXA_DETALHA_BAIXA_NUMERO_PEDIDO_LISTAGEM

                '-- SELECIONA O ULTIMO PEDIDO DA MESA E DO CARTAO INFORMADO
                dtMesaPedido = utilitarios.RealizaConecaoMysqlDataTable("select " _
                                                        & "numero_pedido " _
                                                        & "from gw_vendas where " _
                                                        & "excluido=0 " & somenteBaixaPendente1 _
                                                        & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "' " _
                                                        & "order by id desc", TipoConexaoBancoDados.PrincipalRemoto, "", "evrafen")

                For z = 0 To dtMesaPedido.Rows.Count - 1
                  ' IIf evaluates both branches, but both are plain string expressions, so only
                  ' the choice matters: the first term is left without parentheses.
                  mesasPedidos += IIf(String.IsNullOrEmpty(mesasPedidos),
                                    "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & camposConsultaAdicional & " and numero_pedido='" & dtMesaPedido.Rows(z)("numero_pedido") & "'",
                                    " or (excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & camposConsultaAdicional & " and numero_pedido='" & dtMesaPedido.Rows(z)("numero_pedido") & "')")
                Next

              ' When the group row carries a positive numero_pedido, the lookup checks that this
              ' exact order exists for the card. Otherwise it looks for the card's newest order.
              Case opcaoMontagemSqlEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO

                '-- SELECIONA O ULTIMO PEDIDO DA MESA E DO CARTAO INFORMADO
                If CLng(dtVendasMesaCartao.Rows(y)("numero_pedido")) > 0 Then

                  dtMesaPedido = utilitarios.RealizaConecaoMysqlDataTable("select " _
                                                        & "numero_pedido " _
                                                        & "from gw_vendas where " _
                                                        & "excluido=0 " & somenteBaixaPendente1 _
                                                        & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "' and numero_pedido='" & dtVendasMesaCartao.Rows(y)("numero_pedido") & "' " _
                                                        & "order by id desc limit 0,1", TipoConexaoBancoDados.PrincipalRemoto, "", "evrafen")

                Else

                  dtMesaPedido = utilitarios.RealizaConecaoMysqlDataTable("select " _
                                                        & "numero_pedido " _
                                                        & "from gw_vendas where " _
                                                        & "excluido=0 " & somenteBaixaPendente1 _
                                                        & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") _
                                                        & "' order by id desc limit 0,1", TipoConexaoBancoDados.PrincipalRemoto, "", "evrafen")

                  dtMesaPedido = New DataTable

                End If

                ' When an order was found, the condition is pinned to the group row's
                ' numero_pedido only if that value is positive. Otherwise the condition covers
                ' every row of the card.
                If dtMesaPedido.Rows.Count > 0 Then

                  If mesasPedidos = "" Then

                    If CLng(dtVendasMesaCartao.Rows(y)("numero_pedido")) > 0 Then

                      mesasPedidos = "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & camposConsultaAdicional & " and numero_pedido='" & dtVendasMesaCartao.Rows(y)("numero_pedido") & "'"

                    Else

                      mesasPedidos = "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & camposConsultaAdicional

                    End If

                  Else

                    If CLng(dtVendasMesaCartao.Rows(y)("numero_pedido")) > 0 Then

                      mesasPedidos += " or (excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & camposConsultaAdicional & " and numero_pedido='" & dtVendasMesaCartao.Rows(y)("numero_pedido") & "')"

                    Else

                      mesasPedidos += " or (excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & camposConsultaAdicional & ")"

                    End If

                  End If

                Else

                  ' When no order was found, the fallback uses the originally requested
                  ' LancamentoDados.MesaCartao rather than the member card. Several misses
                  ' therefore add identical terms.
                  If mesasPedidos = "" Then
                    mesasPedidos = "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & camposConsultaAdicional
                  Else
                    mesasPedidos += " or (excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & camposConsultaAdicional & ")"
                  End If

                End If

              ' The lookup ignores the baixa state and takes the card's newest non-excluded order.
              ' The returned condition then applies somenteBaixaPendente1 to that order number. A
              ' card with no orders adds nothing.
              Case opcaoMontagemSqlEnum.VENDAS_BAIXA_MESA_NUMERO_PEDIDO

                '-- SELECIONA O ULTIMO PEDIDO DA MESA E DO CARTAO INFORMADO
                dtMesaPedido = utilitarios.RealizaConecaoMysqlDataTable("select " _
                                                        & "numero_pedido " _
                                                        & "from gw_vendas where " _
                                                        & "excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") _
                                                        & "' order by id desc limit 0,1", TipoConexaoBancoDados.PrincipalRemoto, "", "evrafen")

                If dtMesaPedido.Rows.Count > 0 Then

                  If mesasPedidos = "" Then
                    mesasPedidos = "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & camposConsultaAdicional & " and numero_pedido='" & dtMesaPedido.Rows(0)("numero_pedido") & "'"
                  Else
                    mesasPedidos += " or (excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & camposConsultaAdicional & " and numero_pedido='" & dtMesaPedido.Rows(0)("numero_pedido") & "')"
                  End If

                End If

              ' Produces a bare comma list of card numbers, such as "12,15", with no SQL
              ' predicate. This suits an IN (...) clause.
              Case opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA

                If mesasPedidos = "" Then
                  mesasPedidos = dtVendasMesaCartao.Rows(y)("cartao")
                Else
                  mesasPedidos += "," & dtVendasMesaCartao.Rows(y)("cartao")
                End If

              ' Matches rows of each member card entered from other terminals. There is no
              ' excluido or baixa test in this mode.
              Case opcaoMontagemSqlEnum.BLOQUEIO

                If mesasPedidos = "" Then
                  mesasPedidos = "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "' and numero_caixa <> '" & LancamentoDados.NumeroTerminalLancamento & "'" & camposConsultaAdicional
                Else
                  mesasPedidos += " or (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "' and numero_caixa <> '" & LancamentoDados.NumeroTerminalLancamento & camposConsultaAdicional & "')"
                End If

              ' Same filters as VENDAS_TODOS_PRODUTOS, but it keeps only rows whose montagem_id,
              ' obrigatorio_id and adicionais_id are all zero.
              Case opcaoMontagemSqlEnum.VENDAS

                If mesasPedidos = "" Then
                  mesasPedidos = "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & somenteExcluidos & somenteBaixaPendente1 & verificarMesaFechada1 & "AND montagem_id=0 AND obrigatorio_id=0 AND adicionais_id=0" & camposConsultaAdicional
                Else
                  mesasPedidos += " or (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & somenteExcluidos & somenteBaixaPendente1 & verificarMesaFechada1 & "AND montagem_id=0 AND obrigatorio_id=0 AND adicionais_id=0" & camposConsultaAdicional & ")"
                End If

              ' Applies the excluido, baixa and optional fechada filters with no restriction on
              ' the three id columns.
              Case opcaoMontagemSqlEnum.VENDAS_TODOS_PRODUTOS

                If mesasPedidos = "" Then
                  mesasPedidos = "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & somenteExcluidos & somenteBaixaPendente1 & verificarMesaFechada1 & camposConsultaAdicional & ""
                Else
                  mesasPedidos += " or (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & somenteExcluidos & somenteBaixaPendente1 & verificarMesaFechada1 & camposConsultaAdicional & ")"
                End If

              ' Adds fechado=0 to the usual excluido and baixa filters. Note that this tests the
              ' column fechado, while the verificarMesaFechada flag tests fechada.
              Case opcaoMontagemSqlEnum.CAIXA_DETALHA_BAIXA

                If mesasPedidos = "" Then
                  mesasPedidos = "excluido=0 " & somenteBaixaPendente1 & " And fechado=0  and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & camposConsultaAdicional
                Else
                  mesasPedidos += " or (excluido=0 " & somenteBaixaPendente1 & " And fechado=0  and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & camposConsultaAdicional & ")"
                End If

              ' Filters each member card by excluido, baixa and store, with no order pinning.
              Case opcaoMontagemSqlEnum.VENDAS_BAIXA

                If mesasPedidos = "" Then
                  mesasPedidos = "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & "'" & camposConsultaAdicional
                Else
                  mesasPedidos += " or (excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & camposConsultaAdicional & "')"
                End If

              ' Always uses baixa=0 plus pedido_finalizado=0, whatever somenteBaixaPendente says.
              Case opcaoMontagemSqlEnum.VENDAS_PENDENTE

                If mesasPedidos = "" Then
                  mesasPedidos = "excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and pedido_finalizado=0 and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & camposConsultaAdicional & "'"
                Else
                  mesasPedidos += " or( excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and pedido_finalizado=0 and mesa='" & dtVendasMesaCartao.Rows(y)("cartao") & camposConsultaAdicional & "')"
                End If

            End Select

          Next

          ' An empty string comes back when no member card produced a term. This happens, for
          ' example, with the delivery modes, which have no branch inside the loop, or when no
          ' card has an order in VENDAS_BAIXA_MESA_NUMERO_PEDIDO.
          Return mesasPedidos

        Else

          ' Reached only if the first lookup found a group but fetching its members returned no
          ' rows.
          Throw New Exception("Não foi possível selecionar os dados do agrupamento!")

        End If

      Else

        ' The card is not in a group, so each mode returns a single condition with no OR terms.
        Select Case opcaoSetor

          ' For the ungrouped card, both modes pin only the newest order (limit 0,1). The listing
          ' mode therefore behaves differently here than on the grouped path, which lists every
          ' order.
          Case opcaoMontagemSqlEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO, opcaoMontagemSqlEnum.CAIXA_DETALHA_BAIXA_NUMERO_PEDIDO_LISTAGEM

            '-- SELECIONA O ULTIMO PEDIDO DA MESA E DO CARTAO INFORMADO
            dtVendasMesaCartao = utilitarios.RealizaConecaoMysqlDataTable("select " _
                                                        & "numero_pedido " _
                                                        & "from gw_vendas where " _
                                                        & "excluido=0 " & somenteBaixaPendente1 _
                                                        & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao _
                                                        & "' order by id desc limit 0,1", TipoConexaoBancoDados.PrincipalRemoto, "", "evrafen")


            ' With an order found, the condition pins its numero_pedido. Otherwise the condition
            ' covers the whole card, so the caller still gets a usable filter.
            If dtVendasMesaCartao.Rows.Count > 0 Then

              Return "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & camposConsultaAdicional & " and numero_pedido='" & dtVendasMesaCartao.Rows(0)("numero_pedido") & "'"

            Else

              Return "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & camposConsultaAdicional

            End If

          ' The lookup ignores baixa, while the returned condition applies somenteBaixaPendente1
          ' to the order it found.
          Case opcaoMontagemSqlEnum.VENDAS_BAIXA_MESA_NUMERO_PEDIDO

            '-- SELECIONA O ULTIMO PEDIDO DA MESA E DO CARTAO INFORMADO
            dtVendasMesaCartao = utilitarios.RealizaConecaoMysqlDataTable("select " _
                                                        & "numero_pedido " _
                                                        & "from gw_vendas where " _
                                                        & "excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao _
                                                        & "' order by id desc limit 0,1", TipoConexaoBancoDados.PrincipalRemoto, "", "evrafen")

            ' Unlike the previous modes, this one returns an empty string when the card has no
            ' order, so the caller must handle an empty filter.
            If dtVendasMesaCartao.Rows.Count > 0 Then
              Return "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & camposConsultaAdicional & " and numero_pedido='" & dtVendasMesaCartao.Rows(0)("numero_pedido") & "'"
            Else
              Return ""
            End If

          ' Always restricts to baixa=0 and pedido_finalizado=0, ignoring the somenteBaixaPendente
          ' flag.
          Case opcaoMontagemSqlEnum.VENDAS_PENDENTE
            Return "excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and pedido_finalizado=0 and mesa='" & LancamentoDados.MesaCartao & "'" & camposConsultaAdicional

          Case opcaoMontagemSqlEnum.VENDAS_BAIXA
            Return "excluido=0 " & somenteBaixaPendente1 & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & camposConsultaAdicional

          Case opcaoMontagemSqlEnum.CAIXA_DETALHA_BAIXA
            Return "excluido=0 " & somenteBaixaPendente1 & " And fechado=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & camposConsultaAdicional

          ' Returns just the card number as text, consistent with the comma-list format of the
          ' grouped path.
          Case opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA
            Return LancamentoDados.MesaCartao

          ' Matches this card's rows from terminals other than NumeroTerminalLancamento.
          Case opcaoMontagemSqlEnum.BLOQUEIO
            Return "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "' and numero_caixa <> '" & LancamentoDados.NumeroTerminalLancamento & "'" & camposConsultaAdicional

          Case opcaoMontagemSqlEnum.VENDAS
            Return "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & somenteExcluidos & somenteBaixaPendente1 & verificarMesaFechada1 & "AND montagem_id=0 AND obrigatorio_id=0 AND adicionais_id=0" & camposConsultaAdicional

          Case opcaoMontagemSqlEnum.VENDAS_TODOS_PRODUTOS
            Return "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'" & somenteExcluidos & somenteBaixaPendente1 & verificarMesaFechada1 & camposConsultaAdicional & ""

          ' The delivery conditions ignore the card and select by modulo='DELIVERY', NumeroCaixa
          ' (possibly overwritten by numeroComanda above) and NumeroPedido.
          Case opcaoMontagemSqlEnum.VENDAS_DELIVERY
            Return "baixa=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido=0 AND modulo='DELIVERY' AND numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' AND numero_pedido='" & LancamentoDados.NumeroPedido & "'"

          ' Same as VENDAS_DELIVERY, but it also requires montagem_id, obrigatorio_id and
          ' adicionais_id to be zero.
          Case opcaoMontagemSqlEnum.VENDAS_DELIVERY_EXPEDICAO
            Return "baixa=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido=0 AND modulo='DELIVERY' AND numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' AND numero_pedido='" & LancamentoDados.NumeroPedido & "' and montagem_id=0 and obrigatorio_id=0 and adicionais_id=0 "

          ' Same as the expedition mode, but without the numero_caixa test, so orders from any
          ' terminal match.
          Case opcaoMontagemSqlEnum.VENDAS_DELIVERY_EXPEDICAO_SEM_CAIXA
            Return "baixa=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido=0 AND modulo='DELIVERY' AND numero_pedido='" & LancamentoDados.NumeroPedido & "' and montagem_id=0 and obrigatorio_id=0 and adicionais_id=0 "

        End Select

      End If

    Catch ex As Exception

      ' Callers receive a plain Exception carrying only the original message. The original
      ' exception's type is not preserved and it is not attached as an inner exception.
      Throw New Exception(ex.Message)

    End Try

  End Function

End Class
