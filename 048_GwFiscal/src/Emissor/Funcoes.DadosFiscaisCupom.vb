' Reads and writes the gw_fiscal MySQL table, which records the fiscal coupon issued for an order,
' and converts the sale-module, status and emitter enums to and from the text stored there.
' GravaDadosFiscal inserts a placeholder row, reads its id back and fills the remaining columns in
' a second statement. EditaCupomCancelado later overwrites the cancellation columns for the same
' store and order, and CarregaDadosFiscalCupom reads a row back into DadosCupomFiscal. The status
' and module texts written by the writers must match the 'EMITIDO' and 'CANCELADO' literals and
' the enum names that the readers filter and parse on. Every public method calls Inicializar first
' and rethrows any error as a new Exception carrying only its message.
Imports System.Data
Imports CytaRio
Imports MireVel
Imports GwLicenca
Imports GwEnum
Imports RestSharp

Namespace Emissor
Partial Public Class Funcoes

#If DUPLICADO Then
    ''' <summary>
    ''' Prepares a value for use inside a single-quoted MySQL literal by doubling each backslash and
    ''' each single quote, so a'b\c becomes a''b\\c, and Nothing becomes an empty string. It is
    ''' compiled only when the DUPLICADO symbol is defined.
    ''' </summary>
    Private Function EscapaValorSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function
#End If

    ''' <summary>
    ''' Fills DadosCupomFiscal from a gw_fiscal row that matches the store, the order number or
    ''' numbers, the requested status and the sale module, and returns True when such a row exists.
    ''' For BALCAO the whole numeroPedidoAgrupado is one order number. For MESA and CARTAO it is a
    ''' comma-separated list, and the matching rows must also have excluido=1. DELIVERY, and any
    ''' status other than CANCELADO or EMITIDO, runs no query, so dtFiscal stays an empty table and
    ''' the result is False.
    ''' </summary>
    Public Function CarregaDadosFiscalCupom(ByVal idLoja As Integer,
                                            ByVal numeroPedidoAgrupado As String,
                                            ByVal status As StatusOperacao,
                                            ByVal moduloVendas As ModuloVenda,
                                            ByVal numeroMesa As Integer) As Boolean
        Try
            'Declaracao de variaveis
            Dim dtFiscal As New DataTable
            Dim i As Integer = 0
            Dim listaPedidos As String() = Nothing
            Dim sqlMesa1 As String = ""

            Me.Inicializar()

            If idLoja <= 0 Then Throw New Exception("Necessário informar o id da empresa!")

            ' Both checks run before any query is built, so the method never searches with a zero
            ' store id or with an empty order text.
            If numeroPedidoAgrupado = "" Then Throw New Exception("Necessário informar o numero do pedido!")

            Select Case status
                Case StatusOperacao.CANCELADO
                    Select Case moduloVendas
                        Case ModuloVenda.BALCAO
                            dtFiscal = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where idloja='" & idLoja & "' and numero_pedido='" & EscapaValorSql(numeroPedidoAgrupado) & "' and status='CANCELADO'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                        Case ModuloVenda.MESA, ModuloVenda.CARTAO
                            ' Split does not trim the pieces, so "10, 11" searches for ' 11' with
                            ' a leading space. With idLoja 5 and "10,11", the loop builds:
                            ' idloja='5' and excluido=1 and numero_pedido='10' and
                            ' status='CANCELADO' or (idloja='5' and excluido=1 and
                            ' numero_pedido='11' and status='CANCELADO'). Because AND binds
                            ' tighter than OR, the unparenthesised first term still groups as one
                            ' order.
                            listaPedidos = Split(numeroPedidoAgrupado, ",")
                            If listaPedidos.Length <= 0 Then Throw New Exception("Numero do pedido não foi informado!")
                            For i = 0 To listaPedidos.Length - 1
                                ' sqlMesa1 starts empty, so the first order opens the condition
                                ' and each later order is appended as an OR group.
                                If sqlMesa1 = "" Then
                                    sqlMesa1 = "idloja='" & idLoja & "' and excluido=1 and numero_pedido='" & EscapaValorSql(listaPedidos(i)) & "' and status='CANCELADO'"
                                Else
                                    sqlMesa1 = sqlMesa1 & " or (idloja='" & idLoja & "' and excluido=1 and numero_pedido='" & EscapaValorSql(listaPedidos(i)) & "' and status='CANCELADO')"
                                End If
                            Next
                            dtFiscal = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where " & sqlMesa1, TipoConexaoBancoDados.MYSQL, "", "evrafen")
                        Case ModuloVenda.DELIVERY

                    End Select
                Case StatusOperacao.EMITIDO
                    Select Case moduloVendas
                        Case ModuloVenda.BALCAO
                            dtFiscal = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where idloja='" & idLoja & "' and numero_pedido='" & EscapaValorSql(numeroPedidoAgrupado) & "' and status='EMITIDO'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                        Case ModuloVenda.CARTAO, ModuloVenda.MESA
                            ' This branch handles the list the same way as the cancelled branch
                            ' but filters on status='EMITIDO'.
                            listaPedidos = Split(numeroPedidoAgrupado, ",")
                            If listaPedidos.Length <= 0 Then Throw New Exception("Numero do pedido não foi informado!")
                            For i = 0 To listaPedidos.Length - 1
                                If sqlMesa1 = "" Then
                                    sqlMesa1 = "idloja='" & idLoja & "' and excluido=1 and numero_pedido='" & EscapaValorSql(listaPedidos(i)) & "' and status='EMITIDO'"
                                Else
                                    sqlMesa1 = sqlMesa1 & " or (idloja='" & idLoja & "' and excluido=1 and numero_pedido='" & EscapaValorSql(listaPedidos(i)) & "' and status='EMITIDO')"
                                End If
                            Next
                            dtFiscal = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where " & sqlMesa1, TipoConexaoBancoDados.MYSQL, "", "evrafen")
                        Case ModuloVenda.DELIVERY

                    End Select
            End Select


            ' Only the first returned row is read. When the list holds several orders, the query
            ' has no ORDER BY, so which order supplies the data depends on the row order MySQL
            ' returns.
            If dtFiscal.Rows.Count > 0 Then
                With DadosCupomFiscal
                    ' CDate and CDec throw when the column is DBNull or cannot be converted, and
                    ' that error leaves through the Catch below.
                    .DataHoraEmissor = CDate(dtFiscal.Rows(0)("datahora_emissor"))
                    .NumeroCupom = dtFiscal.Rows(0)("numero_cupom")
                    .NumeroSerieCupom = dtFiscal.Rows(0)("numero_serie")
                    .NumeroSerieEquipamento = dtFiscal.Rows(0)("numero_equipamento")
                    .TotalCupomFiscal = CDec(dtFiscal.Rows(0)("valor"))
                    .NumeroChaveCupom = dtFiscal.Rows(0)("chave_nfe_nfce")
                    ' The cancellation fields are set only when the row's status column reads
                    ' CANCELADO. For an emitted coupon these three properties are left untouched
                    ' here.
                    If dtFiscal.Rows(0)("status") = "CANCELADO" Then
                        .NumeroCupomCancelado = dtFiscal.Rows(0)("cancelamento_nCFe")
                        .NumeroChaveCancelamento = dtFiscal.Rows(0)("cancelamento_chCanc")
                        .DataCancelamento = CDate(dtFiscal.Rows(0)("cancelamento_datahora"))
                    End If
                End With
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' The new Exception keeps only the message text, so the caller loses the original
            ' exception type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the stored module text back to the enum. These uppercase names are the same text that
    ''' GravaDadosFiscal writes with modulo.ToString. Any other text leaves the Select without a
    ''' Return, so the function yields the enum's default value.
    ''' </summary>
    Public Function ObtemModuloVendaVariavel(ByVal modulo As String) As ModuloVenda
        Try
            Me.Inicializar()

            Select Case modulo
                Case "BALCAO"
                    Return ModuloVenda.BALCAO
                Case "CARTAO"
                    Return ModuloVenda.CARTAO
                Case "MESA"
                    Return ModuloVenda.MESA
                Case "DELIVERY"
                    Return ModuloVenda.DELIVERY
                Case "BILHETERIA"
                    Return ModuloVenda.BILHETERIA
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Produces the status text that is stored in gw_fiscal and compared against in
    ''' CarregaDadosFiscalCupom. Any value other than the two listed falls out of the Select, and
    ''' the function returns Nothing.
    ''' </summary>
    Public Function ObtemNomeStatusTexto(ByVal status As StatusOperacao) As String
        Try
            Me.Inicializar()
            Select Case status
                Case StatusOperacao.CANCELADO
                    Return "CANCELADO"
                Case StatusOperacao.EMITIDO
                    Return "EMITIDO"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unlike the other two mappers, this one raises "Emissor não homologado!" for an emitter
    ''' outside the six listed instead of returning a default. The Catch rethrows that error with
    ''' the same message.
    ''' </summary>
    Public Function ObtemNomeEmissorTexto(ByVal emissor As TipoEmissorSistema) As String
        Try
            Me.Inicializar()
            Select Case emissor
                Case TipoEmissorSistema.ECF
                    Return "ECF"
                Case TipoEmissorSistema.NFCE
                    Return "NFCE"
                Case TipoEmissorSistema.NFE
                    Return "NFE"
                Case TipoEmissorSistema.SAT
                    Return "SAT"
                Case TipoEmissorSistema.CONTINGENCIA
                    Return "CONTINGENCIA"
                Case TipoEmissorSistema.NFS
                    Return "NFS"
                Case Else
                    Throw New Exception("Emissor não homologado!")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes the cancellation details onto every gw_fiscal row with the given store and order
    ''' number, stamping the current date-time and date from utilitarios. The status column takes
    ''' the text of the status parameter as given. The method returns True unless the statement
    ''' throws.
    ''' </summary>
    Public Function EditaCupomCancelado(idLoja As Integer, numeroPedido As Integer, codigoOperador As Integer, nomeOperador As String, numeroSerieCupomFiscal As String, numeroCupomFiscal As String, status As StatusOperacao, motivoCancelamento As String) As Boolean
        Try
            Me.Inicializar()

            ' The reason is passed to TrataTextoSemAcentuacaoComLimitador with 199 and the result
            ' is then escaped. Integer arguments are concatenated directly, because their text
            ' cannot contain a quote.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set " &
                                                     "status='" & Me.ObtemNomeStatusTexto(status) & "'," &
                                                     "numero_serie_cancelamento='" & EscapaValorSql(numeroSerieCupomFiscal) & "'," &
                                                     "numero_cupom_cancelamento='" & EscapaValorSql(numeroCupomFiscal) & "'," &
                                                     "cancelamento_codigo_operador='" & codigoOperador & "'," &
                                                     "cancelamento_nome_operador='" & EscapaValorSql(nomeOperador) & "'," &
                                                     "cancelamento_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'," &
                                                     "cancelamento_data='" & utilitarios.ObterDataAtualPadraoMysql & "'," &
                                                     "cancelamento_motivo='" & EscapaValorSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(motivoCancelamento, 199)) & "'" &
                                                     " where idloja='" & idLoja & "' and numero_pedido='" & numeroPedido & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records one issued coupon in four steps: load the license and point it at idLoja, insert a
    ''' placeholder row, read that row's id back, and update every descriptive column of the row in
    ''' one statement. Returns True on success and throws if the id lookup finds nothing.
    ''' </summary>
    Public Function GravaDadosFiscal(ByVal idLoja As Integer,
                                     ByVal numeroCaixaGerador As Integer,
                                     ByVal numeroPedido As Integer,
                                     ByVal numeroCupomBaixa As Integer,
                                     ByVal codigoOperador As Integer,
                                     ByVal nomeOperador As String,
                                     ByVal dataHoraEmissor As DateTime,
                                     ByVal dataBase As DateTime,
                                     ByVal emissor As TipoEmissorSistema,
                                     ByVal numeroSerieCupomFiscal As String,
                                     ByVal numeroCupomFiscal As String,
                                     ByVal numeroSerieEquipamento As String,
                                     ByVal valorCupomFiscal As Double,
                                     ByVal status As StatusOperacao,
                                     Optional ByVal chaveNfeNfce As String = "",
                                     Optional ByVal caminhoServidor As String = "",
                                     Optional ByVal modulo As ModuloVenda = ModuloVenda.BALCAO,
                                     Optional ByVal numeroMesa As Integer = 0) As Boolean
        Try
            'Declaracao de variaveis
            Me.Inicializar()

            ' Both license calls must succeed before Cliente(0).DadosFiscais is read below,
            ' because the store id, trade and legal names and cashier number written to the row
            ' come from it.
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not licenca.AlteraDadosEmpresa(idLoja) Then Throw New Exception("Não foi possível mudar os dados da licença!")

            Dim dtCupom As New DataTable
            Dim sqlMesa As String = ""
            Dim sqlMesa2 As String = ""
            ' Backslashes become forward slashes before the path is escaped, so C:\notas\x.xml is
            ' stored as C:/notas/x.xml.
            If caminhoServidor <> "" Then caminhoServidor = Replace(caminhoServidor, "\", "/")

            ' Only MESA and CARTAO sales store grouping SQL. For other modules both
            ' mesa_agrupamento columns are written as empty strings.
            Select Case modulo
                Case ModuloVenda.MESA, ModuloVenda.CARTAO
                    ' Builds two query texts for the same table number, one with the AGRUPADO
                    ' option and one with SIMPLIFICADO. They are saved as escaped text in the row
                    ' and are not executed here.
                    sqlMesa = utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.AGRUPADO, idLoja, numeroMesa, False, True, False, "")
                    sqlMesa2 = utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.SIMPLIFICADO, idLoja, numeroMesa, False, True, False, "")
            End Select

            'Grava os dados fiscais
            'Insiro um registro qualquer pois assim eu tenho o id
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_fiscal " &
                                                     "(idloja,numero_pedido,numero_caixa_gerador) values " &
                                                     "('" & licenca.Cliente(0).DadosFiscais.IdLoja & "'," &
                                                     "'" & numeroPedido & "'," &
                                                     "'" & numeroCaixaGerador & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")

            ' Reads back the newest id for this store, order and generating cashier. Because of
            ' order by id desc limit 0,1, an earlier coupon row for the same order is passed over
            ' as long as ids grow with each insert. The store id is the license's IdLoja, the same
            ' value the insert wrote, not the idLoja parameter.
            dtCupom = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_fiscal where " &
                                                               "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " &
                                                               "numero_pedido='" & numeroPedido & "' and " &
                                                               "numero_caixa_gerador='" & numeroCaixaGerador & "' " &
                                                               "order by id desc limit 0,1", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtCupom.Rows.Count > 0 Then
                ' ObtemNomeEmissorTexto runs while this string is built, so an emitter outside the
                ' six listed throws after the insert has already run, and that row keeps only the
                ' values set by the insert. data_emissor takes the date part of dataHoraEmissor,
                ' valor goes through FormataMoedaMysql with 2 decimals, and modulo is stored as
                ' its enum name.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set " &
                                                         "fantasia='" & EscapaValorSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "'," &
                                                         "razao='" & EscapaValorSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "'," &
                                                         "codigo_operador='" & codigoOperador & "'," &
                                                         "nome_operador='" & EscapaValorSql(nomeOperador) & "'," &
                                                         "datahora_operacao='" & utilitarios.ObterDataHoraPadraoMysql & "'," &
                                                         "datahora_emissor='" & utilitarios.FormataDataHoraMysql(dataHoraEmissor) & "'," &
                                                         "data_emissor='" & utilitarios.FormataDataMysql(dataHoraEmissor.Date) & "'," &
                                                         "data_base='" & utilitarios.FormataDataMysql(dataBase) & "'," &
                                                         "emissor='" & Me.ObtemNomeEmissorTexto(emissor) & "'," &
                                                         "numero_serie='" & EscapaValorSql(numeroSerieCupomFiscal) & "'," &
                                                         "numero_cupom='" & EscapaValorSql(numeroCupomFiscal) & "'," &
                                                         "numero_equipamento='" & EscapaValorSql(numeroSerieEquipamento) & "'," &
                                                         "valor='" & utilitarios.FormataMoedaMysql(valorCupomFiscal, 2, True) & "'," &
                                                         "numero_caixa_gerenciador='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'," &
                                                         "numero_caixa_gerador='" & numeroCaixaGerador & "'," &
                                                         "numero_cupom_sistema='" & numeroCupomBaixa & "'," &
                                                         "status='" & Me.ObtemNomeStatusTexto(status) & "'," &
                                                         "chave_nfe_nfce='" & EscapaValorSql(chaveNfeNfce) & "'," &
                                                         "caminho_servidor='" & EscapaValorSql(caminhoServidor) & "'," &
                                                         "mesa='" & numeroMesa & "'," &
                                                         "mesa_agrupamento='" & EscapaValorSql(sqlMesa) & "'," &
                                                         "mesa_agrupamento_numero_pedido='" & EscapaValorSql(sqlMesa2) & "'," &
                                                         "modulo='" & modulo.ToString & "'" &
                                                         " where id='" & dtCupom.Rows(0)("id") & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                ' Reached when the lookup finds no row for the values just inserted.
                Throw New Exception("Não foi possível selecionar os dados do cupom!")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
End Namespace
