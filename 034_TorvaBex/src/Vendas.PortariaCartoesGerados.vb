' Gate-card operations on the sales class: each public method calls Inicializar, loads the
' license, then reads or writes gw_portaria_cadastro and related tables on the central MySQL
' connection, filtered by the licensed store's IdLoja. Any exception is rethrown as a new
' Exception that keeps only its message. PortariaIncluiProduto fills the shared LancamentoDados,
' posts products through GravaProdutoVenda and MesaFinalizaPedido, and stores the resulting order
' sequence on the card row. PortariaVerificaSeOutrosProdutosForamLancadosDiferencaDaBase later
' reads that stored sequence, and PortariaExcluiCartaoGerado uses it to decide which cards of a
' generation can be soft-deleted. PortariaGeraNumero issues control numbers through an insert
' followed by a read on gw_portaria_numero.
Imports GwUtil
Imports MireVel
Imports GwLicenca
Imports CytaRio
Imports GwFiscal
Imports GwCadastro

Partial Public Class Vendas

    ''' <summary>
    ''' Posts the products tied to a validated card, plus an optional extra product, as one order on
    ''' the card. It returns True on every path that does not throw, including the paths where
    ''' nothing is posted.
    ''' </summary>
    Public Function PortariaIncluiProduto(numeroCartao As Integer, codigoProduto As Integer, quantidade As Decimal) As Boolean

        Try

            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            ' A Modulo other than VAZIO makes the call return at once without posting. The method
            ' sets Modulo to CARTAO itself, so a repeat call on the same instance returns early
            ' unless something resets Modulo in between.
            If LancamentoDados.Modulo <> ModuloSistema.VAZIO Then Return True

            Dim tbl As New DataTable
            Dim tblPedido As New DataTable

            LancamentoDados.MesaCartao = numeroCartao
            ' The terminal is filled from the license's NumeroCaixa only when no positive value is
            ' already set. A caller can preset it.
            If Not LancamentoDados.NumeroTerminalLancamento > 0 Then
                LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            End If
            LancamentoDados.Modulo = ModuloSistema.CARTAO
            ' The attendant likewise defaults to the operator who opened the session, and only
            ' when no positive code is set.
            If Not LancamentoDados.CodigoAtendente > 0 Then
                LancamentoDados.CodigoAtendente = Abertura.CodigoOperadorAbertura
                LancamentoDados.NomeAtendente = Abertura.NomeCompletoOperadorAbertura
            End If
            ' The client code is taken from whatever client is currently loaded in
            ' cadastro.Cliente, not from the card row.
            LancamentoDados.CodigoCliente = cadastro.Cliente.CodigoCliente

            cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            ' A codigoProduto of zero or less means "no extra product". The lookup is skipped, and
            ' only the generation's preset products can be posted.
            If codigoProduto > 0 Then
                cadastro.Produtos.DadosGerais.CodigoProduto = codigoProduto
                If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Local, True, True, False, False) Then
                    Throw New Exception("Produto não cadastrado, código: " & codigoProduto)
                End If
            End If

            ' Only an active card (not deleted, not settled, validated) for this store qualifies.
            ' With no match, nothing is posted and the method still returns True.
            tbl = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_portaria_cadastro where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and validado=1 and baixa=0 and numero_cartao='" & numeroCartao & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            If tbl.Rows.Count > 0 Then
                ' The preset products come from the first matching row's numero_geracao, so all
                ' cards of one generation share the same list.
                tblPedido = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_portaria_produto where numero_geracao='" & tbl.Rows(0)("numero_geracao") & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
                ' When the card already has items, posting continues only if the
                ' PortariaGerarCartaoJaValidado setting is on.
                If MesaVerificaMesaComItemLancado(numeroCartao) > 0 Then
                    If Not configuracao.Geral.PortariaGerarCartaoJaValidado Then Return True
                End If
                ' Posting happens only when the base-products check reports False, which keeps the
                ' preset list from being added twice.
                If Not PortariaVerificaSeOsProdutosBaseForamLancados(numeroCartao) Then
                    ' With no extra product and an empty preset list there is nothing to post, so
                    ' the sequence update and finalisation are skipped too.
                    If codigoProduto > 0 Or tblPedido.Rows.Count > 0 Then
                        If codigoProduto > 0 Then
                            ' GravaProdutoVenda reads the shared LancamentoDados. CodigoProduto,
                            ' Quantidade and JaValidado must therefore be set before each call, or
                            ' the previous line's values would be reused.
                            LancamentoDados.CodigoProduto = codigoProduto
                            LancamentoDados.Quantidade = quantidade
                            LancamentoDados.JaValidado = True
                            GravaProdutoVenda(SetorLancamento.CAIXA)
                        End If
                        ' Each preset row becomes its own sale line. For example, two rows (code
                        ' 10, qtd 2) and (code 11, qtd 1) produce two calls after the optional
                        ' extra product.
                        For i As Integer = 0 To tblPedido.Rows.Count - 1
                            LancamentoDados.CodigoProduto = tblPedido.Rows(i)("codigo_produto")
                            LancamentoDados.Quantidade = tblPedido.Rows(i)("qtd")
                            LancamentoDados.JaValidado = True
                            GravaProdutoVenda(SetorLancamento.CAIXA)
                        Next
                        ' The order's NumeroSequenciaPedido is saved into the card's sequencia
                        ' before the order is finalised. The "other products" check later excludes
                        ' lines with this sequence.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set sequencia='" & LancamentoDados.NumeroSequenciaPedido & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and validado=1 and baixa=0 and numero_cartao='" & numeroCartao & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
                        MesaFinalizaPedido()
                    End If
                End If
            End If

            Return True

        Catch ex As Exception
            ' Only the message survives. Callers get a plain Exception without the original type
            ' or stack.
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Returns False when the client has no active validated card. Otherwise it throws a message
    ''' with the card number, validation time and operator, so True is never returned and the
    ''' exception is the "already entered" signal.
    ''' </summary>
    Public Function PortariaVerificaSeClienteJaEntrou(codigoCliente As Integer) As Boolean

        Try

            Inicializar()

            Dim tblPortaria As New DataTable

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            tblPortaria = utilitarios.RealizaConecaoMysqlDataTable("select numero_cartao,validado_datahora,validado_nome_operador from gw_portaria_cadastro where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & codigoCliente & "' and validado=1", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            If tblPortaria.Rows.Count > 0 Then
                ' Only the first matching row is reported, even if the client has several active
                ' cards.
                Throw New Exception("Cliente já validado cartão: " & tblPortaria.Rows(0)("numero_cartao") & vbNewLine &
                                    "Data: " & tblPortaria.Rows(0)("validado_datahora") & vbNewLine &
                                    "Operador: " & tblPortaria.Rows(0)("validado_nome_operador"))
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Checks whether a card number can be validated. It throws when the number is not positive,
    ''' when the card is already validated, or when no card was generated and the
    ''' PortariaSemGerarCartao setting is off. Otherwise it returns True.
    ''' </summary>
    Public Function PortariaConsultaCartaoGeradoOuValidado(numeroComanda As Integer) As Boolean

        Try

            Inicializar()

            Dim tblPortaria As New DataTable

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            ' Unlike most methods here, this one loads the configuration itself, because its
            ' result depends on PortariaSemGerarCartao.
            If Not configuracao.ObterConfiguracao(0) Then Throw New Exception("Erro ao consultar os dados das configurações!")
            If Not numeroComanda > 0 Then Throw New Exception("Numero da comanda inválida!")

            tblPortaria = utilitarios.RealizaConecaoMysqlDataTable("select validado,validado_datahora,validado_nome_operador from gw_portaria_cadastro where excluido=0 and baixa=0 and numero_cartao='" & numeroComanda & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            If tblPortaria.Rows.Count > 0 Then
                ' Only the first row is checked. A card generated but not yet validated passes and
                ' returns True.
                If tblPortaria.Rows(0)("validado") = "1" Then
                    Throw New Exception("Esta comanda já foi validada!" & vbNewLine &
                     "Data: " & tblPortaria.Rows(0)("validado_datahora") & vbNewLine &
                     "Operador: " & tblPortaria.Rows(0)("validado_nome_operador"))
                End If
            Else
                ' With PortariaSemGerarCartao on, a number that was never generated is accepted.
                If Not configuracao.Geral.PortariaSemGerarCartao Then Throw New Exception("Nº da comanda não foi gerada!")
            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Soft-deletes the cards of one generation, card by card. Cards with movement are kept and
    ''' listed in _ocorrencia, and the method returns True even when some or all were kept. For
    ''' example, if cards 5 and 7 are in the generation and 7 has items, card 5 is deleted and
    ''' _ocorrencia becomes "Cartão Nº: 7 com movimento".
    ''' </summary>
    Public Function PortariaExcluiCartaoGerado(numeroControle As Integer) As Boolean

        Try

            Inicializar()

            Dim tbl As New DataTable
            Dim comandas As String = ""
            Dim ok As Boolean = False

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not numeroControle > 0 Then Throw New Exception("Numero de controle inválido!")

            ' Cleared up front so an exception leaves _ocorrencia empty instead of holding the
            ' previous call's list. It is only filled at the end.
            _ocorrencia = ""

            tbl = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_portaria_cadastro where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_geracao='" & numeroControle & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            If tbl.Rows.Count > 0 Then
                For i As Integer = 0 To tbl.Rows.Count - 1
                    ' With PortariaGerarCartaoJaValidado on, a card is kept if it has sales
                    ' outside its base sequence. If it has none, it is still kept when any item is
                    ' on it. With the setting off, only the item check applies.
                    If configuracao.Geral.PortariaGerarCartaoJaValidado Then
                        If PortariaVerificaSeOutrosProdutosForamLancadosDiferencaDaBase(tbl.Rows(i)("numero_cartao")) Then
                            ' The first kept card starts the message, and later ones are appended
                            ' after a line break, giving one line per card.
                            If comandas = "" Then
                                comandas = "Cartão Nº: " & tbl.Rows(i)("numero_cartao") & " com movimento"
                            Else
                                comandas += vbNewLine & "Cartão Nº: " & tbl.Rows(i)("numero_cartao") & " com movimento"
                            End If
                            ok = False
                        Else
                            If MesaVerificaMesaComItemLancado(tbl.Rows(i)("numero_cartao")) > 0 Then
                                If comandas = "" Then
                                    comandas = "Cartão Nº: " & tbl.Rows(i)("numero_cartao") & " com movimento"
                                Else
                                    comandas += vbNewLine & "Cartão Nº: " & tbl.Rows(i)("numero_cartao") & " com movimento"
                                End If
                                ok = False
                            Else
                                ok = True
                            End If
                        End If
                    Else
                        If MesaVerificaMesaComItemLancado(tbl.Rows(i)("numero_cartao")) > 0 Then
                            If comandas = "" Then
                                comandas = "Cartão Nº: " & tbl.Rows(i)("numero_cartao") & " com movimento"
                            Else
                                comandas += vbNewLine & "Cartão Nº: " & tbl.Rows(i)("numero_cartao") & " com movimento"
                            End If
                            ok = False
                        Else
                            ok = True
                        End If
                    End If
                    ' ok is reassigned on every branch of each iteration, so each card is decided
                    ' on its own.
                    If ok Then
                        ' The card row is matched by its id and marked deleted, with the movement
                        ' date, timestamp, operator and a fixed reason. Operator values pass
                        ' through EscapaTextoPortaria before being embedded.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set excluido=1,excluido_database='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',excluido_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',excluido_codigo_operador='" & EscapaTextoPortaria(CStr(Abertura.CodigoOperadorAbertura)) & "',excluido_nome_operador='" & EscapaTextoPortaria(Abertura.NomeCompletoOperadorAbertura) & "',excluido_motivo='EXCLUSÃO MANUAL' where id='" & EscapaTextoPortaria(CStr(tbl.Rows(i)("id"))) & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
                        ' The card's open sale lines in gw_vendas are matched by mesa equal to the
                        ' card number and marked deleted with the same operator and reason.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set excluido=1,datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_exclusao='EXCLUSÃO MANUAL',codigo_operador='" & EscapaTextoPortaria(CStr(Abertura.CodigoOperadorAbertura)) & "',nome_operador='" & EscapaTextoPortaria(Abertura.NomeCompletoOperadorAbertura) & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & EscapaTextoPortaria(CStr(tbl.Rows(i)("numero_cartao"))) & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
                    End If
                Next
            Else
                ' A generation with no active rows is treated as an empty selection and reported
                ' as an error.
                Throw New Exception("Nenhum cartão selecionado!")
            End If

            _ocorrencia = comandas

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Returns True when the card has at least one open sale line whose sequencia differs from the
    ''' base sequence stored on the card row. It returns False when there is no active validated row
    ''' or the stored sequence is empty.
    ''' </summary>
    Public Function PortariaVerificaSeOutrosProdutosForamLancadosDiferencaDaBase(numeroCartao As Integer) As Boolean

        Try

            Inicializar()

            Dim tbl As New DataTable
            Dim a_seqIgnorar() As String
            Dim sql As String = ""

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            tbl = utilitarios.RealizaConecaoMysqlDataTable("select sequencia from gw_portaria_cadastro where excluido=0 and baixa=0 and validado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & numeroCartao & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            If tbl.Rows.Count > 0 Then
                If tbl.Rows(0)("sequencia") <> "" Then
                    ' The stored value is split on ";". Each element adds one clause to an OR
                    ' chain, and each clause repeats the store, status and card filters.
                    a_seqIgnorar = Split(tbl.Rows(0)("sequencia"), ";")
                    For i As Integer = 0 To a_seqIgnorar.Length - 1
                        If sql = "" Then
                            ' With sequencia "12" and card 9, the query looks for any open line on
                            ' mesa 9 whose sequencia is not 12. Only such lines count as movement
                            ' beyond the base.
                            sql = "excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and sequencia<>'" & EscapaTextoPortaria(a_seqIgnorar(i)) & "' and mesa='" & numeroCartao & "'"
                        Else
                            sql += " or (excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and sequencia<>'" & EscapaTextoPortaria(a_seqIgnorar(i)) & "' and mesa='" & numeroCartao & "')"
                        End If
                    Next
                    ' "limit 0,1" is enough, because only whether such a line exists matters.
                    tbl = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where " & sql & " limit 0,1", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
                    If tbl.Rows.Count > 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Returns the preset products of one generation in insertion order (id ascending). It throws
    ''' when the control number is not positive.
    ''' </summary>
    Public Function PortariaProdutosSelecionadoPeloNumero(numeroControle As Integer) As DataTable

        Try

            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not numeroControle > 0 Then Throw New Exception("Numero de controle inválido!")

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_portaria_produto where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_geracao='" & numeroControle & "' order by id asc", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Lists active generated cards grouped by numero_geracao, so each generation appears as a
    ''' single row, newest generation first.
    ''' </summary>
    Public Function PortariaCarregaListagemCartoesGerados() As DataTable

        Try

            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_portaria_cadastro where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' group by numero_geracao order by numero_geracao desc", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Searches active cards in three modes. If somenteBaixados is set, it returns settled cards in
    ''' a baixa_datahora window and ignores criterio. Otherwise a non-empty criterio searches by
    ''' exact card number only (criterioBusrcarCartao) or across several fields. An empty criterio
    ''' lists all active validated cards.
    ''' </summary>
    Public Function PortariaProcuraCliente(criterio As String, Optional criterioBusrcarCartao As Boolean = False, Optional somenteBaixados As Boolean = False, Optional dataHoraInicial As String = "", Optional dataHoraFinal As String = "") As DataTable

        Try

            Inicializar()

            Dim Sql As String = ""
            ' Block fields are blanked unless bloqueado=1, bloqueado is shown as SIM or NAO, and
            ' the block time is formatted day/month/year.
            Dim campos = " id,limite,numero_cartao,nome_completo,ddd,telefone,cpf,email,validado_datahora,validado_nome_operador,if(bloqueado=1,bloqueado_nome_operador,'') as bloqueado_nome_operador,if(bloqueado=1,bloqueado_motivo,'') as  bloqueado_motivo,codigo_cliente,if(bloqueado=1,'SIM','NAO') as bloqueado,if(bloqueado=1,DATE_FORMAT(CONVERT(bloqueado_datahora,CHAR),'%d/%m/%Y %H:%i:%s'),'') as bloqueado_datahora,mesa_vinculacao,mesa_vinculacao,cartao_master, baixa_nome_operador,baixa_datahora"

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            ' The criterion is trimmed and stripped of accents, then backslashes and single quotes
            ' are doubled so it can sit inside the quoted MySQL literals below.
            criterio = Trim(utilitarios.RemoveAcentuacao(criterio))
            criterio = Replace(Replace(criterio, "\", "\\"), "'", "''")

            If somenteBaixados Then
                ' IIf evaluates both branches, so both date helpers run even when a date was
                ' supplied. Empty bounds default to the session opening and to now, and both pass
                ' through CDate before formatting.
                dataHoraInicial = IIf(dataHoraInicial = "", utilitarios.FormataDataMysql(Abertura.DataHoraAbertura), dataHoraInicial)
                dataHoraFinal = IIf(dataHoraFinal = "", utilitarios.ObterDataHoraPadraoMysql, dataHoraFinal)
                Return utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from gw_portaria_cadastro where excluido=0 And baixa=1 And validado=1 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' And baixa_datahora>='" & utilitarios.FormataDataHoraMysql(CDate(dataHoraInicial)) & "' And  baixa_datahora<='" & utilitarios.FormataDataHoraMysql(CDate(dataHoraFinal)) & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            End If

            If criterio <> "" Then
                If criterioBusrcarCartao Then
                    Return utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from gw_portaria_cadastro where excluido=0 And baixa=0 And validado=1 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & criterio & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
                Else
                    ' Each OR arm repeats the store and status filters because AND binds tighter
                    ' than OR. A match on card number, name, phone, CPF or email is enough, and
                    ' results are ordered newest validation first.
                    Return utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from gw_portaria_cadastro where excluido=0 And baixa=0 And validado=1 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & criterio & "' or (excluido=0 And baixa=0 And validado=1 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and nome_completo like '%" & criterio & "%') or (excluido=0 And baixa=0 And validado=1 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and telefone like '%" & criterio & "%') or (excluido=0 And baixa=0 And validado=1 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cpf='" & criterio & "') or (excluido=0 And baixa=0 And validado=1 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and email like '%" & criterio & "%') order by validado_datahora desc", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
                End If
            Else
                Return utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from gw_portaria_cadastro where excluido=0 and baixa=0 and validado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by validado_datahora desc", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Issues a control number. It inserts a row tagged with this register's NumeroCaixa, reads the
    ''' highest id for that register, deletes that register's older rows, and returns the id. Only
    ''' the latest row per register is kept.
    ''' </summary>
    Public Function PortariaGeraNumero() As Integer

        Try

            Inicializar()

            Dim tblCod As New DataTable

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_portaria_numero (numero_caixa) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "')", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            tblCod = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_portaria_numero where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            If tblCod.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_portaria_numero where id<'" & tblCod.Rows(0)("id") & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
                Return tblCod.Rows(0)("id")
            Else
                ' No row after the insert means no number could be obtained, so the call fails
                ' instead of returning zero.
                Throw New Exception("Erro ao gerar o numero de controle!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Returns True only for an active, validated card of this store. Generated but unvalidated
    ''' cards give False, and a non-positive number throws.
    ''' </summary>
    Public Function PortariaVerificaCartaoValidado(cartao As Integer) As Boolean

        Try

            Inicializar()

            Dim tbl As New DataTable

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not cartao > 0 Then Throw New Exception("Cartão inválido!")

            tbl = utilitarios.RealizaConecaoMysqlDataTable("select validado,codigo_cliente from gw_portaria_cadastro where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & cartao & "' and validado=1", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            If tbl.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Returns True for any active card, validated or not. With carregarDados set, it copies the
    ''' first row's client code, name and linked table into LancamentoDados for the following sale.
    ''' </summary>
    Public Function PortariaVerificaCartaoGerado(cartao As Integer, Optional carregarDados As Boolean = False) As Boolean

        Try

            Inicializar()

            Dim tbl As New DataTable

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not cartao > 0 Then Throw New Exception("Cartão inválido!")

            tbl = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_portaria_cadastro where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & cartao & "'", CytaRio.TipoConexaoBancoDados.Central, "", "evrafen")
            If tbl.Rows.Count > 0 Then
                If carregarDados Then
                    LancamentoDados.CodigoCliente = tbl.Rows(0)("codigo_cliente")
                    LancamentoDados.NomeCompletoCliente = tbl.Rows(0)("nome_completo")
                    LancamentoDados.EntregarMesa = tbl.Rows(0)("mesa_vinculacao")
                End If
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Returns an empty string for Nothing. Otherwise it doubles backslashes, then single quotes,
    ''' so "a'b\c" becomes "a''b\\c" for embedding in a quoted MySQL literal.
    ''' </summary>
    Private Function EscapaTextoPortaria(valor As String) As String
        If valor Is Nothing Then Return ""
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function


End Class
