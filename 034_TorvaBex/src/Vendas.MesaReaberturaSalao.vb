' Table members that 019 (GwVendas) calls on Vendas: reopening a closed table, restoring the service
' after a failed receipt, and the rows of the hall map.
Imports System.Data
Imports MySql.Data.MySqlClient

Partial Public Class Vendas

    ''' <summary>
    ''' Reopens a table or card closed for the bill (fechada=1): its pending rows, and those of the
    ''' cards grouped with it, go back to fechada=0 so that items can be launched again.
    ''' </summary>
    Public Function MesaReabreMesaFechada() As Boolean
        Try
            Inicializar()
            ' The licence file is read when no client is loaded yet; data already in memory is reused.
            If licenca.Cliente.Count <= 0 AndAlso licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Mesa\Cartão inválido!")

            Dim sqlMesa As String = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_TODOS_PRODUTOS, False, True, True, "", 0)
            If sqlMesa = "" Then Throw New Exception("Erro ao gerar o sql da montagem!")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set fechada=0 where " & sqlMesa, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Undoes MesaAjustaServicoBaixa when the receipt fails: every pending row of the table (or of
    ''' the delivery order) gets back the service calculated at launch (servico_esperado), none where
    ''' the row is without service, and total_com_servico follows.
    ''' </summary>
    Public Function MesaVoltaServicoOriginal() As Boolean
        Try
            Inicializar()
            ' The licence file is read when no client is loaded yet; data already in memory is reused.
            If licenca.Cliente.Count <= 0 AndAlso licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível selecionar os dados da licença!")

            Dim sqlMesa As String
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.DELIVERY
                    If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Não foi possível obter número do pedido!")
                    sqlMesa = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_DELIVERY, False, True, False, "", 0)
                Case Else
                    If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Mesa\Cartão inválido!")
                    sqlMesa = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_TODOS_PRODUTOS, False, True, False, "", 0)
            End Select
            If sqlMesa = "" Then Throw New Exception("Erro ao gerar o sql da montagem!")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set servico=if(sem_servico=1,0,servico_esperado),total_com_servico=total+if(sem_servico=1,0,servico_esperado) where " & sqlMesa, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The hall map of the launch screen: one row per table or card with pending items (delivery
    ''' orders left out), with its totals, closed/blocked flags, last order number, grouping number
    ''' and the time since its last order (tempo as h:mm, totalMinutos in minutes).
    ''' </summary>
    Public Function MesaMovimentoSalao() As DataTable
        Try
            Inicializar()
            ' The licence file is read when no client is loaded yet; data already in memory is reused.
            If licenca.Cliente.Count <= 0 AndAlso licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível selecionar os dados da licença!")

            Dim dtMapa As DataTable = MesaMovimentoSalaoConsulta()
            dtMapa.Columns.Add("ocupada", GetType(Integer))
            dtMapa.Columns.Add("cartao", GetType(Long))
            For Each linha As DataRow In dtMapa.Rows
                linha("ocupada") = 0
                linha("cartao") = linha("mesa")
            Next
            Return dtMapa
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The hall map of the entrance check: every table of the registered map (gw_vendas_mapa ranges),
    ''' with the card validated at the entrance and linked to it (cartao; ocupada=1 when there is one)
    ''' and the movement of that card.
    ''' </summary>
    Public Function MesaMovimentoSalaoMapeado() As DataTable
        Try
            Inicializar()
            ' The licence file is read when no client is loaded yet; data already in memory is reused.
            If licenca.Cliente.Count <= 0 AndAlso licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            Dim idLoja As Long = licenca.Cliente(0).DadosFiscais.IdLoja

            Dim dtFaixas As DataTable = utilitarios.ExecutaConsulta("select inicio,final from gw_vendas_mapa where excluido=0 and idloja=@idloja order by inicio asc",
                                                                   {New MySqlParameter("@idloja", idLoja)}, "", "evrafen")
            Dim dtCartoes As DataTable = utilitarios.ExecutaConsulta("select mesa_vinculacao as mesa,min(numero_cartao) as cartao from gw_portaria_cadastro " &
                                                                    "where excluido=0 and baixa=0 and validado=1 and bloqueado=0 and cartao_master=0 and mesa_vinculacao>0 and idloja=@idloja group by mesa_vinculacao",
                                                                    {New MySqlParameter("@idloja", idLoja)}, "", "evrafen")
            Dim dtMovimento As DataTable = MesaMovimentoSalaoConsulta()

            Dim dtMapa As DataTable = dtMovimento.Clone()
            dtMapa.Columns.Add("ocupada", GetType(Integer))
            dtMapa.Columns.Add("cartao", GetType(Long))

            Dim mesas As New SortedSet(Of Long)
            For Each faixa As DataRow In dtFaixas.Rows
                For numero As Long = CLng(faixa("inicio")) To CLng(faixa("final"))
                    If numero > 0 Then mesas.Add(numero)
                Next
            Next
            For Each linha As DataRow In dtCartoes.Rows
                mesas.Add(CLng(linha("mesa")))
            Next

            For Each mesa As Long In mesas
                Dim novaLinha As DataRow = dtMapa.NewRow()
                Dim cartao As Long = mesa
                Dim ocupada As Integer = 0
                Dim vinculo() As DataRow = dtCartoes.Select("mesa=" & mesa)
                If vinculo.Length > 0 Then
                    cartao = CLng(vinculo(0)("cartao"))
                    ocupada = 1
                End If
                Dim movimento() As DataRow = dtMovimento.Select("mesa=" & cartao)
                If movimento.Length > 0 Then
                    For Each coluna As DataColumn In dtMovimento.Columns
                        novaLinha(coluna.ColumnName) = movimento(0)(coluna.ColumnName)
                    Next
                Else
                    novaLinha("total") = 0D
                    novaLinha("servico") = 0D
                    novaLinha("total_com_servico") = 0D
                    novaLinha("fechada") = 0
                    novaLinha("bloqueio") = 0
                    novaLinha("numero_pedido") = 0
                    novaLinha("agrupado") = 0
                    novaLinha("totalMinutos") = 0
                    novaLinha("tempo") = ""
                End If
                novaLinha("mesa") = mesa
                novaLinha("cartao") = cartao
                novaLinha("ocupada") = ocupada
                dtMapa.Rows.Add(novaLinha)
            Next
            Return dtMapa
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>Pending movement per table/card of this store.</summary>
    Private Function MesaMovimentoSalaoConsulta() As DataTable
        Dim dt As DataTable = utilitarios.ExecutaConsulta(
            "select v.mesa,sum(v.total) as total,sum(v.servico) as servico,sum(v.total_com_servico) as total_com_servico," &
            "max(v.fechada) as fechada,max(v.bloqueio) as bloqueio,max(v.numero_pedido) as numero_pedido," &
            "ifnull((select max(c.numero) from gw_cartaoagrupado c where c.cartao=v.mesa and c.idloja=@idloja),0) as agrupado," &
            "timestampdiff(minute,max(v.datahora_pedido),now()) as totalMinutos " &
            "from gw_vendas v where v.idloja=@idloja and v.excluido=0 and v.baixa=0 and v.mesa>0 and v.modulo<>'DELIVERY' " &
            "group by v.mesa order by v.mesa asc",
            {New MySqlParameter("@idloja", CLng(licenca.Cliente(0).DadosFiscais.IdLoja))}, "", "evrafen")

        Dim dtMapa As New DataTable
        dtMapa.Columns.Add("mesa", GetType(Long))
        dtMapa.Columns.Add("total", GetType(Decimal))
        dtMapa.Columns.Add("servico", GetType(Decimal))
        dtMapa.Columns.Add("total_com_servico", GetType(Decimal))
        dtMapa.Columns.Add("fechada", GetType(Integer))
        dtMapa.Columns.Add("bloqueio", GetType(Integer))
        dtMapa.Columns.Add("numero_pedido", GetType(Long))
        dtMapa.Columns.Add("agrupado", GetType(Long))
        dtMapa.Columns.Add("totalMinutos", GetType(Integer))
        dtMapa.Columns.Add("tempo", GetType(String))

        For Each linha As DataRow In dt.Rows
            Dim minutos As Integer = If(IsDBNull(linha("totalMinutos")), 0, Math.Max(0, CInt(linha("totalMinutos"))))
            dtMapa.Rows.Add(CLng(linha("mesa")), ValorOuZero(linha("total")), ValorOuZero(linha("servico")), ValorOuZero(linha("total_com_servico")),
                            CInt(ValorOuZero(linha("fechada"))), CInt(ValorOuZero(linha("bloqueio"))), CLng(ValorOuZero(linha("numero_pedido"))),
                            CLng(ValorOuZero(linha("agrupado"))), minutos, (minutos \ 60) & ":" & (minutos Mod 60).ToString("00"))
        Next
        Return dtMapa
    End Function

    Private Shared Function ValorOuZero(valor As Object) As Decimal
        If valor Is Nothing OrElse IsDBNull(valor) Then Return 0D
        Return CDec(valor)
    End Function

End Class
