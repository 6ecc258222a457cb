' Rebuilds the running balances of the pendura ledger table gw_penduras, folds the separate
' gw_penduras_credito records into it, and then syncs each customer's balance into the customer
' registry. PendurasModulacao backs up both tables and recomputes balances per client and store in
' id order. It appends one CREDITO row per credit record and then calls ModulacaoSaldoPendura.
' That second pass re-reads each group in datahora order, recomputes balances by operation type in
' AjusteSaldoPendura, renumbers ids in MudaIdPendura, and pushes the latest balance through
' EditarSaldoCliente.
Imports CytaRio
Imports GwUtil.GeraPedido.PedidoFinalizado
Imports MireVel.Ocorrencia
Imports System.Data.OleDb
Imports GwUtil
Imports Newtonsoft.Json
Imports GwLicenca.Gw
Imports GwCadastro
Imports GwEnum.Enumarador

Partial Public Class Vendas

#Region "Declaracoes"


#End Region

    Public Sub PendurasModulacao(Optional manual As Boolean = False)
        Try

            Inicializar()

            Dim dtPenduras As DataTable
            Dim dtSelect As DataTable, dtSelectCredito As DataTable, dtIdPendura As DataTable
            Dim saldo_anterior As Decimal = 0.00
            Dim saldo As Decimal = 0.00

            ' The timestamp goes down to milliseconds so each run gets its own backup name, and
            ' the invariant culture keeps the digit format the same on any machine locale.
            Dim caminho_backup As String = "Backup Automatico Penduras " & Date.Now.ToString("ddMMyyyyHHmmssfff", System.Globalization.CultureInfo.InvariantCulture)

            ' Automatic runs stop when VerificaModulacaoRealizada reports an earlier run, while a
            ' manual call always goes ahead.
            If Not manual Then
                If VerificaModulacaoRealizada() Then
                    Exit Sub
                End If
            End If


            ' Both tables are backed up under the same name before anything is updated.
            utilitarios.BackupIndividualTabela("gw_penduras", caminho_backup)

            utilitarios.BackupIndividualTabela("gw_penduras_credito", caminho_backup)

            ' Grouping by cod_cliente and idloja yields one row per client and store pair, and
            ' only those two columns are read from it.
            dtPenduras = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras group by cod_cliente,idloja order by cod_cliente asc",
                                                                   TipoConexaoBancoDados.MySQL, "", "evrafen")

            For i As Long = 0 To dtPenduras.Rows.Count - 1

                _ocorrencia = "Modulando Penduras...." & (i + 1) & " de " & dtPenduras.Rows.Count

                ' The balances are reset for each group so they never carry over from one client
                ' to the next.
                saldo_anterior = 0.00
                saldo = 0.00

                dtSelect = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras where idloja='" & dtPenduras.Rows(i)("idloja") & "' and cod_cliente='" & dtPenduras.Rows(i)("cod_cliente") & "' order by id asc",
                                                                    TipoConexaoBancoDados.MySQL, "", "evrafen")

                For ii As Long = 0 To dtSelect.Rows.Count - 1

                    ' Every existing gw_penduras row is treated as a debit here, for example
                    ' values 10 and 5 give saldo -10 and then -15, with saldo_anterior 0 and then
                    ' -10.
                    saldo = saldo_anterior - CDec(dtSelect.Rows(ii)("valor_pendura"))

                    utilitarios.RealizaConecaoMysqlDataTable("update gw_penduras set saldo_anterior='" & utilitarios.FormataMoedaMysql(saldo_anterior) & "',saldo='" & utilitarios.FormataMoedaMysql(saldo) &
                                                             "' where id='" & dtSelect.Rows(ii)("id") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                    saldo_anterior = saldo


                Next

                ' Credits continue from the last debit balance, so with -15 carried over, a credit
                ' of 20 gives saldo 5 with saldo_anterior -15.
                dtSelectCredito = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras_credito where idloja='" & dtPenduras.Rows(i)("idloja") & "' and cod_cliente='" & dtPenduras.Rows(i)("cod_cliente") & "' order by id asc",
                                                                    TipoConexaoBancoDados.MySQL, "", "evrafen")

                For iii As Long = 0 To dtSelectCredito.Rows.Count - 1


                    saldo = saldo_anterior + CDec(dtSelectCredito.Rows(iii)("credito"))

                    ' The insert sets only the store and the client, and the update below fills
                    ' the rest; the store id comes from the first licensed client entry, not from
                    ' the group row.
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_penduras (idloja, cod_cliente) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & dtPenduras.Rows(i)("cod_cliente") & "')",
                                                                         TipoConexaoBancoDados.MySQL, "", "evrafen")

                    ' The newest id for this store and client is taken to be the row just
                    ' inserted, and if none is found the whole run aborts.
                    dtIdPendura = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_penduras where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cod_cliente='" & dtPenduras.Rows(i)("cod_cliente") & "' order by id desc limit 0,1",
                                                                    TipoConexaoBancoDados.MySQL, "", "evrafen")

                    If Not dtIdPendura.Rows.Count > 0 Then
                        Throw New Exception("Não foi possível selecionar os dados da pendura!")
                    End If

                    ' Backslashes and quotes in the text fields are escaped before going into the
                    ' SQL literal, the sale totals are zeroed, and the credit amount fills both
                    ' valor_pendura and liquido_pendura.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_penduras set nome_cliente='" & dtSelectCredito.Rows(iii)("nome_cliente").ToString().Replace("\", "\\").Replace("'", "''") & "',telefone='" & dtSelectCredito.Rows(iii)("telefone").ToString().Replace("\", "\\").Replace("'", "''") & "',datahora='" & utilitarios.FormataDataHoraMysql(dtSelectCredito.Rows(iii)("datahora")) &
                                                                 "',data_base='" & utilitarios.FormataDataMysql(dtSelectCredito.Rows(iii)("data_base")) & "',codigo_operador='" & dtSelectCredito.Rows(iii)("codigo_operador") & "',nome_operador='" & dtSelectCredito.Rows(iii)("nome_operador").ToString().Replace("\", "\\").Replace("'", "''") & "',numero_caixa='" &
                                                                 dtSelectCredito.Rows(iii)("numero_caixa") & "',periodo='" & dtSelectCredito.Rows(iii)("periodo") & "',modulo='" & dtSelectCredito.Rows(iii)("modulo") & "',numero_abertura='" & dtSelectCredito.Rows(iii)("numero_abertura") &
                                                                 "',total_produto='" & utilitarios.FormataMoedaMysql(0) & "',servico='" & utilitarios.FormataMoedaMysql(0) & "',desconto='" & utilitarios.FormataMoedaMysql(0) & "',liquido='" & utilitarios.FormataMoedaMysql(0) & "',numero_pedido='" & dtSelectCredito.Rows(iii)("numero_pedido") &
                                                                 "',valor_pendura='" & utilitarios.FormataMoedaMysql(dtSelectCredito.Rows(iii)("credito")) & "',liquido_pendura='" & utilitarios.FormataMoedaMysql(dtSelectCredito.Rows(iii)("credito")) &
                                                                 "',modo_selecao='TELEFONE',saldo='" & utilitarios.FormataMoedaMysql(saldo) & "',tipo_operacao='" & "CREDITO" & "',motivo='" & "" & "',saldo_anterior='" & utilitarios.FormataMoedaMysql(saldo_anterior) &
                                                                 "',id_empresa_convenio='" & 0 & "',razao_empresa_convenio='" & "" & "',grupo_pendura_empresa='" & "" & "',limite_grupo_pendura='" & utilitarios.FormataMoedaMysql(0) &
                                                                 "' where id='" & dtIdPendura.Rows(0)("id") & "'",
                                                                   TipoConexaoBancoDados.MySQL, "", "evrafen")

                    saldo_anterior = saldo

                Next


            Next

            ' Every group is then recomputed again, overwriting the balances written above with
            ' ones based on operation type and datahora order.
            ModulacaoSaldoPendura()


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when idCliente is zero or negative, and uses a balance of 0 when the client has
    ''' no rows.
    ''' </summary>
    Public Sub EditarSaldoCliente(idCliente As Integer, idLoja As Integer)

        Try
            Dim dtcliente As DataTable
            Dim saldoPendura As Double = 0.0

            If idCliente > 0 Then

                ' Once MudaIdPendura has run, the highest id belongs to the row with the latest
                ' datahora, so the first row here is the chronologically last balance.
                dtcliente = utilitarios.RealizaConecaoMysqlDataTable("select saldo from gw_penduras where idloja='" & idLoja & "' AND cod_cliente='" & idCliente & "' order by id desc", TipoConexaoBancoDados.MySQL, "", "evrafen")

                If dtcliente.Rows.Count > 0 Then
                    saldoPendura = dtcliente.Rows(0)("saldo")
                End If

                Try
                    cadastro.Cliente.IdLoja = idLoja
                    cadastro.Cliente.CodigoCliente = idCliente
                    ' The balance is passed with the fixed arguments 9999 and "GW MODULAÇÃO", and
                    ' any failure is swallowed so the group loop keeps going.
                    cadastro.Cliente.EditaSaldoCliente(9999, "GW MODULAÇÃO", saldoPendura)
                Catch ex As Exception
                    'não alterar saldo do cliente para pendura 2.0
                End Try

            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Sub ModulacaoSaldoPendura()

        Try

            Inicializar()

            Dim dtPenduras As DataTable
            Dim dtSaldoPendura As DataTable

            dtPenduras = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras group by cod_cliente,idloja order by cod_cliente asc", TipoConexaoBancoDados.MySQL, "", "evrafen")

            If dtPenduras.Rows.Count > 0 Then

                For i As Integer = 0 To dtPenduras.Rows.Count - 1

                    ' Rows are ordered by datahora so that both the balances and the new ids
                    ' follow chronological order rather than insertion order.
                    dtSaldoPendura = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_penduras where cod_cliente='" & dtPenduras.Rows(i)("cod_cliente") &
                                                                              "' AND idloja='" & dtPenduras.Rows(i)("idloja") & "' order by datahora asc", TipoConexaoBancoDados.MySQL, "", "evrafen")
                    ' AjusteSaldoPendura must run before MudaIdPendura because both match rows by
                    ' the ids held in this DataTable, and after renumbering those old ids no
                    ' longer exist. EditarSaldoCliente runs last so it reads the recomputed and
                    ' renumbered rows.
                    AjusteSaldoPendura(dtSaldoPendura)
                    MudaIdPendura(dtSaldoPendura)
                    EditarSaldoCliente(dtPenduras.Rows(i)("cod_cliente"), dtPenduras.Rows(i)("idloja"))

                Next

            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Recomputes the running balance from zero over the rows in the order they are given.
    ''' </summary>
    Private Sub AjusteSaldoPendura(dtSaldo As DataTable)

        Try

            If dtSaldo.Rows.Count > 0 Then

                Dim saldo As Double = 0
                Dim saldo_anterior As Double

                For i As Integer = 0 To dtSaldo.Rows.Count - 1

                    saldo_anterior = saldo

                    ' CREDITO adds and VENDA subtracts, while any other type leaves the balance
                    ' unchanged but its row is still rewritten. For example, CREDITO 50 then VENDA
                    ' 20 gives saldo 50 (anterior 0) and then 30 (anterior 50).
                    Select Case dtSaldo.Rows(i)("tipo_operacao")
                        Case "CREDITO"
                            saldo += dtSaldo.Rows(i)("valor_pendura")
                        Case "VENDA"
                            saldo -= dtSaldo.Rows(i)("valor_pendura")
                    End Select

                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_penduras SET saldo='" & utilitarios.FormataMoedaMysql(saldo) & "', saldo_anterior='" & utilitarios.FormataMoedaMysql(saldo_anterior) & "' WHERE id='" & dtSaldo.Rows(i)("id") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                Next

            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Moves the given rows to fresh ids above the current maximum, in the order of the table.
    ''' </summary>
    Private Sub MudaIdPendura(dtSaldo As DataTable)

        Try

            Dim id As Integer = 0
            ' The maximum is queried again on each call, so each group gets a block above all
            ' earlier ones. With a maximum of 100, three rows become 101, 102 and 103, and the
            ' next group starts after 103.
            Dim dtUltimoId As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT MAX(id) as ultimo_id FROM gw_penduras", TipoConexaoBancoDados.MySQL, "", "evrafen")

            id = dtUltimoId.Rows(0)("ultimo_id")

            For i As Integer = 0 To dtSaldo.Rows.Count - 1

                id += 1

                ' Every new id is above all existing ids, so the update never lands on an id
                ' already held by another row.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_penduras set id='" & id & "' WHERE id='" & dtSaldo.Rows(i)("id") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

            Next

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

End Class
